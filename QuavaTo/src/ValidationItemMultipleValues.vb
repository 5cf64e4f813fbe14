' Implements IValidationItem for a rule that looks at several values together; the only defined
' rule requires exactly one of them to be True. The outcome is computed once, on the first read of
' validationResult or getValidationResult, and then cached. Changing valuesToValidate or
' validationType afterwards does not recompute it. getErrorMessage returns the stored message
' text, prefixed with controlName when set, so a caller such as ValidationHandler can show it.
Imports log4net
Imports Common.Utility

Public Class ValidationItemMultipleValues
    Implements IValidationItem

    '''''''''''''''''''''''''
    ' enums 
    '''''''''''''''''''''''''
    Public Enum eValidationType
        ONLY_ONE_TRUE
    End Enum

    Public Enum eExtraParam
        UNKNOWN
    End Enum


    '''''''''''''''''''''''''
    ' attributes 
    '''''''''''''''''''''''''
    Friend _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType)
    Private _valuesToValidate() As Object
    Private _validationType As eValidationType
    Private _extraParameters As Dictionary(Of eExtraParam, Object)
    ''' <summary>
    ''' Nothing until the first read; after that, every call returns the cached outcome.
    ''' </summary>
    Private _validationResult As Boolean?
    Private _errorMessage As String
    Private _controlName As String


    '''''''''''''''''''''''''
    ' properties 
    '''''''''''''''''''''''''
    Public Property valuesToValidate As Object()
        Get
            Return _valuesToValidate
        End Get
        Set(ByVal value As Object())
            _valuesToValidate = value
        End Set
    End Property

    Public Property validationType As eValidationType
        Get
            Return _validationType
        End Get
        Set(ByVal value As eValidationType)
            _validationType = value
        End Set
    End Property

    Public Property extraParameters As Dictionary(Of eExtraParam, Object)
        Get
            Return _extraParameters
        End Get
        Set(ByVal value As Dictionary(Of eExtraParam, Object))
            _extraParameters = value

        End Set
    End Property

    Public ReadOnly Property validationResult As Boolean Implements IValidationItem.validationResult
        Get
            If Not _validationResult.HasValue Then
                _validationResult = validate()
            End If

            Return _validationResult.Value
        End Get
    End Property

    ''' <summary>
    ''' The getter returns the stored text as given; nothing here looks it up as a resource id.
    ''' </summary>
    Public Property errorMessageId As String
        Get
            Return _errorMessage
        End Get
        Set(ByVal value As String)
            _errorMessage = value
        End Set
    End Property

    Public Property controlName As String
        Get
            Return _controlName
        End Get
        Set(ByVal value As String)
            _controlName = value
        End Set
    End Property


    '''''''''''''''''''''''''
    ' methods 
    '''''''''''''''''''''''''
    Sub New(ByVal valuesToValidate() As Object, ByVal validationType As eValidationType, Optional ByVal extraParameters As Dictionary(Of eExtraParam, Object) = Nothing, Optional ByVal errorMessageId As String = "", Optional ByVal controlName As String = "")
        Me.valuesToValidate = valuesToValidate
        Me.validationType = validationType

        ' Replaces a missing dictionary with an empty one, so extraParameters is not Nothing right
        ' after construction.
        If extraParameters Is Nothing Then extraParameters = New Dictionary(Of eExtraParam, Object)
        Me.extraParameters = extraParameters
        Me.errorMessageId = errorMessageId
        Me.controlName = controlName
    End Sub

    Private Function validate() As Boolean
        Select Case validationType
            Case eValidationType.ONLY_ONE_TRUE
                Return validate_onlyOneTrue()

            ' Reached only by a value outside the defined enum members, for example one cast from
            ' an integer; it is logged and treated as a failure.
            Case Else
                _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {"Unhandled validation type: " & validationType}")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Returns True only when exactly one element is True. {False, True, False} gives True, {True,
    ''' True} returns False at the second True, and an empty array or all-False values give False.
    ''' </summary>
    Private Function validate_onlyOneTrue() As Boolean
        Try
            ' Despite its name, this is a flag meaning a True has already been seen, not a count.
            Dim trueCount As Boolean = False

            For Each el As Object In valuesToValidate
                If DirectCast(el, Boolean) Then
                    If trueCount Then Return False
                    trueCount = True
                End If
            Next

            Return trueCount

        Catch ex As Exception
            _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return False
        End Try
    End Function

    Public Function getErrorMessage() As String Implements IValidationItem.getErrorMessage
        ' Produces "name - message" when controlName is set and the message alone otherwise, the
        ' same prefix format the ValidationRule classes use.
        If Not String.IsNullOrEmpty(controlName) Then Return $"{controlName} - {errorMessageId}"
        Return errorMessageId
    End Function

    Public Function getValidationResult() As Boolean Implements IValidationItem.getValidationResult
        Return validationResult
    End Function
End Class
