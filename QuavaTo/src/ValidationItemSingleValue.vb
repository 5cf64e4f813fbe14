''' <summary>
''' Classe per a la validazione di singoli valori
''' </summary>
''' <remarks></remarks>
Public Class ValidationItemSingleValue
    Implements IValidationItem

#Region "Types"

    ''' <summary>
    ''' Keys of the extraParameters dictionary. The string-length and integer-range checks read both
    ''' keys and fail when either one is missing.
    ''' </summary>
    Public Enum eExtraParam
        MIN_VALUE
        MAX_VALUE

    End Enum

    ''' <summary>
    ''' Selects the check that validate runs. Every member has its own branch there, so the Case
    ''' Else branch only sees values outside this list, such as an integer cast to the enum.
    ''' </summary>
    Public Enum eValidationType
        STRING_NOT_NULL
        STRING_LENGTH
        NUMBER_NOT_NULL
        VALID_IP_ADDRESS
        NODE_MODBUS
        INTEGER_RANGE
        IS_INTEGER
        NOT_ZERO
        VALID_EMAIL_ADDRESS
    End Enum
#End Region

#Region "Property"
    ''' <summary>
    ''' Logger named after the declaring type. The checks log errors for caught exceptions through
    ''' it, and debug lines for missing bounds or unparsable numbers.
    ''' </summary>
    Friend _log As log4net.ILog = log4net.LogManager.GetLogger(Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' Held as Object and converted by each check on its own terms, so the same value can pass one
    ''' check and fail another. For example, "12.5" passes NUMBER_NOT_NULL but fails IS_INTEGER.
    ''' </summary>
    Private _valueToValidate As Object
    ''' <summary>
    ''' Changing this after validationResult has been read does not re-run the check, because the
    ''' result is cached.
    ''' </summary>
    Public Property valueToValidate() As Object
        Get
            Return _valueToValidate
        End Get
        Set(value As Object)
            _valueToValidate = value
        End Set
    End Property

    Private _validationType As eValidationType
    Public Property validationType() As eValidationType
        Get
            Return _validationType
        End Get
        Set(value As eValidationType)
            _validationType = value
        End Set
    End Property

    ''' <summary>
    ''' Values are stored as Object and converted to Integer when a bound is read. A value that
    ''' cannot be converted raises inside the check, which then returns False.
    ''' </summary>
    Private _extraParameters As Dictionary(Of eExtraParam, Object)
    Public Property extraParameters() As Dictionary(Of eExtraParam, Object)
        Get
            Return _extraParameters
        End Get
        Set(value As Dictionary(Of eExtraParam, Object))
            _extraParameters = value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until validationResult is first read, then holds the outcome for the life of
    ''' the instance.
    ''' </summary>
    Private _validationResult As Boolean?

    ''' <summary>
    ''' Runs validate once, on first access, and returns the cached outcome on every later access,
    ''' including calls through getValidationResult.
    ''' </summary>
    Public ReadOnly Property validationResult() As Boolean Implements IValidationItem.validationResult
        Get
            If Not _validationResult.HasValue Then
                _validationResult = validate()
            End If
            Return _validationResult.Value
        End Get
    End Property

    ''' <summary>
    ''' Returned as stored by getErrorMessage, optionally prefixed with the control name; this class
    ''' does no lookup on it.
    ''' </summary>
    Private _errorMessage As String
    Public Property errorMessageId() As String
        Get
            Return _errorMessage
        End Get
        Set(value As String)
            _errorMessage = value
        End Set
    End Property

    Private _controlName As String
    Public Property controlName() As String
        Get
            Return _controlName
        End Get
        Set(value As String)
            _controlName = value
        End Set
    End Property

#End Region

#Region "Constructor"
    ''' <summary>
    ''' A missing dictionary is replaced with an empty one, so the ContainsKey calls in the checks
    ''' never hit Nothing. Validation itself waits until the result is first read.
    ''' </summary>
    Public Sub New(ByVal valueToValidate As Object, validationType As eValidationType, Optional extraParameters As Dictionary(Of eExtraParam, Object) = Nothing, Optional errorMessageId As String = "", Optional controlName As String = "")
        Me.valueToValidate = valueToValidate
        Me.validationType = validationType
        If extraParameters Is Nothing Then
            extraParameters = New Dictionary(Of eExtraParam, Object)
        End If
        Me.extraParameters = extraParameters
        Me.errorMessageId = errorMessageId
        Me.controlName = controlName
    End Sub
#End Region

#Region "Function"

    ''' <summary>
    ''' Main validation dispatcher
    ''' </summary>
    ''' <returns></returns>
    Private Function validate() As Boolean

        ' Each branch returns the Boolean of one check. The check methods catch their own
        ' exceptions and return False, so conversion failures end up as an invalid result.
        Select Case validationType
            Case eValidationType.STRING_NOT_NULL
                Return validate_stringNotNull()

            Case eValidationType.INTEGER_RANGE
                Return validate_integerRange()

            Case eValidationType.NUMBER_NOT_NULL
                Return validate_numberNotNull()

            Case eValidationType.VALID_IP_ADDRESS
                Return validate_ipAddress()

            Case eValidationType.NODE_MODBUS
                ' Node checks pass the fixed range 1 to 255 directly, so extraParameters is not
                ' consulted. For example, "0" and "256" fail, while "1" and "255" pass.
                Return validate_integerRange(valueToValidate, 1, 255)

            Case eValidationType.STRING_LENGTH
                Return validate_stringLength()

            Case eValidationType.IS_INTEGER
                Return validate_isInteger()

            Case eValidationType.NOT_ZERO
                Return validate_notZero()

            Case eValidationType.VALID_EMAIL_ADDRESS
                Return validate_emailAddress()
            Case Else
                ' Logs the numeric value of the unknown type and reports the item as invalid.
                _log.Error(String.Format("{0} {1}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), "Unhandled validation type: " & CInt(validationType)))
                Return False
        End Select
    End Function

#End Region

#Region "private validation designer"

    ''' <summary>
    ''' Specific string validation function
    ''' </summary>
    ''' <returns></returns>
    Private Function validate_stringNotNull() As Boolean
        Try
            ' The Object is converted to String for the test. Nothing and an empty string give
            ' False, while a non-string such as 5 is checked as "5".
            Return Not String.IsNullOrEmpty(valueToValidate)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validation function for string length
    ''' </summary>
    ''' <returns></returns>
    Private Function validate_stringLength() As Boolean
        Try

            Dim stringTMP As String = String.Empty
            ' Nothing or an empty value leaves the text empty, which fails the final test whatever
            ' the minimum is, even 0.
            If Not String.IsNullOrEmpty(valueToValidate) Then
                stringTMP = valueToValidate.ToString()
            End If
            ' These initial bounds are never used: each is either overwritten from the dictionary
            ' or the method returns False first.
            Dim minValue As Integer = 0
            If Not extraParameters.ContainsKey(QuavaTo.ValidationItemSingleValue.eExtraParam.MIN_VALUE) Then
                _log.DebugFormat("{0} {1}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), " missing MIN_VALUE in the extraParams dict")
                Return False
            End If

            minValue = extraParameters(QuavaTo.ValidationItemSingleValue.eExtraParam.MIN_VALUE)
            Dim maxValue As Integer = 255
            If Not extraParameters.ContainsKey(QuavaTo.ValidationItemSingleValue.eExtraParam.MAX_VALUE) Then
                _log.DebugFormat("{0} {1}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), " missing MAX_VALUE in the extraParams dict")
                Return False
            End If

            maxValue = extraParameters(QuavaTo.ValidationItemSingleValue.eExtraParam.MAX_VALUE)

            ' Length is checked inclusively. With MIN_VALUE 3 and MAX_VALUE 10, "abc" passes,
            ' while "ab" and an 11-character string fail.
            Return Not String.IsNullOrEmpty(stringTMP) AndAlso stringTMP.Length >= minValue AndAlso stringTMP.Length <= maxValue
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validation function for integer ranges
    ''' </summary>
    ''' <returns></returns>
    Private Function validate_integerRange(Optional valueToValidate As Object = Nothing, Optional minValue As Integer? = Nothing, Optional maxValue As Integer? = Nothing) As Boolean
        Try
            Dim intValue As Integer = 0

            ' When no explicit value is passed, as on the INTEGER_RANGE path, the instance value
            ' is checked.
            If valueToValidate = Nothing Then
                valueToValidate = Me.valueToValidate
            End If
            ' Text that does not parse as an Integer, such as "12.5" or "abc", fails before any
            ' bound is read.
            If Integer.TryParse(valueToValidate, intValue) Then

                ' Explicit bounds take precedence. Only a bound that was not passed in is taken
                ' from extraParameters, and a missing key fails the check.
                If minValue Is Nothing Then
                    If Not extraParameters.ContainsKey(QuavaTo.ValidationItemSingleValue.eExtraParam.MIN_VALUE) Then
                        _log.DebugFormat("{0} {1}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), " missing MIN_VALUE in the extraParams dict")
                        Return False
                    End If
                    minValue = extraParameters(QuavaTo.ValidationItemSingleValue.eExtraParam.MIN_VALUE)
                End If

                If maxValue Is Nothing Then
                    If Not extraParameters.ContainsKey(QuavaTo.ValidationItemSingleValue.eExtraParam.MAX_VALUE) Then
                        _log.DebugFormat("{0} {1}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), " missing MAX_VALUE in the extraParams dict")
                        Return False
                    End If
                    maxValue = extraParameters(QuavaTo.ValidationItemSingleValue.eExtraParam.MAX_VALUE)
                End If

                ' Bounds are inclusive, and both are set by this point, so the combined nullable
                ' result has a value. For example, with a range of 1 to 255, the value 300 gives
                ' True and False, hence False.
                Dim overMinValue As Boolean? = intValue >= minValue
                Dim underMaxValue As Boolean? = intValue <= maxValue

                Return (overMinValue AndAlso underMaxValue).Value
            Else
                _log.DebugFormat("{0} the given value is not a number: {1}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), Me.valueToValidate)
                Return False
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Specific number validation function
    ''' </summary>
    ''' <returns></returns>
    Private Function validate_numberNotNull() As Boolean
        Try
            Dim valueD As Double = 0
            ' Passes for any text that parses as a Double under the current culture; Nothing and
            ' non-numeric text give False.
            Return Double.TryParse(valueToValidate, valueD)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validate integer value
    ''' </summary>
    ''' <returns></returns>
    Private Function validate_isInteger() As Boolean
        Try
            ' Nothing fails explicitly here, unlike the not-zero check, which lets it pass.
            If valueToValidate Is Nothing Then
                Return False
            End If
            Dim value As Integer = 0
            Return Integer.TryParse(valueToValidate, value)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Specific number validation function
    ''' </summary>
    ''' <returns></returns>
    Private Function validate_notZero() As Boolean
        Try
            ' Only a value that parses to exactly 0 fails; Nothing, non-integer text and any
            ' non-zero integer all pass. For example, "0" fails while "abc" and "7" pass.
            If valueToValidate Is Nothing Then
                Return True
            End If
            Dim value As Integer = 0
            Return Not Integer.TryParse(valueToValidate, value) OrElse value <> 0
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Specific ip address validation function
    ''' </summary>
    ''' <returns></returns>
    Private Function validate_ipAddress() As Boolean
        Try
            Dim address As System.Net.IPAddress = Nothing
            ' IPAddress.TryParse accepts IPv6 as well as IPv4 text, and Nothing gives False.
            Return System.Net.IPAddress.TryParse(CType(valueToValidate, String), address)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

    Private Function validate_emailAddress() As Boolean
        Try

            Return Text.RegularExpressions.Regex.IsMatch(CType(valueToValidate, String),
                "^[\w-\.]+@([\w-]+\.)+[\w-]{2,4}$")
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            Return False
        End Try
    End Function

#End Region

#Region "interface members"
    Public Function getErrorMessage() As String Implements IValidationItem.getErrorMessage
        ' With controlName "Port" and errorMessageId "E12" the result is "Port - E12"; an empty
        ' name returns the id alone.
        If Not String.IsNullOrEmpty(controlName) Then
            Return String.Format("{0} - {1}", controlName, errorMessageId)
        Else
            Return errorMessageId
        End If
    End Function

    Public Function getValidationResult() As Boolean Implements IValidationItem.getValidationResult
        ' Shares the cached result with validationResult, so validate runs at most once, whichever
        ' member is read first.
        Return validationResult
    End Function
#End Region
End Class
