''' <summary>
''' One step of a job on the channel: a request with its answer and what the answer means, or a
''' pause, or a special step.
''' </summary>
Public Class Message

    Public Enum SPECIAL_TYPE
        NONE
        USERINTERACTION
        FLASHLOADER
        RESET_USB
        CLOSE_CONNECTION_SLAVE
        DISCONNECT
        LOG
    End Enum

    Public Property RequestP As ProtocolModbus
    Public Property AnswerP As ProtocolModbus

    ''' <summary>
    ''' Milliseconds to wait instead of sending.
    ''' </summary>
    Public Property Pause As Integer?
    Public Property WaitAnswer As Boolean = True
    Public Property SpecialType As SPECIAL_TYPE = SPECIAL_TYPE.NONE
    Public Property UseUsbReadingOnReportForMessage As Boolean

    Public Property IdDevice As Long
    Public Property MeasureId As Long
    Public Property Tag As Object
    Public Property Format As String
    Public Property ParameterAlgo As Constants.PARAMETER_ALGORITHM

    ''' <summary>
    ''' The answer's number is divided by ScaleFactor, masked with bits MaskBegin to MaskEnd when
    ''' both are set (-1 is none), and rounded to Precision digits.
    ''' </summary>
    Public Property Scalable As Boolean
    Public Property ScaleFactor As Double = 1
    Public Property MaskBegin As Short = -1
    Public Property MaskEnd As Short = -1
    Public Property Precision As Short?
    Public Property Value As Double?
    Public Property PreviousValue As Double?

    Public Property Description As String
    Public Property DescriptionShort As String
    Public Property UM As String
    Public Property DefaultIndicator As String
    Public Property IndicatorType As String
    Public Property IndicatorOrder As Integer
    Public Property IndicatorNewLine As Boolean
    Public Property FsIndicator As Long?
    Public Property IdMeasureEnumerator As Long?

    ''' <summary>
    ''' True when the answer echoes the request: all of it for a Write Single Register, its
    ''' address and quantity for a Write Multiple Registers.
    ''' </summary>
    Public Function isRequestAndAnswerEqual() As Boolean
        Return RequestP IsNot Nothing AndAlso AnswerP IsNot Nothing AndAlso AnswerP.isEchoOf(RequestP)
    End Function

End Class
