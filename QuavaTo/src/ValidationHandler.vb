' Combines several IValidationItem checks into one pass/fail result and keeps the message of the
' first failing item. The result is computed lazily on the first read of validationResult and
' cached in a nullable field. Calling revalidate recomputes it, and it must be called again after
' the items change.
Imports log4net
Imports Common.Utility

Public Class ValidationHandler
    '''''''''''''''''''''''''
    ' attributes 
    '''''''''''''''''''''''''
    Friend _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType)
    Private _validationItems As IValidationItem()
    ''' <summary>
    ''' Nothing means the result has not been computed yet.
    ''' </summary>
    Private _validationResult As Boolean?
    Private _errorMessage As String

    '''''''''''''''''''''''''
    ' properties 
    '''''''''''''''''''''''''
    Public Property validationItems As IValidationItem()
        Get
            Return _validationItems
        End Get
        Set(ByVal value As IValidationItem())
            _validationItems = value
        End Set
    End Property

    Public ReadOnly Property validationResult As Boolean
        Get
            If Not _validationResult.HasValue Then
                revalidate()
            End If

            Return _validationResult.Value
        End Get
    End Property

    Public Property errorMessage As String
        Get
            Return _errorMessage
        End Get
        Set(ByVal value As String)
            _errorMessage = value
        End Set
    End Property


    '''''''''''''''''''''''''
    ' methods 
    '''''''''''''''''''''''''
    Sub New(ByVal validationItems As IValidationItem())
        Me.validationItems = validationItems
    End Sub

    ''' <summary>
    ''' Starts from True and stops at the first item that fails, copying its message; a Nothing item
    ''' array gives True. errorMessage is not cleared when everything passes, so it may still hold
    ''' the text of an earlier failure.
    ''' </summary>
    Public Function revalidate() As Boolean
        _validationResult = True

        If validationItems IsNot Nothing Then
            For Each el As IValidationItem In validationItems
                Try
                    If Not el.getValidationResult Then
                        _validationResult = False
                        errorMessage = el.getErrorMessage
                        Exit For
                    End If

                Catch ex As Exception
                    _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
                End Try
            Next
        End If

        Return _validationResult.Value
    End Function
End Class
