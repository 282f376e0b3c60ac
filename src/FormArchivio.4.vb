' Hosts a four-table archive editor with one tab-like label, group box, grid and binding source
' per table, plus the shared routines behind tab switching, keyboard scrolling, save-state
' tracking and clipboard transfer. A timer drives most of the display: each tick moves the current
' record while an up/down flag is held, turns the Save and Undo buttons on when any grid or the
' dataset holds changes, and redraws the additional-descriptions toggle from two flags. Event
' handlers and other routines only change shared state such as CurrentTable, UpPressed,
' DownPressed, FileSaved, DescriptionsEnabled and MouseOverDescriptionsEnable, and the next tick
' shows the change. Copy, cut and paste share one tab-separated text layout with a header line, so
' paste only accepts text from a copy of the same grid layout.
Partial Public Class FormArchivio
    Inherits System.Windows.Forms.Form

#Region "Private Sub/Function - Functions"

    ''' <summary>
    ''' Values 0 to 3 select the products, customers, categories and free-text tables. The chosen
    ''' label turns DarkGray and bold, gets the default cursor and its own image (indexes 1 to 4),
    ''' and loses its F-key hint. The other three get DimGray, regular font, a hand cursor, image 0
    ''' and their hint. Any other value changes no control and leaves CurrentTable as it was, but
    ''' still clears the key flags at the end.
    ''' </summary>
    Private Sub SelectTable(ByVal table As Integer)

        If table = 0 Then

            LblProductsButton.BackColor = Color.DarkGray
            LblCustomersButton.BackColor = Color.DimGray
            LblCategoriesButton.BackColor = Color.DimGray
            LblFreetextButton.BackColor = Color.DimGray
            LblProductsButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            LblCustomersButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblCategoriesButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblFreetextButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblProductsButton.Text = tr("PRODOTTI")
            LblCustomersButton.Text = "    " & tr("CLIENTI") & "   F6"
            LblCategoriesButton.Text = "    " & tr("CATEGORIE") & "   F7"
            LblFreetextButton.Text = "  " & tr("TESTI LIBERI") & "   F8"
            LblProductsButton.Cursor = System.Windows.Forms.Cursors.Default
            LblCustomersButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblCategoriesButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblFreetextButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblProductsButton.Image = ImageListButtons.Images(1)
            LblCustomersButton.Image = ImageListButtons.Images(0)
            LblCategoriesButton.Image = ImageListButtons.Images(0)
            LblFreetextButton.Image = ImageListButtons.Images(0)
            GrbProducts.Visible = True
            GrbCustomers.Visible = False
            GrbCategories.Visible = False
            GrbFreetext.Visible = False
            ' Focus moves to the label and off any ID text box, because ScrollManagement only
            ' rewrites the ID box while that box is not the active control.
            Me.ActiveControl = LblProductsButton
            ' ScrollManagement reads CurrentTable on every tick to pick the binding source and ID
            ' box it works on.
            CurrentTable = 0

        ElseIf table = 1 Then

            LblCustomersButton.BackColor = Color.DarkGray
            LblProductsButton.BackColor = Color.DimGray
            LblCategoriesButton.BackColor = Color.DimGray
            LblFreetextButton.BackColor = Color.DimGray
            LblCustomersButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            LblProductsButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblCategoriesButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblFreetextButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblCustomersButton.Text = tr("CLIENTI")
            LblProductsButton.Text = "    " & tr("PRODOTTI") & "   F5"
            LblCategoriesButton.Text = "    " & tr("CATEGORIE") & "   F7"
            LblFreetextButton.Text = "  " & tr("TESTI LIBERI") & "   F8"
            LblCustomersButton.Cursor = System.Windows.Forms.Cursors.Default
            LblProductsButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblCategoriesButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblFreetextButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblCustomersButton.Image = ImageListButtons.Images(2)
            LblProductsButton.Image = ImageListButtons.Images(0)
            LblCategoriesButton.Image = ImageListButtons.Images(0)
            LblFreetextButton.Image = ImageListButtons.Images(0)
            GrbCustomers.Visible = True
            GrbProducts.Visible = False
            GrbCategories.Visible = False
            GrbFreetext.Visible = False
            Me.ActiveControl = LblCustomersButton
            CurrentTable = 1

        ElseIf table = 2 Then

            LblCategoriesButton.BackColor = Color.DarkGray
            LblProductsButton.BackColor = Color.DimGray
            LblCustomersButton.BackColor = Color.DimGray
            LblFreetextButton.BackColor = Color.DimGray
            LblCategoriesButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            LblProductsButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblCustomersButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblFreetextButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblCategoriesButton.Text = "  " & tr("CATEGORIE")
            LblProductsButton.Text = "    " & tr("PRODOTTI") & "   F5"
            LblCustomersButton.Text = "    " & tr("CLIENTI") & "   F6"
            LblFreetextButton.Text = "  " & tr("TESTI LIBERI") & "   F8"
            LblCategoriesButton.Cursor = System.Windows.Forms.Cursors.Default
            LblProductsButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblCustomersButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblFreetextButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblCategoriesButton.Image = ImageListButtons.Images(3)
            LblProductsButton.Image = ImageListButtons.Images(0)
            LblCustomersButton.Image = ImageListButtons.Images(0)
            LblFreetextButton.Image = ImageListButtons.Images(0)
            GrbCategories.Visible = True
            GrbProducts.Visible = False
            GrbCustomers.Visible = False
            GrbFreetext.Visible = False
            Me.ActiveControl = LblCategoriesButton
            CurrentTable = 2

        ElseIf table = 3 Then

            LblFreetextButton.BackColor = Color.DarkGray
            LblProductsButton.BackColor = Color.DimGray
            LblCustomersButton.BackColor = Color.DimGray
            LblCategoriesButton.BackColor = Color.DimGray
            LblFreetextButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            LblProductsButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblCustomersButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblCategoriesButton.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            LblFreetextButton.Text = "   " & tr("TESTI LIBERI")
            LblProductsButton.Text = "    " & tr("PRODOTTI") & "   F5"
            LblCustomersButton.Text = "    " & tr("CLIENTI") & "   F6"
            LblCategoriesButton.Text = "    " & tr("CATEGORIE") & "   F7"
            LblFreetextButton.Cursor = System.Windows.Forms.Cursors.Default
            LblProductsButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblCustomersButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblCategoriesButton.Cursor = System.Windows.Forms.Cursors.Hand
            LblFreetextButton.Image = ImageListButtons.Images(4)
            LblProductsButton.Image = ImageListButtons.Images(0)
            LblCustomersButton.Image = ImageListButtons.Images(0)
            LblCategoriesButton.Image = ImageListButtons.Images(0)
            GrbFreetext.Visible = True
            GrbCategories.Visible = False
            GrbProducts.Visible = False
            GrbCustomers.Visible = False
            Me.ActiveControl = LblFreetextButton
            CurrentTable = 3

        End If

        ' mod 4.5.1
        DownPressed = False
        ' Clearing both held-key flags makes the next ScrollManagement tick reset
        ' CountUpDownPressed, so scroll acceleration from the old table does not carry over to the
        ' new one.
        UpPressed = False

    End Sub


    ''' <summary>
    ''' Runs on every timer tick. While UpPressed or DownPressed is set it counts ticks and steps
    ''' the current table's binding source faster the longer the key stays down. It then shows the
    ''' 1-based record position in that table's ID box.
    ''' </summary>
    Private Sub ScrollManagement()

        ' Assigning Nothing to a Boolean gives False, so no record is skipped unless a threshold
        ' below sets the flag.
        Dim skipRecord As Boolean = Nothing
        Dim bind As BindingSource
        Dim txbElement As TextBox
        ' mod 5.0.0

        Select Case CurrentTable
            Case 0
                txbElement = TxbIdProduct
                bind = ProductsBindingSource
            Case 1
                txbElement = TxbIdCustomer
                bind = CustomersBindingSource
            Case 2
                txbElement = TxbIdCategory
                bind = CategoriesBindingSource
            ' Case Else covers 3 and any other value, so an unexpected CurrentTable falls back to
            ' the free-text table.
            Case Else
                txbElement = TxbIdFreetext
                bind = FreetextBindingSource
        End Select

        If Not UpPressed And Not DownPressed Then
            CountUpDownPressed = 0
        Else
            ' Worked schedule of extra moves: ticks 1 to 20 add none; 21 to 100 add one on every
            ' 8th tick (24, 32, ...); 101 to 200 on every 5th; 201 to 300 on every 2nd; from 301
            ' on, one per tick. The counter goes back to 0 as soon as both flags are clear.
            CountUpDownPressed += 1
            If CountUpDownPressed > 300 Then
                skipRecord = True
            ElseIf CountUpDownPressed > 200 Then
                If CountUpDownPressed Mod 2 = 0 Then skipRecord = True
            ElseIf CountUpDownPressed > 100 Then
                If CountUpDownPressed Mod 5 = 0 Then skipRecord = True
            ElseIf CountUpDownPressed > 20 Then
                If CountUpDownPressed Mod 8 = 0 Then skipRecord = True
            End If
            If skipRecord Then
                ' If both flags are set, up wins and the move goes backward. The binding source
                ' ignores moves past the first or last record.
                If UpPressed Then
                    bind.MovePrevious()
                Else
                    bind.MoveNext()
                End If
            End If
        End If

        ' Position is 0-based, so record 5 shows as "6". An empty binding source reports -1, which
        ' shows as "0". The box is skipped while focused so text being typed into it is not
        ' overwritten.
        If Not Me.ActiveControl Is txbElement Then txbElement.Text = (bind.Position + 1).ToString

    End Sub

    Private Sub SaveManagement()

        ' A dirty current row in any of the four grids counts as unsaved, and so does an edit
        ' already written to the tables. Mono's grid never reports a dirty row, so there a cell
        ' being typed into counts through its editing control. This routine never sets FileSaved
        ' back to True, so the buttons stay enabled until other code resets it.
        If DataGridProducts.IsCurrentRowDirty() Or DataGridCustomers.IsCurrentRowDirty() Or DataGridCategories.IsCurrentRowDirty() Or DataGridFreetext.IsCurrentRowDirty Or DataSetMain.HasChanges Then FileSaved = False
        ' OfType drops grids whose EditingControl is Nothing, so only grids with a cell open for
        ' editing are checked.
        For Each editor In {DataGridProducts.EditingControl, DataGridCustomers.EditingControl, DataGridCategories.EditingControl, DataGridFreetext.EditingControl}.OfType(Of IDataGridViewEditingControl)()
            If editor.EditingControlValueChanged Then FileSaved = False
        Next

        ' Both toolbar buttons follow FileSaved together.
        If FileSaved = True Then
            SaveToolStrip.Enabled = False
            UndoToolStrip.Enabled = False
        Else
            SaveToolStrip.Enabled = True
            UndoToolStrip.Enabled = True
        End If

    End Sub

    ' mod 4.5.0
    Private Sub DescriptionsManagement()

        ' Runs on every timer tick. The label text and the read-only state of the products
        ' descriptions column follow DescriptionsEnabled. One of four check images follows both
        ' that flag and the hover flag: gray images with dark text normally, white images with
        ' white text while hovered.
        If DescriptionsEnabled Then
            ' mod 5.0.0
            LblDescriptionsEnabled.Text = tr("Disabilita Descrizioni Aggiuntive")
            DataGridProducts.Columns("ColumnProductDescriptions").ReadOnly = False
            If Not MouseOverDescriptionsEnable Then
                PnlDescriptionsEnabled.BackgroundImage = My.Resources.ItemCheck_Gray
                LblDescriptionsEnabled.ForeColor = Color.FromArgb(85, 85, 85)
            Else
                PnlDescriptionsEnabled.BackgroundImage = My.Resources.ItemCheck_White
                LblDescriptionsEnabled.ForeColor = Color.White
            End If
        Else
            ' mod 5.0.0
            LblDescriptionsEnabled.Text = tr("Abilita Descrizioni Aggiuntive")
            DataGridProducts.Columns("ColumnProductDescriptions").ReadOnly = True
            If Not MouseOverDescriptionsEnable Then
                PnlDescriptionsEnabled.BackgroundImage = My.Resources.ItemUncheck_Gray
                LblDescriptionsEnabled.ForeColor = Color.FromArgb(85, 85, 85)
            Else
                PnlDescriptionsEnabled.BackgroundImage = My.Resources.ItemUncheck_White
                LblDescriptionsEnabled.ForeColor = Color.White
            End If
        End If

    End Sub

    ' mod 5.0.0.
    Private Sub WriteDescriptions()

        ' Opens the description editor over the main form's work area: height from its left border
        ' panel, width from its bottom border panel, top-left corner at the menu strip's screen
        ' origin. It edits whatever the products grid's current cell is, so a current cell must
        ' exist.
        Dim formDesc As New FormDescrizioni
        formDesc.Height = FormMain.PnlBorderLeft.Height
        formDesc.Width = FormMain.PnlBorderBottom.Width
        Dim pointMenu As New Point(0, 0)
        Dim pointTopLeft As Point = FormMain.MenuStrip.PointToScreen(pointMenu)
        formDesc.Location = pointTopLeft
        ' The value from before the dialog is kept so FileSaved is cleared only when the text
        ' really changed.
        Dim value As Object = DataGridProducts.CurrentCell.Value

        ' The header reads "code  -  name". The separator is added only when both parts are
        ' non-empty; with an empty code it shows just the name.
        formDesc.LblProduct.Text = DataGridProducts.Item("ColumnProductCode", DataGridProducts.CurrentCell.RowIndex).Value.ToString
        If DataGridProducts.Item("ColumnProductName", DataGridProducts.CurrentCell.RowIndex).Value.ToString <> String.Empty Then
            If formDesc.LblProduct.Text <> String.Empty Then formDesc.LblProduct.Text += "  -  "
            formDesc.LblProduct.Text += DataGridProducts.Item("ColumnProductName", DataGridProducts.CurrentCell.RowIndex).Value.ToString
        End If
        ' new 5.0.1
        formDesc.TxbDescriptions.Clear()
        ' Stored text keeps line breaks as LF only. Any form feed is first turned into LF. Then
        ' each line is rejoined with a form feed after it if it is 60 or more characters long,
        ' otherwise with an LF. Example: "abc" LF plus a 70-character line LF "xy" becomes "abc"
        ' LF, the 70 characters, FF, "xy".
        Dim testo As String = DataGridProducts.CurrentCell.Value.ToString.Replace(vbFormFeed, vbLf)
        Dim array As String() = testo.Split(ControlChars.Lf)
        testo = String.Empty
        For i As Integer = 0 To array.Length - 1
            testo = testo & array(i)
            If array(i).Length >= 60 Then
                testo = testo & vbFormFeed
            Else
                testo = testo & vbLf
            End If
        Next
        ' Removes the separator added after the last line: an LF, or for a line of 60 or more
        ' characters a form feed.
        formDesc.TxbDescriptions.Text = testo.TrimEnd(ControlChars.Lf).TrimEnd(ControlChars.FormFeed)
        ' The caret starts at the end of the text.
        formDesc.TxbDescriptions.SelectionStart = formDesc.TxbDescriptions.TextLength
        formDesc.ShowDialog()
        ' The edited text is always written back, with form feeds turned into LF, so the cell
        ' holds only LF breaks whether or not the user changed anything.
        DataGridProducts.CurrentCell.Value = formDesc.TxbDescriptions.Text.Replace(vbFormFeed, vbLf)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its text has been read.
        formDesc.Dispose()
        ' Compares the text before and after the dialog, so an unchanged description leaves
        ' FileSaved as it is.
        If Not value.ToString = DataGridProducts.CurrentCell.Value.ToString Then FileSaved = False

    End Sub


    ' new 4.5.0
    Private Sub CutRecord(ByVal table As Integer)

        ' copy row
        CopyRecord(table)

        ' cut
        Try
            ' Cutting first copies through CopyRecord and then clears the same cells. Tables 0 to
            ' 2 pick their grid, and every other value falls back to the free-text grid.
            Dim dataGrid As System.Windows.Forms.DataGridView = DataGridFreetext

            Select Case table
                Case 0
                    dataGrid = DataGridProducts
                Case 1
                    dataGrid = DataGridCustomers
                Case 2
                    dataGrid = DataGridCategories
            End Select

            ' In edit mode only the text selected inside the cell editor is cut. The cast expects
            ' a text box editor, and any other editor type ends in the Catch.
            If dataGrid.IsCurrentCellInEditMode Then

                ' old version
                CType(dataGrid.EditingControl, DataGridViewTextBoxEditingControl).Cut()

            Else

                ' The count is taken once and reused by the clearing loop below.
                Dim cellsSelected As Integer = dataGrid.SelectedCells.Count
                If cellsSelected > 0 Then

                    Cursor = Cursors.WaitCursor
                    Dim resultClip As String = String.Empty

                    'update 5.1 2nd
                    For i As Integer = 1 To dataGrid.ColumnCount - 1
                        ' Column 0 is never copied, and in the products grid the two id columns by
                        ' these indexes are skipped too, giving the same column set as CopyRecord
                        ' and PasteRecord.
                        If dataGrid Is DataGridProducts And (i = ColumnProductCategoryId.Index Or i = ColumnProductCustomerId.Index) Then Continue For
                        If i > 1 Then resultClip += ControlChars.Tab
                        resultClip += dataGrid.Columns(i).HeaderText
                    Next

                    ' Rows are collected once each and sorted, so they go out top to bottom
                    ' whatever order the cells were selected in. Cells selected in rows 4 and 2
                    ' give the header, then row 2, then row 4.
                    Dim listIndex As New List(Of Integer)
                    For i As Integer = 0 To dataGrid.SelectedCells.Count - 1
                        Dim rowIndex As Integer = dataGrid.SelectedCells.Item(i).RowIndex
                        If Not listIndex.Contains(rowIndex) Then listIndex.Add(rowIndex)
                    Next
                    listIndex.Sort()

                    For h As Integer = 0 To listIndex.Count - 1
                        ' end row
                        resultClip += ControlChars.CrLf
                        For i As Integer = 1 To dataGrid.ColumnCount - 1
                            'new 4.9.041
                            If dataGrid Is DataGridProducts And (i = ColumnProductCategoryId.Index Or i = ColumnProductCustomerId.Index) Then Continue For
                            If i > 1 Then resultClip += ControlChars.Tab
                            ' A cell not selected in a row that has a selected cell is written as
                            ' "<null>", which PasteRecord then skips, so the column layout stays
                            ' fixed. Line breaks become tokens because CRLF already separates
                            ' rows. CRLF is replaced before LF so it becomes one token.
                            If dataGrid(i, listIndex(h)).Selected Then
                                resultClip += dataGrid(i, listIndex(h)).Value.ToString.Replace(ControlChars.CrLf, "<CRLF>").Replace(ControlChars.Lf, "<LF>").Replace(ChrW(12), "<FF>")
                            Else
                                resultClip += "<null>"
                            End If
                        Next
                    Next

                    ' Builds the same clipboard text as CopyRecord, so the clipboard holds the
                    ' same content either way.
                    Clipboard.SetText(resultClip)

                    ' reset value
                    For i As Integer = 0 To cellsSelected - 1
                        ' The loop skips the four id columns by name. It resets numeric product
                        ' fields to 0, the print format to "Std" and every other field to an empty
                        ' string.
                        If Not dataGrid.Columns(dataGrid.SelectedCells.Item(i).ColumnIndex).Name = "ColumnProductId" _
                        And Not dataGrid.Columns(dataGrid.SelectedCells.Item(i).ColumnIndex).Name = "ColumnCustomerId" _
                        And Not dataGrid.Columns(dataGrid.SelectedCells.Item(i).ColumnIndex).Name = "ColumnCategoryId" _
                        And Not dataGrid.Columns(dataGrid.SelectedCells.Item(i).ColumnIndex).Name = "ColumnFreetextId" Then
                            Dim columnName As String = dataGrid.Columns(dataGrid.SelectedCells.Item(i).ColumnIndex).Name
                            ' update 5.1 fix
                            Select Case columnName
                                Case "ColumnProductTare"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductPrice"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductExpiry"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductMode"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductUnitWeight"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductEan"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductPrintFormat"
                                    dataGrid.SelectedCells.Item(i).Value = "Std"
                                Case "ColumnProductCategoryId"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductCustomerId"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductCategoryIdName"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case "ColumnProductCustomerIdName"
                                    dataGrid.SelectedCells.Item(i).Value = 0
                                Case Else
                                    dataGrid.SelectedCells.Item(i).Value = String.Empty
                            End Select
                        End If
                    Next

                End If

                ' The cursor is restored even when nothing was selected, because this line sits
                ' outside the selection check.
                Cursor = Cursors.Default

            End If

            ' FileSaved is cleared on every path that gets here, including an edit-mode cut and an
            ' empty selection.
            FileSaved = False

        Catch ex As Exception
            ' Any failure shows its message. Cells cleared before the failure stay cleared.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ' new 4.5.0
    Private Sub CopyRecord(ByVal table As Integer)

        ' copy
        Try

            ' Writes a header line of column titles, then one line per row that has a selected
            ' cell. Fields are tab-separated, rows CRLF-separated, and unselected cells appear as
            ' "<null>". Tables 0 to 2 pick their grid, and anything else uses the free-text grid.
            Dim dataGrid As System.Windows.Forms.DataGridView = DataGridFreetext

            Select Case table
                Case 0
                    dataGrid = DataGridProducts
                Case 1
                    dataGrid = DataGridCustomers
                Case 2
                    dataGrid = DataGridCategories
            End Select

            ' In edit mode only the editor's selected text is copied, through the text box editor
            ' cast.
            If dataGrid.IsCurrentCellInEditMode Then

                ' old version
                CType(dataGrid.EditingControl, DataGridViewTextBoxEditingControl).Copy()

            Else

                ' new version
                If dataGrid.SelectedCells.Count > 0 Then

                    Cursor = Cursors.WaitCursor
                    Dim resultClip As String = String.Empty

                    'update 5.1 2nd
                    For i As Integer = 1 To dataGrid.ColumnCount - 1
                        If dataGrid Is DataGridProducts And (i = ColumnProductCategoryId.Index Or i = ColumnProductCustomerId.Index) Then Continue For
                        If i > 1 Then resultClip += ControlChars.Tab
                        resultClip += dataGrid.Columns(i).HeaderText
                    Next

                    Dim listIndex As New List(Of Integer)
                    For i As Integer = 0 To dataGrid.SelectedCells.Count - 1
                        Dim rowIndex As Integer = dataGrid.SelectedCells.Item(i).RowIndex
                        If Not listIndex.Contains(rowIndex) Then listIndex.Add(rowIndex)
                    Next
                    ' Sorting the distinct row indexes keeps clipboard rows in grid order, which
                    ' PasteRecord relies on when it lines them up with the target selection.
                    listIndex.Sort()

                    For h As Integer = 0 To listIndex.Count - 1
                        ' end row
                        resultClip += ControlChars.CrLf
                        For i As Integer = 1 To dataGrid.ColumnCount - 1
                            'new 4.9.041
                            If dataGrid Is DataGridProducts And (i = ColumnProductCategoryId.Index Or i = ColumnProductCustomerId.Index) Then Continue For
                            If i > 1 Then resultClip += ControlChars.Tab
                            If dataGrid(i, listIndex(h)).Selected Then
                                ' CRLF, LF and form feed in values become the tokens "<CRLF>",
                                ' "<LF>" and "<FF>", which PasteRecord turns back into the
                                ' characters.
                                resultClip += dataGrid(i, listIndex(h)).Value.ToString.Replace(ControlChars.CrLf, "<CRLF>").Replace(ControlChars.Lf, "<LF>").Replace(ChrW(12), "<FF>")
                            Else
                                resultClip += "<null>"
                            End If
                        Next
                    Next

                    ' The text always starts with the header line, so it is never empty.
                    Clipboard.SetText(resultClip)

                    Cursor = Cursors.Default

                End If

            End If

        Catch ex As Exception
            ' The cursor is reset before the message so a failure does not leave the wait cursor
            ' on.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ' new 4.5.0
    Private Sub PasteRecord(ByVal table As Integer)

        ' paste
        Try

            ' Pastes only text whose first line equals this grid's header line as CopyRecord
            ' builds it. Other clipboard text is ignored, though FileSaved is still cleared.
            ' Tables 0 to 2 pick their grid, and anything else uses the free-text grid.
            Dim dataGrid As System.Windows.Forms.DataGridView = DataGridFreetext
            Dim resultClip As String

            Select Case table
                Case 0
                    dataGrid = DataGridProducts
                Case 1
                    dataGrid = DataGridCustomers
                Case 2
                    dataGrid = DataGridCategories
            End Select

            ' In edit mode the editor's own text paste is used. The cast expects a text box
            ' editor; any other editor throws into the Catch.
            If dataGrid.IsCurrentCellInEditMode Then

                ' old version
                CType(dataGrid.EditingControl, DataGridViewTextBoxEditingControl).Paste()

            Else

                ' new version
                If dataGrid.SelectedCells.Count > 0 Then

                    Cursor = Cursors.WaitCursor

                    resultClip = Clipboard.GetText(TextDataFormat.UnicodeText)
                    ' Text without an LF has no data row after the header, so nothing is pasted.
                    If resultClip.Contains(ControlChars.Lf) Then

                        ' Splitting on CR leaves the header clean in element 0 and each data row
                        ' with a leading LF, which is removed when the row is split into fields.
                        Dim clipRows() As String = resultClip.Split(ControlChars.Cr)
                        Dim rowTest As String = String.Empty
                        For i As Integer = 1 To dataGrid.ColumnCount - 1
                            'new 4.9.041
                            If dataGrid Is DataGridProducts And (i = ColumnProductCategoryId.Index Or i = ColumnProductCustomerId.Index) Then Continue For
                            If i > 1 Then rowTest += ControlChars.Tab
                            rowTest += dataGrid.Columns(i).HeaderText
                        Next

                        ' This header check is the only test of the format; each data row is
                        ' assumed to carry one field per copied column.
                        If rowTest = clipRows(0) Then

                            Dim listIndex As New List(Of Integer)
                            For i As Integer = 0 To dataGrid.SelectedCells.Count - 1
                                Dim rowIndex As Integer = dataGrid.SelectedCells.Item(i).RowIndex
                                If Not listIndex.Contains(rowIndex) Then listIndex.Add(rowIndex)
                            Next
                            listIndex.Sort()

                            ' Only the smaller of the copied row count and the selected row count
                            ' is used. Three copied rows on two selected rows fill those two from
                            ' the first two lines; one copied row on three selected rows fills
                            ' only the topmost.
                            Dim minRows As Integer = clipRows.Length - 1
                            If Not listIndex.Count >= minRows Then
                                minRows = listIndex.Count
                            End If
                            For idxRow As Integer = 0 To minRows - 1
                                Dim arrClip As String() = clipRows(idxRow + 1).Replace(ControlChars.Lf, "").Split(ControlChars.Tab)
                                Dim idxCol As Integer = 0
                                ' Fields are matched by position, skipping the same columns as the
                                ' copy. A row with fewer fields than columns throws into the
                                ' Catch, and cells already written keep their new values.
                                For i As Integer = 1 To dataGrid.ColumnCount - 1
                                    'new 4.9.041
                                    If dataGrid Is DataGridProducts And (i = ColumnProductCategoryId.Index Or i = ColumnProductCustomerId.Index) Then Continue For
                                    ' A cell is written only when it is selected in the target and
                                    ' its field is not "<null>", so the target selection decides
                                    ' which columns change.
                                    If dataGrid(i, listIndex(idxRow)).Selected And Not arrClip(idxCol) = "<null>" Then
                                        dataGrid(i, listIndex(idxRow)).Value = arrClip(idxCol).Replace("<LF>", ControlChars.Lf).Replace("<CRLF>", ControlChars.CrLf).Replace("<FF>", ChrW(12))
                                        ' new 4.9.0.0
                                        If dataGrid Is DataGridProducts And (i = ColumnProductCategoryIdName.Index Or i = ColumnProductCustomerIdName.Index) Then
                                            dataGrid(i - 1, listIndex(idxRow)).Value = arrClip(idxCol)
                                        End If
                                    End If
                                    ' The field index moves on for every column that is not
                                    ' skipped, written or not, so fields stay aligned with the
                                    ' copied layout.
                                    idxCol += 1
                                Next
                            Next

                        End If

                    End If

                    Cursor = Cursors.Default

                End If

            End If

            ' FileSaved is cleared even when the header did not match and nothing was written.
            FileSaved = False

        Catch ex As Exception
            ' An error from a short row or a cast stops the paste; rows already written keep their
            ' new values.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

#Region "Private Event"

    ''' <summary>
    ''' Each tick handles scrolling first, then the Save and Undo state, then the descriptions
    ''' toggle. Changes made by other handlers appear on screen only through these calls.
    ''' </summary>
    Private Sub TimerApplication_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerApplication.Tick

        ScrollManagement()
        SaveManagement()
        DescriptionsManagement()

    End Sub

    ' update 4.3.0
    Private Sub LblProductsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblProductsButton.Click
        ' Clicking the tab already selected rebuilds the same state and still clears the held-key
        ' flags.
        SelectTable(0)
    End Sub

    ' update 4.3.0
    Private Sub LblCustomersButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblCustomersButton.Click
        SelectTable(1)
    End Sub

    ' update 4.3.0
    Private Sub LblCategoriesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblCategoriesButton.Click
        SelectTable(2)
    End Sub

    ' update 4.3.0
    Private Sub LblFreetextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblFreetextButton.Click
        SelectTable(3)
    End Sub

    ' mod 4.5.0
    Private Sub LblDescriptionsEnabled_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblDescriptionsEnabled.Click, PnlDescriptionsEnabled.Click

        ' Flips the flag and stores the new value in My.Settings. The label, image and column
        ' read-only state change on the next tick through DescriptionsManagement.
        If DescriptionsEnabled Then
            DescriptionsEnabled = False
            My.Settings.DescriptionsEnabled = False
        Else
            DescriptionsEnabled = True
            My.Settings.DescriptionsEnabled = True
        End If

    End Sub

    ''' <summary>
    ''' Label and panel share these handlers, so hovering either one switches the toggle to its
    ''' white images on the next tick.
    ''' </summary>
    Private Sub LblDescriptionsEnabled_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles LblDescriptionsEnabled.MouseEnter, PnlDescriptionsEnabled.MouseEnter
        MouseOverDescriptionsEnable = True
    End Sub

    Private Sub LblDescriptionsEnabled_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles LblDescriptionsEnabled.MouseLeave, PnlDescriptionsEnabled.MouseLeave
        MouseOverDescriptionsEnable = False
    End Sub

    ' new 4.6.0
    Private Sub BtnDown_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDownProduct.MouseEnter, BtnDownCustomer.MouseEnter, BtnDownCategory.MouseEnter, BtnDownFreetext.MouseEnter
        ' Only the four down-arrow panels are wired to this handler, so sender is always a Panel
        ' and the cast holds. The up-arrow handlers below work the same way with the other image
        ' set.
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowDX_enter
    End Sub

    Private Sub BtnUp_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUpProduct.MouseEnter, BtnUpCustomer.MouseEnter, BtnUpCategory.MouseEnter, BtnUpFreetext.MouseEnter
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowSX_enter
    End Sub

    Private Sub BtnDown_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDownProduct.MouseLeave, BtnDownCustomer.MouseLeave, BtnDownCategory.MouseLeave, BtnDownFreetext.MouseLeave
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowDX_normal
    End Sub

    Private Sub BtnUp_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUpProduct.MouseLeave, BtnUpCustomer.MouseLeave, BtnUpCategory.MouseLeave, BtnUpFreetext.MouseLeave
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowSX_normal
    End Sub

#End Region

End Class
