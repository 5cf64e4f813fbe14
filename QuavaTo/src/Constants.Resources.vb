' Hyphenated identifiers naming validation and value-error messages; the strings are lookup keys
' rather than the shown text.
Partial Public Class Constants
    Public Class RESOURCES


        'errori dal DB
        Public Const ERROR_TYPE_VALUE As String = "errore-tipo-valore"
        Public Const ERROR_MODIFYING_VALUE As String = "errore-modifica-valore"
        Public Const ERROR_VALUE_NOT_VALID As String = "errore-valore-non-valido"
        ''' <summary>
        ''' DET1 and DET2 name two further detail texts that go with ERROR_VALUE_NOT_VALID.
        ''' </summary>
        Public Const ERROR_VALUE_NOT_VALID_DET1 As String = "errore-valore-non-valido-det1"
        Public Const ERROR_VALUE_NOT_VALID_DET2 As String = "errore-valore-non-valido-det2"
        Public Const ERROR_LESS_THEN_VALUE As String = "errore-valore-inferiore-generico"
        Public Const ERROR_REQUIRED_NUMBER As String = "validazione-inserire-numero"
        Public Const ERROR_IP_NOT_VALID As String = "validazione-ip-non-valido"

    End Class

End Class
