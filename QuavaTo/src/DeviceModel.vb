''' <summary>
''' Holds one model record: an id, optional payload positions, optional customer and family codes
''' and a family name. The rest depends on the constructor used: either a payload position and a
''' font, or a code.
''' </summary>
Public Class DeviceModel


    ''' <summary>
    ''' Codice stays Nothing here. FPosPayLoad and Font are the two extra values this overload sets.
    ''' </summary>
    Public Sub New(ByVal idModello As Long, CCPosPayload As Long?, FCPosPayload As Long?, ByVal customerCode As Long?, ByVal familyCode As Long?, ByVal familyName As String, ByVal fPosPayLoad As Integer, ByVal font As String)
        Me.IdModello = idModello
        ' The parameter shares the property's name, so Me. is needed to reach the property rather
        ' than the argument.
        Me.CCPosPayload = CCPosPayload
        Me.FCPosPayload = FCPosPayload
        Me.CustomerCode = customerCode
        Me.FamilyCode = familyCode
        Me.FamilyName = familyName
        Me.FPosPayLoad = fPosPayLoad
        Me.Font = font
    End Sub

    ''' <summary>
    ''' FPosPayLoad keeps its default of 0 with this overload.
    ''' </summary>
    Public Sub New(ByVal idModello As Long, CCPosPayload As Long?, FCPosPayload As Long?, ByVal customerCode As Long?, ByVal familyCode As Long?, ByVal familyName As String, ByVal codice As String)
        Me.IdModello = idModello
        Me.CCPosPayload = CCPosPayload
        Me.FCPosPayload = FCPosPayload
        Me.CustomerCode = customerCode
        Me.FamilyCode = familyCode
        Me.FamilyName = familyName
        Me.Codice = codice
    End Sub

    Public Property IdModello As Long
    Public Property CCPosPayload As Long? = Nothing
    Public Property FCPosPayload As Long? = Nothing
    Public Property CustomerCode As Long? = Nothing
    Public Property FamilyCode As Long? = Nothing
    Public Property FamilyName As String = Nothing
    Public Property Codice As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0, so this starts at 0, not at a null value.
    ''' </summary>
    Public Property FPosPayLoad As Integer = Nothing
    ''' <summary>
    ''' Font is "0" unless the first constructor supplies one.
    ''' </summary>
    Public Property Font As String = "0"

End Class
