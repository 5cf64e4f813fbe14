' Decides which parts of a project are read or written, in what order, and which file holds each
' part. The stored item names are checked against the fixed order logo, analog sensors, thermal
' protections, info page. getFirstRead or getFirstWrite gives the first listed part, getNextItem
' gives the next listed part after a step, and getFileName gives the path for a step. UNKNOWN
' means no part is left.
Imports System.IO

Public Class ProjectItems
    ''' <summary>
    ''' Names must equal the PROJECT_ITEM member names exactly, since Contains compares
    ''' case-sensitively. The collection is kept by reference, so later changes to it change the
    ''' answers.
    ''' </summary>
    Private _items As Collections.ObjectModel.Collection(Of String)

#Region "Constructors"
    Public Sub New(items As Collections.ObjectModel.Collection(Of String))
        _items = items
    End Sub
#End Region

    ''' <summary>
    ''' Gives the first listed part as a read step. If _items is Nothing, the exception is caught
    ''' and UNKNOWN is returned, the same as for an empty list.
    ''' </summary>
    Public Function getFirstRead() As QueueItem.ITEM_TYPE
        Dim item As QueueItem.ITEM_TYPE = QueueItem.ITEM_TYPE.UNKNOWN
        Try
            ' The ElseIf chain fixes the priority: a later part is chosen only when every earlier
            ' part is absent.
            If _items.Contains(ViewModelProject.PROJECT_ITEM.LOGO.ToString) Then
                item = QueueItem.ITEM_TYPE.LOGO_READ
            ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS.ToString) Then
                item = QueueItem.ITEM_TYPE.SENS_READ
            ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString) Then
                item = QueueItem.ITEM_TYPE.THERM_PROT_READ
            ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                item = QueueItem.ITEM_TYPE.INFO_TEXT_READ
            Else
                item = QueueItem.ITEM_TYPE.UNKNOWN
            End If
        Catch ex As Exception
            item = QueueItem.ITEM_TYPE.UNKNOWN
        End Try
        Return item
    End Function

    ''' <summary>
    ''' Uses the same order as getFirstRead but returns write steps, so reads and writes walk
    ''' through the parts in the same sequence.
    ''' </summary>
    Public Function getFirstWrite() As QueueItem.ITEM_TYPE
        Dim item As QueueItem.ITEM_TYPE = QueueItem.ITEM_TYPE.UNKNOWN
        Try
            If _items.Contains(ViewModelProject.PROJECT_ITEM.LOGO.ToString) Then
                item = QueueItem.ITEM_TYPE.LOGO_WRITE
            ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS.ToString) Then
                item = QueueItem.ITEM_TYPE.SENS_WRITE
            ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString) Then
                item = QueueItem.ITEM_TYPE.THERM_PROT_WRITE
            ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                item = QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
            Else
                item = QueueItem.ITEM_TYPE.UNKNOWN
            End If
        Catch ex As Exception
            item = QueueItem.ITEM_TYPE.UNKNOWN
        End Try
        Return item
    End Function


    ''' <summary>
    ''' Skips parts that are not listed and keeps the direction of currentItem. With ANALOG_SENSORS
    ''' and INFO_PAGE listed, SENS_READ is followed by INFO_TEXT_READ, and that is followed by
    ''' UNKNOWN. Any value outside the eight steps, UNKNOWN included, matches no case and also gives
    ''' UNKNOWN.
    ''' </summary>
    Public Function getNextItem(currentItem As QueueItem.ITEM_TYPE) As QueueItem.ITEM_TYPE
        Dim item As QueueItem.ITEM_TYPE = QueueItem.ITEM_TYPE.UNKNOWN
        Try
            Select Case currentItem
                Case QueueItem.ITEM_TYPE.LOGO_READ
                    If _items.Contains(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS.ToString) Then
                        item = QueueItem.ITEM_TYPE.SENS_READ
                    ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString) Then
                        item = QueueItem.ITEM_TYPE.THERM_PROT_READ
                    ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                        item = QueueItem.ITEM_TYPE.INFO_TEXT_READ
                    Else
                        item = QueueItem.ITEM_TYPE.UNKNOWN
                    End If
                Case QueueItem.ITEM_TYPE.LOGO_WRITE
                    If _items.Contains(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS.ToString) Then
                        item = QueueItem.ITEM_TYPE.SENS_WRITE
                    ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString) Then
                        item = QueueItem.ITEM_TYPE.THERM_PROT_WRITE
                    ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                        item = QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
                    Else
                        item = QueueItem.ITEM_TYPE.UNKNOWN
                    End If
                Case QueueItem.ITEM_TYPE.SENS_READ
                    If _items.Contains(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString) Then
                        item = QueueItem.ITEM_TYPE.THERM_PROT_READ
                    ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                        item = QueueItem.ITEM_TYPE.INFO_TEXT_READ
                    Else
                        item = QueueItem.ITEM_TYPE.UNKNOWN
                    End If
                Case QueueItem.ITEM_TYPE.SENS_WRITE
                    If _items.Contains(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString) Then
                        item = QueueItem.ITEM_TYPE.THERM_PROT_WRITE
                    ElseIf _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                        item = QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
                    Else
                        item = QueueItem.ITEM_TYPE.UNKNOWN
                    End If
                ' Only the info page can follow thermal protections, because it is the one part
                ' after them in the order.
                Case QueueItem.ITEM_TYPE.THERM_PROT_READ
                    If _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                        item = QueueItem.ITEM_TYPE.INFO_TEXT_READ
                    Else
                        item = QueueItem.ITEM_TYPE.UNKNOWN
                    End If
                Case QueueItem.ITEM_TYPE.THERM_PROT_WRITE
                    If _items.Contains(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString) Then
                        item = QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
                    Else
                        item = QueueItem.ITEM_TYPE.UNKNOWN
                    End If
                ' The info page is last in the order, so nothing follows it in either direction.
                Case QueueItem.ITEM_TYPE.INFO_TEXT_READ
                    item = QueueItem.ITEM_TYPE.UNKNOWN
                Case QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
                    item = QueueItem.ITEM_TYPE.UNKNOWN
            End Select
        Catch ex As Exception
            item = QueueItem.ITEM_TYPE.UNKNOWN
        End Try
        Return item
    End Function


    ''' <summary>
    ''' The read step and the write step of a part share one file in projectFolder; SENS_WRITE gives
    ''' projectFolder combined with Sensors.sns. Any other value gives an empty string. This method
    ''' has no Try, so an exception from Path.Combine reaches the caller.
    ''' </summary>
    Public Function getFileName(projectFolder As String, currentItem As QueueItem.ITEM_TYPE) As String

        Dim filename As String
        Select Case currentItem
            Case QueueItem.ITEM_TYPE.LOGO_READ, QueueItem.ITEM_TYPE.LOGO_WRITE
                filename = Path.Combine(projectFolder, "Logo.bmp")
            Case QueueItem.ITEM_TYPE.SENS_READ, QueueItem.ITEM_TYPE.SENS_WRITE
                filename = Path.Combine(projectFolder, "Sensors.sns")
            Case QueueItem.ITEM_TYPE.THERM_PROT_READ, QueueItem.ITEM_TYPE.THERM_PROT_WRITE
                filename = Path.Combine(projectFolder, "Protections.pro")
            Case QueueItem.ITEM_TYPE.INFO_TEXT_READ, QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
                filename = Path.Combine(projectFolder, "Infopage.ipg")
            ' UNKNOWN and any other unmapped step land here, so an empty result means no file
            ' belongs to the step.
            Case Else
                filename = String.Empty
        End Select
        Return filename
    End Function
End Class
