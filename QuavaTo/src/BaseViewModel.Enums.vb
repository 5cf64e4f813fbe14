' Declares two Long-backed enumerations nested in BaseViewModel: one marks the start and
' completion of a device check, the other holds one fixed command value.
Imports System.ComponentModel
Imports Common
Imports HidLibrary
Imports log4net
Imports ModbusProtocol
Imports System.Windows.Threading
Imports Color = System.Windows.Media.Color
Imports System.Windows.Media
Imports System.Windows.Interop
Imports System.Windows.Controls
Imports System.Windows
Imports System.Numerics
Imports OxyPlot
Imports OxyPlot.Series

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region "Enum"

    ''' <summary>
    ''' Members get the implicit values 0 and 1 in declaration order, so reordering them swaps their
    ''' numbers.
    ''' </summary>
    Public Enum CHECK_DEVICE_STATUS As Long
        CHECK_DEVICE_START
        CHECK_DEVICE_COMPLETE
    End Enum

    Public Enum ID_COMANDO_SETUP_TO_DEFAULT As Long
        SETUP_DEFAULT_329 = 329
    End Enum


#End Region

End Class
