''' <summary>
''' One check run by ValidationHandler: ValidationItemSingleValue and ValidationItemMultipleValues implement it.
''' </summary>
Public Interface IValidationItem
    ReadOnly Property validationResult As Boolean
    Function getErrorMessage() As String
    Function getValidationResult() As Boolean
End Interface
