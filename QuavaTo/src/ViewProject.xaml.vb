' Code-behind for a WPF window that creates a ViewModelProject on load and sets button captions
' from the application's resource lookup. It also gives visual feedback on rows of numeric text
' boxes grouped in StackPanels. Interpolate buttons take focus and paint filled row boxes light
' green, delete buttons paint them white again, and read or import buttons clear every green mark.
' The info-page text box is held to about eight lines of twenty characters, both while typing and
' when pasting. A language DataGrid enters edit mode on focus, disables rows flagged as read-only
' or LANG, and highlights changed rows; its edit handlers share _oldData and the _editCommited
' guard.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Documents
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Controls.Primitives
Imports OxyPlot

Public Class ViewProject
    ''' <summary>
    ''' Assigned in ViewHome_Loaded, where it also becomes the DataContext; ButtonSaveLang_Click
    ''' writes the edited language table into it.
    ''' </summary>
    Private _viewModel As ViewModelProject
    ''' <summary>
    ''' Shared logger named after the declaring type; every catch block in this class writes the
    ''' exception message and stack trace here.
    ''' </summary>
    Private Shared ReadOnly _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    'gemeinsam benutzte Members   
    Dim _editCommited As Boolean = False
    ''' <summary>
    ''' Text of the cell as it was when editing began. PreparingCellForEdit captures it and
    ''' CellEditEnding compares against it, so it only ever describes the cell most recently put
    ''' into edit mode.
    ''' </summary>
    Dim _oldData As String = String.Empty

    Public Sub New()
        InitializeComponent()
        ' Routes every paste into TextBoxInfoPage through OnPaste, so pasted text gets the same
        ' line and length limits as typed text. It must follow InitializeComponent, because the
        ' named box exists only after that call.
        DataObject.AddPastingHandler(TextBoxInfoPage, AddressOf OnPaste)
    End Sub

    Private Sub ViewHome_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        ' One try block covers the whole setup, so an exception from the resource lookup is logged
        ' and the captions after the failing call are not set by this method.
        Try
            ' A fresh view model is built on every Loaded event; if Loaded fires again, the new
            ' instance replaces both the field and the DataContext.
            _viewModel = New ViewModelProject()
            Me.DataContext = _viewModel
            ' Captions are fetched by string key, and many buttons share a key: all delete-row
            ' buttons use one key and all interpolate-row buttons another.
            ButtonReadItem.Content = Application.InteractionLayer.getResource("1006")
            ButtonReadAll.Content = Application.InteractionLayer.getResource("1007")
            ButtonOpenFolder.Content = Application.InteractionLayer.getResource("1028")
            ButtonWriteItem.Content = Application.InteractionLayer.getResource("1009")
            ButtonWriteAll.Content = Application.InteractionLayer.getResource("1008")
            ButtonImportInfoPage.Content = Application.InteractionLayer.getResource("354")
            ButtonSaveInfoPage.Content = Application.InteractionLayer.getResource("187")
            ButtonImportLogo.Content = Application.InteractionLayer.getResource("354")
            ButtonOpenLogo.Content = Application.InteractionLayer.getResource("935")
            ButtonShowChartPress.Content = Application.InteractionLayer.getResource("966")
            ButtonShowChartPress.Content = Application.InteractionLayer.getResource("1027")
            ButtonShowChartFuel.Content = Application.InteractionLayer.getResource("1027")
            ButtonShowChartTemp.Content = Application.InteractionLayer.getResource("1027")
            ButtonShowChartAuxs.Content = Application.InteractionLayer.getResource("1027")
            ButtonShowChartProtections.Content = Application.InteractionLayer.getResource("1027")
            ButtonImportThermProtections.Content = Application.InteractionLayer.getResource("354")
            ButtonSaveThermProtections.Content = Application.InteractionLayer.getResource("187")
            ButtonImportAnalogSensors.Content = Application.InteractionLayer.getResource("354")
            ButtonSaveAnalogSensors.Content = Application.InteractionLayer.getResource("187")
            ' Each of the groups P, T, F, A and A2 has four rows, and each row has its own delete
            ' and interpolate buttons.
            ButtonDeletePRow1.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpPRow1.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeletePRow2.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpPRow2.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeletePRow3.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpPRow3.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeletePRow4.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpPRow4.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteTRow1.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpTRow1.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteTRow2.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpTRow2.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteTRow3.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpTRow3.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteTRow4.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpTRow4.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteFRow1.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpFRow1.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteFRow2.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpFRow2.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteFRow3.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpFRow3.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteFRow4.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpFRow4.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteARow1.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpARow1.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteARow2.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpARow2.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteARow3.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpARow3.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteARow4.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpARow4.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteA2Row1.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpA2Row1.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteA2Row2.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpA2Row2.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteA2Row3.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpA2Row3.Content = Application.InteractionLayer.getResource("20072")
            ButtonDeleteA2Row4.Content = Application.InteractionLayer.getResource("20071")
            ButtonInterpA2Row4.Content = Application.InteractionLayer.getResource("20072")
            ButtonEditLang.Content = Application.InteractionLayer.getResource("20096")
            ButtonSaveLang.Content = Application.InteractionLayer.getResource("20097")

        Catch ex As Exception
            ' The entry is prefixed with what Common.Utility.whoIAm returns for this method.
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    Private Sub ButtonSetFocusOn_Click(sender As Object, e As RoutedEventArgs) Handles ButtonSaveInfoPage.Click,
        ButtonInterpPRow1.Click, ButtonInterpPRow2.Click, ButtonInterpPRow3.Click, ButtonInterpPRow4.Click,
        ButtonInterpTRow1.Click, ButtonInterpTRow2.Click, ButtonInterpTRow3.Click, ButtonInterpTRow4.Click,
        ButtonInterpFRow1.Click, ButtonInterpFRow2.Click, ButtonInterpFRow3.Click, ButtonInterpFRow4.Click,
        ButtonInterpARow1.Click, ButtonInterpARow2.Click, ButtonInterpARow3.Click, ButtonInterpARow4.Click,
        ButtonInterpA2Row1.Click, ButtonInterpA2Row2.Click, ButtonInterpA2Row3.Click, ButtonInterpA2Row4.Click,
        ButtonShowChartPress.Click, ButtonShowChartTemp.Click, ButtonShowChartFuel.Click, ButtonShowChartAuxs.Click,
        ButtonSaveAnalogSensors.Click, ButtonShowChartProtections.Click

        ' Focusable is set first because Keyboard.Focus moves focus only to focusable elements.
        ' SetFocusedElement sets logical focus inside this window's focus scope, and
        ' Keyboard.Focus then gives the button keyboard focus.
        CType(sender, Button).Focusable = True
        FocusManager.SetFocusedElement(Me, CType(sender, Button))
        Keyboard.Focus(CType(sender, Button))
        ' also set background to color.green, so that the user sees which is the current "selected" button in the current context
        Dim btn As Button = CType(sender, Button)
        ' Only interpolate buttons (names starting with "ButtonInter") mark their row; the save
        ' and chart buttons handled here just take focus.
        If btn IsNot Nothing AndAlso btn.Name.StartsWith("ButtonInter") Then
            ' Each interpolate button has to be a direct child of a StackPanel; any other parent
            ' makes CType throw, and the Nothing check only covers a button with no parent.
            Dim stp = CType(btn.Parent, StackPanel)
            Dim txtbox As TextBox = Nothing
            If stp IsNot Nothing AndAlso stp.Children.Count > 0 Then
                For Each child As Object In stp.Children
                    If TypeOf child Is TextBox Then
                        txtbox = CType(child, TextBox)
                        ' Text boxes whose names start with "Label" are never recoloured.
                        If Not txtbox.Name.StartsWith("Label") Then
                            Dim rowValue As Integer
                            ' Only a positive integer marks a box: "12" parses to 12 and turns
                            ' green, while "0", "", "-3" or "1.5" leave the background as it is.
                            ' Boxes that don't qualify are not reset to white.
                            If Integer.TryParse(txtbox.Text, rowValue) AndAlso rowValue > 0 Then 'marks a filled row
                                txtbox.Background = Brushes.LightGreen
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Paints every non-"Label" text box in the clicked button's StackPanel white, which removes
    ''' the green mark whatever the box holds. The text itself is not changed here.
    ''' </summary>
    Private Sub ButtonDeleterow(sender As Object, e As RoutedEventArgs) Handles ButtonDeletePRow1.Click, ButtonDeletePRow2.Click, ButtonDeletePRow3.Click, ButtonDeletePRow4.Click,
        ButtonDeleteTRow1.Click, ButtonDeleteTRow2.Click, ButtonDeleteTRow3.Click, ButtonDeleteTRow4.Click,
        ButtonDeleteFRow1.Click, ButtonDeleteFRow2.Click, ButtonDeleteFRow3.Click, ButtonDeleteFRow4.Click,
        ButtonDeleteARow1.Click, ButtonDeleteARow2.Click, ButtonDeleteARow3.Click, ButtonDeleteARow4.Click,
        ButtonDeleteA2Row1.Click, ButtonDeleteA2Row2.Click, ButtonDeleteA2Row3.Click, ButtonDeleteA2Row4.Click
        Dim btn As Button = CType(sender, Button)
        If btn IsNot Nothing Then
            Dim stp = CType(btn.Parent, StackPanel)
            Dim txtbox As TextBox = Nothing
            If stp IsNot Nothing AndAlso stp.Children.Count > 0 Then
                For Each child As Object In stp.Children
                    If TypeOf child Is TextBox Then
                        txtbox = CType(child, TextBox)
                        If Not txtbox.Name.StartsWith("Label") Then
                            txtbox.Background = Brushes.White
                        End If
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the green marks across the whole second child of GridProjects, searching the visual
    ''' tree recursively; GridProjects needs at least two children.
    ''' </summary>
    Private Sub ButtonReadOrImportChartData() Handles ButtonReadItem.Click, ButtonReadAll.Click, ButtonImportAnalogSensors.Click, ButtonImportThermProtections.Click
        For Each txt As TextBox In FindVisualChildren(Of TextBox)(GridProjects.Children(1))
            ' Is compares references, so this matches boxes painted with Brushes.LightGreen in
            ' ButtonSetFocusOn_Click; a separately created brush of the same colour would not
            ' match.
            If txt.Background Is Brushes.LightGreen Then
                txt.Background = Brushes.White
            End If
        Next
    End Sub

    Private Sub TextBoxInfoPage_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxInfoPage.PreviewKeyDown
        ' Once the box has eight or more lines, Enter is swallowed and a KeyDown for the Down key
        ' is raised on the focused element instead, so no new line is added.
        If e.Key = Key.Enter Then
            If TextBoxInfoPage.LineCount > 7 Then
                Dim k As Key = Key.Down
                Dim target As IInputElement = Keyboard.FocusedElement
                Dim keyEvent As RoutedEvent = Keyboard.KeyDownEvent
                target.RaiseEvent(New KeyEventArgs(Keyboard.PrimaryDevice, PresentationSource.FromVisual(CType(target, Visual)), 0, k) With {
                    .RoutedEvent = keyEvent
                })
                e.Handled = True
            End If
        ElseIf e.Key <> Key.Left AndAlso e.Key <> Key.Up AndAlso e.Key <> Key.Right AndAlso e.Key <> Key.Down AndAlso e.Key <> Key.Delete AndAlso e.Key <> Key.Back AndAlso e.Key <> Key.Home AndAlso e.Key <> Key.End Then
            Dim line As Integer = TextBoxInfoPage.GetLineIndexFromCharacterIndex(TextBoxInfoPage.Text.Length)
            ' The line is taken from the caret position (SelectionStart), so only the line being
            ' edited is measured.
            Dim actualLine As Integer = TextBoxInfoPage.GetLineIndexFromCharacterIndex(TextBoxInfoPage.SelectionStart)
            ' GetLineText includes the line's trailing CR/LF, which are removed before counting.
            ' For example, "ABCDEFGHIJKLMNOPQRST" plus CR LF counts as 20, so typing "X" there is
            ' ignored.
            Dim lineLen As Integer = TextBoxInfoPage.GetLineText(actualLine).Replace(vbCr, "").Replace(vbLf, "").Length
            If lineLen >= 20 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub OnPaste(sender As Object, e As DataObjectPastingEventArgs)
        ' Only runs when the clipboard can supply Unicode text (auto-conversion allowed);
        ' otherwise the normal paste goes ahead.
        If e.SourceDataObject.GetDataPresent(DataFormats.UnicodeText, True) Then
            Dim clipboardText = TryCast(e.SourceDataObject.GetData(DataFormats.UnicodeText), String)
            ' Splits on CRLF or LF only, so a lone CR does not start a new line.
            Dim lines As String() = clipboardText.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            ' Keeps at most eight lines: ten clipboard lines give lastLine 7 (indexes 0 to 7), and
            ' three lines give lastLine 2.
            Dim lastLine As Integer = If(lines.Count > 8, 7, lines.Count - 1)
            For i As Integer = 0 To lastLine
                ' Each kept line is cut to 20 characters and then ends with a CR, including the
                ' last one. A 25-character line keeps its first 20 characters plus CR.
                If lines(i).Length > 0 Then lines(i) = lines(i).Substring(0, If(lines(i).Length > 20, 20, lines(i).Length))
                lines(i) += vbCr
            Next
            ' The built-in paste is cancelled so that only the trimmed text lands. That text
            ' replaces the box's whole content rather than being inserted at the caret.
            e.CancelCommand()
            TextBoxInfoPage.Text = String.Join("", lines, 0, lastLine + 1)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the window's content has rendered. It sets default units only when the sensor
    ''' tabs are visible.
    ''' </summary>
    Private Sub ViewLoaded(sender As Object, e As EventArgs) Handles Me.ContentRendered
        Try
            ' set default values in sensor masks
            If (TabControlSensors.Visibility = Visibility.Visible) Then
                ' BAR and CELS become the defaults only if neither option of their pair is
                ' checked. If a box's IsChecked is Nothing, the comparison yields Nothing and no
                ' default is applied.
                If (RadioButtonBAR.IsChecked = False AndAlso RadioButtonPSI.IsChecked = False) Then
                    RadioButtonBAR.IsChecked = True
                End If
                If (RadioButtonCELS.IsChecked = False AndAlso RadioButtonFAR.IsChecked = False) Then
                    RadioButtonCELS.IsChecked = True
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try

    End Sub
    ''' <summary>
    ''' Each row StackPanel attaches SetDefaultValueIfEmpty to its unnamed text boxes when it loads.
    ''' Named boxes are skipped.
    ''' </summary>
    Private Sub StackPanelLoaded(sender As Object, e As EventArgs) Handles StackPnlRow1Press.Loaded, StackPnlRow2Press.Loaded, StackPnlRow3Press.Loaded, StackPnlRow4Press.Loaded,
        StackPnlRow1Temp.Loaded, StackPnlRow2Temp.Loaded, StackPnlRow3Temp.Loaded, StackPnlRow4Temp.Loaded,
        StackPnlRow1Fuel.Loaded, StackPnlRow2Fuel.Loaded, StackPnlRow3Fuel.Loaded, StackPnlRow4Fuel.Loaded,
        StackPnlRow1Aux.Loaded, StackPnlRow2Aux.Loaded, StackPnlRow3Aux.Loaded, StackPnlRow4Aux.Loaded
        Try
            If (TypeOf sender Is StackPanel) Then
                For Each child As Control In CType(sender, StackPanel).Children
                    If (TypeOf child Is TextBox AndAlso CType(child, TextBox).Name.Length = 0) Then
                        ' If Loaded fires again, the handler is attached a second time; this is
                        ' harmless because the second run finds "0" already in the box.
                        AddHandler CType(child, TextBox).LostFocus, AddressOf SetDefaultValueIfEmpty
                    End If
                Next
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub
    Private Sub SetDefaultValueIfEmpty(sender As Object, e As RoutedEventArgs)
        Try
            ' Only a truly empty box gets "0" on losing focus; a single space has length 1 and is
            ' kept.
            If (TypeOf sender Is TextBox AndAlso CType(sender, TextBox).Text.Length = 0) Then
                CType(sender, TextBox).Text = "0"
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ' from Here I try to change the datagrid behaviour.
    ' It shouldn't be needed to press F2 in order to enable text-edit for edit (instead it should be like in excel)
    Private Sub GridLangText_AutoGeneratingColumn(sender As Object, e As DataGridAutoGeneratingColumnEventArgs)
        ' ID stays visible but cannot be edited. SPECIAL, READONLY and MAXLEN are hidden, though
        ' LoadingRow and PreparingCellForEdit still read them from the row.
        If (e.Column.Header.ToString() = "ID") Then
            e.Column.IsReadOnly = True
        ElseIf (e.Column.Header.ToString() = "SPECIAL" OrElse e.Column.Header.ToString() = "READONLY" OrElse e.Column.Header.ToString() = "MAXLEN") Then
            e.Column.Visibility = Visibility.Collapsed
        Else
            Dim textColumn As New DataGridTextColumn()
            ' TryCast gives Nothing if the key is missing or not a Style, and the column then uses
            ' the default editing style.
            Dim defaultEditingElementStyle As Style = TryCast(Me.Resources("DataGridTextBoxLangStyle"), Style)
            textColumn.Width = New DataGridLength(1, DataGridLengthUnitType.Auto)
            textColumn.EditingElementStyle = defaultEditingElementStyle
            textColumn.Header = e.Column.Header
            ' The binding path is the header text, so each visible column's header must match the
            ' underlying DataTable column name.
            textColumn.Binding = New System.Windows.Data.Binding(e.Column.Header)
            e.Column = textColumn
        End If
    End Sub


    Private Sub GridLangText_LoadingRow(sender As Object, e As DataGridRowEventArgs)
        Dim gridRow As DataGridRow = Nothing
        Dim dataRowView As DataRowView = Nothing
        Dim specialItems As List(Of String) = Nothing
        Try
            gridRow = e.Row
            ' LoadingRow can fire for a row container being reused for another item, so IsEnabled
            ' is set back to True before the flags are checked.
            gridRow.IsEnabled = True
            dataRowView = TryCast(gridRow.Item, DataRowView)
            If dataRowView IsNot Nothing Then
                ' Only READONLY equal to "1" after trimming disables and greys the row: " 1 "
                ' disables it, while "0", "true" or DBNull leave it enabled.
                If (Not IsDBNull(dataRowView("READONLY")) AndAlso dataRowView("READONLY").ToString().Trim().Equals("1")) Then
                    gridRow.IsEnabled = False
                    gridRow.Background = New SolidColorBrush(Colors.DarkGray)
                End If
                If (Not IsDBNull(dataRowView("SPECIAL"))) Then
                    specialItems = New List(Of String)()
                    ' SPECIAL is upper-cased, trimmed as a whole and split on ';'. "lang;X"
                    ' becomes ["LANG","X"] and disables the row, but "X; LANG" yields " LANG" with
                    ' a leading space, which does not match.
                    specialItems.AddRange(dataRowView("SPECIAL").ToString().ToUpper().Trim().Split(";"c).ToList)
                    If (specialItems IsNot Nothing AndAlso specialItems.Count > 0) Then
                        For Each item As String In specialItems
                            If ("LANG" = item) Then
                                gridRow.IsEnabled = False
                                gridRow.Background = New SolidColorBrush(Colors.DarkGray)
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    Private Sub GridLangText_PreparingCellForEdit(sender As Object, e As DataGridPreparingCellForEditEventArgs)
        ' During editing, the cell content is the TextBox from the generated text column. The ID
        ' column is read-only, so it never reaches this handler.
        Dim textBox = CType(e.Column.GetCellContent(e.Row), TextBox)
        textBox.Width = e.Column.ActualWidth - 5
        ' MaxLength comes from the row's hidden MAXLEN column, which limits typing per text entry.
        textBox.MaxLength = CInt(e.Row.Item("MAXLEN"))
        _oldData = textBox.Text
    End Sub
    Private Sub GridLangText_CellEditEnding(sender As Object, e As DataGridCellEditEndingEventArgs)
        Dim textBox = CType(e.EditingElement, TextBox)
        ' On a cancelled edit (for example Escape), neither the highlight nor the commit happens.
        If e.EditAction <> DataGridEditAction.Cancel Then
            If textBox.Text <> _oldData Then
                ' The row stays highlighted after the commit and is never reset by this class.
                ' Retyping the original value adds no highlight.
                e.Row.Background = New SolidColorBrush(Colors.LightGoldenrodYellow)
            End If
            ' Commits the whole row. Committing the row can end the cell edit again, which is why
            ' CommitEdit carries the re-entrancy guard.
            CommitEdit()
        End If
    End Sub

    Private Sub GridLangText_CellGotFocus(sender As Object, e As RoutedEventArgs)
        ' Reacts only when the cell itself gets focus, not the TextBox inside it during editing.
        ' Clicking or tabbing into a cell therefore starts editing without F2.
        If e.OriginalSource.[GetType]() Is GetType(DataGridCell) Then
            Dim grid = CType(sender, DataGrid)
            grid.BeginEdit(e)
        End If
    End Sub

    Private Sub GridLangText_CellKeyDown(sender As Object, e As KeyEventArgs)
        Dim tb As TextBox = Nothing
        If e.OriginalSource.[GetType]() Is GetType(TextBox) Then
            tb = CType(e.OriginalSource, TextBox)
            ' Warns once the text length equals MaxLength; it checks on any key down in the
            ' editor, including navigation keys.
            If tb.Text.Length = tb.MaxLength Then
                ' The resource string is a format whose placeholder receives MaxLength.
                MessageBox.Show(String.Format(Application.InteractionLayer.getResource("20102"), tb.MaxLength), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
            End If
        End If
    End Sub
    Private Sub ButtonSaveLang_Click(sender As Object, e As RoutedEventArgs)
        Try
            ' Commits any open edit first, so the value typed last is in the DataView before it is
            ' handed over.
            CommitEdit()
            ' The grid's ItemsSource must be a DataView; anything else makes CType throw, and the
            ' exception is logged.
            _viewModel.DeviceLanguages.DataTableEditLanguages = (CType(GridLangText.ItemsSource, DataView))
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    Private Sub CommitEdit()
        If Not _editCommited Then
            _editCommited = True
            ' The flag is set before the call and cleared after it, so CellEditEnding raised by
            ' this commit calls back into CommitEdit and returns at once.
            GridLangText.CommitEdit(DataGridEditingUnit.Row, True)
            _editCommited = False
        End If
    End Sub
    ' traversing the visual tree
    Public Shared Function FindVisualChildren(Of T As DependencyObject)(depObj As DependencyObject) As IEnumerable(Of T)
        ' Stays Nothing when depObj is Nothing; a node with no children yields an empty list.
        Dim children As IEnumerable(Of T) = Nothing
        If depObj IsNot Nothing Then
            Dim result As New List(Of T)()

            For i As Integer = 0 To VisualTreeHelper.GetChildrenCount(depObj) - 1
                Dim child As DependencyObject = VisualTreeHelper.GetChild(depObj, i)
                If child IsNot Nothing AndAlso TypeOf child Is T Then
                    result.Add(CType(child, T))
                End If

                ' Recursion continues below every child, matching or not, so matches nested inside
                ' other matches are included. The order is depth-first, each element before its
                ' descendants: for Grid→StackPanel→TextBox with T = TextBox, the result is
                ' [TextBox].
                Dim childrenOfChild As IEnumerable(Of T) = FindVisualChildren(Of T)(child)
                If childrenOfChild IsNot Nothing Then
                    For Each childOfChild In childrenOfChild
                        result.Add(childOfChild)
                    Next
                End If
            Next
            children = result
        End If
        Return children
    End Function
End Class
