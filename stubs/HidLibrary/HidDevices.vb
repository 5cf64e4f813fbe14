' Stand-in for HidLibrary.HidDevices (namespace HidLibrary): finds the attached HID devices through HidSharp.

Public NotInheritable Class HidDevices

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The attached HID devices with this vendor id and one of these product ids.
    ''' </summary>
    Public Shared Function Enumerate(vendorId As Integer, ParamArray productIds As Integer()) As IEnumerable(Of HidDevice)
        Return HidSharp.DeviceList.Local.GetHidDevices(vendorId).
            Where(Function(d) productIds.Contains(d.ProductID)).
            Select(Function(d) New HidDevice(d)).
            ToList()
    End Function

End Class
