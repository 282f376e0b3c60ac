' Handles the interactive side of a four-table archive form (products 0, customers 1, categories
' 2, free text 3). Each table has its own BindingSource, DataGridView, record-number box and arrow
' panels. The shared field currentTable picks the grid that menu, clipboard and transfer commands
' act on. The field fileSaved decides whether a search may start. Grid handlers trim text, flag
' duplicate keys and map combo-cell IDs to names. Transfers call RequestSave first, then set the
' rows to send as the grid selection, and only then call WriteRecords, which takes its rows from
' that selection. Product positions are paired with a page number as page*1000 plus the 1-based
' position.
Partial Public Class FormArchivio
    Inherits System.Windows.Forms.Form

#Region "Panels BackgroundImage click"

    ''' <summary>
    ''' Each down-arrow panel shows its pressed image, moves its own table forward one record and
    ''' sets downPressed. Only BtnDown_MouseUp in this file clears that flag again.
    ''' </summary>
    Private Sub BtnDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownProduct.MouseDown, BtnDownCustomer.MouseDown, BtnDownCategory.MouseDown, BtnDownFreetext.MouseDown
        Dim currentPanel As Panel = CType(sender, Panel)
        currentPanel.BackgroundImage = My.Resources.WhiteArrowDX_down
        ' Select Case True takes the first Case whose expression is True, so the table is chosen
        ' by which panel object raised the event.
        Select Case True
            Case currentPanel Is BtnDownProduct
                ProductsBindingSource.MoveNext()
            Case currentPanel Is BtnDownCustomer
                CustomersBindingSource.MoveNext()
            Case currentPanel Is BtnDownCategory
                CategoriesBindingSource.MoveNext()
            Case currentPanel Is BtnDownFreetext
                FreetextBindingSource.MoveNext()
        End Select
        downPressed = True
        ' Focus moves from the record-number box to the panel, so later changes to that box's text
        ' are not treated as typed input: TxbId_TextChanged reacts only while its box is the
        ' active control.
        Me.ActiveControl = currentPanel
    End Sub

    ''' <summary>
    ''' Mirrors BtnDown_MouseDown: it shows the pressed left-arrow image, steps the matching table
    ''' back one record and sets upPressed.
    ''' </summary>
    Private Sub BtnUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpProduct.MouseDown, BtnUpCustomer.MouseDown, BtnUpCategory.MouseDown, BtnUpFreetext.MouseDown
        Dim currentPanel As Panel = CType(sender, Panel)
        currentPanel.BackgroundImage = My.Resources.WhiteArrowSX_down
        Select Case True
            Case currentPanel Is BtnUpProduct
                ProductsBindingSource.MovePrevious()
            Case currentPanel Is BtnUpCustomer
                CustomersBindingSource.MovePrevious()
            Case currentPanel Is BtnUpCategory
                CategoriesBindingSource.MovePrevious()
            Case currentPanel Is BtnUpFreetext
                FreetextBindingSource.MovePrevious()
        End Select
        upPressed = True
        Me.ActiveControl = currentPanel
    End Sub

    ''' <summary>
    ''' On release the panel gets its "enter" image rather than the normal one, because the pointer
    ''' is still over it. It also clears downPressed.
    ''' </summary>
    Private Sub BtnDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownProduct.MouseUp, BtnDownCustomer.MouseUp, BtnDownCategory.MouseUp, BtnDownFreetext.MouseUp
        Dim currentPanel As Panel = CType(sender, Panel)
        currentPanel.BackgroundImage = My.Resources.WhiteArrowDX_enter
        downPressed = False
    End Sub

    Private Sub BtnUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpProduct.MouseUp, BtnUpCustomer.MouseUp, BtnUpCategory.MouseUp, BtnUpFreetext.MouseUp
        Dim currentPanel As Panel = CType(sender, Panel)
        currentPanel.BackgroundImage = My.Resources.WhiteArrowSX_enter
        upPressed = False
    End Sub

    ''' <summary>
    ''' Only the product, customer and category search panels are listed here, so only those three
    ''' get the hover image.
    ''' </summary>
    Private Sub BtnSearchProduct_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearchProduct.MouseEnter, BtnSearchCustomer.MouseEnter, BtnSearchCategory.MouseEnter
        Dim currentPanel As Panel = CType(sender, Panel)
        currentPanel.BackgroundImage = My.Resources.WhiteSearchButton_enter
    End Sub

    Private Sub BtnSearchProduct_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearchProduct.MouseLeave, BtnSearchCustomer.MouseLeave, BtnSearchCategory.MouseLeave
        Dim currentPanel As Panel = CType(sender, Panel)
        currentPanel.BackgroundImage = My.Resources.WhiteSearchButton_normal
    End Sub

#End Region

    ''' <summary>
    ''' F5 to F8 switch to tables 0 to 3. A key for the table already shown falls through to Case
    ''' Else and gets normal processing; for example, F6 with currentTable = 1 goes to the base
    ''' class. When a switch happens the function ends without a Return, so it returns False and the
    ''' key is reported as not handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyPressed As System.Windows.Forms.Keys) As Boolean
        Select Case True
            Case keyPressed = Keys.F5 AndAlso currentTable <> 0
                SelectTable(0)
            Case keyPressed = Keys.F6 AndAlso currentTable <> 1
                SelectTable(1)
            Case keyPressed = Keys.F7 AndAlso currentTable <> 2
                SelectTable(2)
            Case keyPressed = Keys.F8 AndAlso currentTable <> 3
                SelectTable(3)
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyPressed)
        End Select
    End Function

#Region "Write data in DataGridCell"

    ''' <summary>
    ''' The grid reuses one editing TextBox from cell to cell. Removing the handler before adding it
    ''' keeps at most one KeyPress subscription, so the filter runs once per key.
    ''' </summary>
    Private Sub DataGrid_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridProducts.EditingControlShowing, DataGridCustomers.EditingControlShowing, DataGridCategories.EditingControlShowing
        ' Any failure here is swallowed, and the edit goes on without the key filter or the combo
        ' preselection.
        Try
            'Add an event handler to the DataGridView TextBoxCell.
            Dim cell As TextBox = TryCast(e.Control, TextBox)
            If cell IsNot Nothing Then
                RemoveHandler cell.KeyPress, AddressOf DataGridCell_KeyPress
                AddHandler cell.KeyPress, AddressOf DataGridCell_KeyPress
            End If
            ' Mono's combo cells open on the first item of their list: they open on the cell's
            ' own, as on .NET.
            Dim combo As ComboBox = TryCast(e.Control, ComboBox)
            ' The cell's Value holds the ID. SelectedValue is matched against the combo's
            ' ValueMember, so the list opens on the item with that ID.
            If combo IsNot Nothing AndAlso combo.DataSource IsNot Nothing Then combo.SelectedValue = CType(sender, DataGridView).CurrentCell.Value
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Rejects every character with code 127 or above except the euro and degree signs; setting
    ''' Handled keeps the TextBox from inserting it, and the form beeps. For example, 'A' (65) and
    ''' Backspace (8) pass, while 'é' (233) is refused.
    ''' </summary>
    Private Sub DataGridCell_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If AscW(e.KeyChar) >= 127 And e.KeyChar <> "€" And e.KeyChar <> "°" Then
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' The list is read through the form's BindingContext for the column's DataSource, and each
    ''' item is cast to DataRowView, so the source must expose data rows. The scan is linear and
    ''' stops at the first row whose ValueMember equals the cell value.
    ''' </summary>
    Private Sub DataGridProducts_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridProducts.CellFormatting
        ' Mono's combo cells show the ID they hold: the item of their list with that ID gives its
        ' name, as .NET shows it.
        Dim column As DataGridViewComboBoxColumn = TryCast(DataGridProducts.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
        If column Is Nothing OrElse column.DataSource Is Nothing Then Exit Sub
        For Each item As DataRowView In CType(BindingContext(column.DataSource), CurrencyManager).List
            ' Equals on boxed values also compares types, so an Integer 3 does not match a Long 3.
            ' With no match the cell keeps showing the raw ID.
            If item(column.ValueMember).Equals(e.Value) Then
                e.Value = item(column.DisplayMember)
                e.FormattingApplied = True
                Exit For
            End If
        Next
    End Sub

#End Region

#Region "Data error handling"

    ''' <summary>
    ''' Errors from the products binding source are only shown to the user. The customer, category
    ''' and free-text sources below do the same.
    ''' </summary>
    Private Sub ProductsBindingSource_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingManagerDataErrorEventArgs) Handles ProductsBindingSource.DataError
        MsgBox(e.Exception.Message)
    End Sub
    Private Sub DataGridProducts_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridProducts.DataError
        Try
            ' Errors raised while scrolling, deleting a row or measuring the preferred size are
            ' ignored without a message.
            If e.Context <> DataGridViewDataErrorContexts.Scroll And e.Context <> DataGridViewDataErrorContexts.RowDeletion And e.Context <> DataGridViewDataErrorContexts.PreferredSize Then
                ' Mono's combo cells commit the name shown, which their ID column refuses: the ID
                ' of the item chosen is stored and the edit ends, as the commit does on .NET.
                Dim combo As ComboBox = TryCast(DataGridProducts.EditingControl, ComboBox)
                ' After the combo's ID is written and the edit is cancelled, Exit Sub keeps the
                ' zeroing step below from overwriting the chosen ID.
                If e.Context = DataGridViewDataErrorContexts.Commit And combo IsNot Nothing Then
                    DataGridProducts.Item(e.ColumnIndex, e.RowIndex).Value = combo.SelectedValue
                    DataGridProducts.CancelEdit()
                    Exit Sub
                End If
                ' If a commit fails on one of these numeric or ID columns, the cell is set to 0;
                ' for example, typing "abc" into the price leaves 0. Other columns and contexts
                ' get no action here. A column name missing from the grid throws and ends in the
                ' Catch.
                If e.Context = DataGridViewDataErrorContexts.Commit And (e.ColumnIndex = DataGridProducts.Columns("ColumnProductTare").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductPrice").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductExpiry").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductUnitWeight").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductEan").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductCategoryId").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductCustomerId").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductCategoryIdName").Index Or e.ColumnIndex = DataGridProducts.Columns("ColumnProductCustomerIdName").Index) Then
                    DataGridProducts.Item(e.ColumnIndex, e.RowIndex).Value = 0
                End If
            End If
        Catch ex As Exception
            ' The message shown is the one from the original data error, not the exception raised
            ' inside this handler.
            MsgBox(e.Exception.Message)
        End Try
    End Sub

    Private Sub CustomersBindingSource_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingManagerDataErrorEventArgs) Handles CustomersBindingSource.DataError
        MsgBox(e.Exception.Message)
    End Sub
    ''' <summary>
    ''' In the customer, category and free-text grids, any data error cancels the edit, which puts
    ''' back the cell's previous value. The two handlers below work the same way.
    ''' </summary>
    Private Sub DataGridCustomers_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridCustomers.DataError
        Try
            DataGridCustomers.CancelEdit()
        Catch ex As Exception
            MsgBox(e.Exception.Message)
        End Try
    End Sub

    Private Sub CategoriesBindingSource_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingManagerDataErrorEventArgs) Handles CategoriesBindingSource.DataError
        MsgBox(e.Exception.Message)
    End Sub
    Private Sub DataGridCategories_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridCategories.DataError
        Try
            DataGridCategories.CancelEdit()
        Catch ex As Exception
            MsgBox(e.Exception.Message)
        End Try
    End Sub

    Private Sub FreetextBindingSource_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingManagerDataErrorEventArgs) Handles FreetextBindingSource.DataError
        MsgBox(e.Exception.Message)
    End Sub
    Private Sub DataGridFreetext_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridFreetext.DataError
        Try
            DataGridFreetext.CancelEdit()
        Catch ex As Exception
            MsgBox(e.Exception.Message)
        End Try
    End Sub

#End Region

#Region "Change Selected Record From TextBoxId"

    ''' <summary>
    ''' Typing a 1-based record number moves the matching binding source. Text set by code while the
    ''' box is not focused is ignored by the ActiveControl check.
    ''' </summary>
    Private Sub TxbId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbIdProduct.TextChanged, TxbIdCustomer.TextChanged, TxbIdCategory.TextChanged, TxbIdFreetext.TextChanged
        If sender Is ActiveControl Then
            Dim tbx As TextBox = CType(sender, TextBox)
            Dim bns As BindingSource

            Select Case True
                Case tbx Is TxbIdProduct
                    bns = ProductsBindingSource
                Case tbx Is TxbIdCustomer
                    bns = CustomersBindingSource
                Case tbx Is TxbIdCategory
                    bns = CategoriesBindingSource
                ' Any other box, which here can only be the free-text one, drives
                ' FreetextBindingSource.
                Case Else
                    bns = FreetextBindingSource
            End Select

            ' An empty box, for example after the user deletes every digit, goes to the first
            ' record.
            If tbx.Text = String.Empty Then
                bns.MoveFirst()
            ElseIf IsNumeric(tbx.Text) = True Then
                ' IsNumeric also accepts decimals: "2.7" passes, CInt rounds it to 3, and the
                ' position becomes 2. The result is then clamped to the range 0 to Count.
                Dim newPosition As Integer = CInt(tbx.Text) - 1
                If newPosition < 0 Then
                    newPosition = 0
                ElseIf newPosition > bns.Count Then
                    newPosition = bns.Count
                End If
                bns.Position = newPosition
            Else
                ' For non-numeric input the box is reset to the current 1-based position and fully
                ' selected, so the next keystroke replaces it. Setting Text raises this handler
                ' again, now with a number, and that call leaves the position where it was.
                Beep()
                tbx.Text = (bns.Position + 1).ToString
                tbx.SelectAll()
            End If
        End If
    End Sub

#End Region

#Region "Select All Row On Selected Cell Click"

    ''' <summary>
    ''' Reaching a cell in the first column, for example by clicking it, selects its whole row; a
    ''' current cell in any other column leaves the selection alone. Errors are swallowed.
    ''' </summary>
    Private Sub DataGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridProducts.CurrentCellChanged, DataGridCustomers.CurrentCellChanged, DataGridCategories.CurrentCellChanged, DataGridFreetext.CurrentCellChanged
        Try
            Dim grid As DataGridView = CType(sender, DataGridView)
            If grid.CurrentCell IsNot Nothing AndAlso grid.CurrentCell.RowIndex >= 0 AndAlso grid.CurrentCell.ColumnIndex = grid.Columns(0).Index Then
                grid.CurrentRow.Selected = True
            End If
        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The descriptions column is never edited in place: its edit is cancelled and
    ''' WriteDescriptions is called instead.
    ''' </summary>
    Private Sub DataGridProducts_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridProducts.CellBeginEdit
        If e.ColumnIndex = DataGridProducts.Columns("ColumnProductDescriptions").Index Then
            e.Cancel = True
            WriteDescriptions()
        End If

        ' Before any product cell edit starts, the form's focused control is validated and pending
        ' changes are pushed from ProductsBindingSource into its table.
        Validate()
        ProductsBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' After an edit in the product, customer or category grid, leading and trailing spaces are
    ''' removed ("  ABC " becomes "ABC"); tabs and other whitespace stay. A Nothing value throws in
    ''' ToString, and the Catch leaves the cell as it was.
    ''' </summary>
    Private Sub DataGridProducts_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridProducts.CellEndEdit, DataGridCustomers.CellEndEdit, DataGridCategories.CellEndEdit
        Try
            Dim grid As DataGridView = CType(sender, DataGridView)
            If grid.Columns(e.ColumnIndex).Name <> "ColumnProductDescriptions" Then
                Dim str As String = grid.Item(e.ColumnIndex, e.RowIndex).Value.ToString.TrimStart(" "c).TrimEnd(" "c)
                grid.Item(e.ColumnIndex, e.RowIndex).Value = str
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Looks for duplicates in the key columns: product code and name, customer code and name,
    ''' category name and free-text head. Only a non-empty value that differs from the cell's
    ''' current text, after trimming spaces, is checked.
    ''' </summary>
    Private Sub DataGridProducts_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridProducts.CellValidating, DataGridCustomers.CellValidating, DataGridCategories.CellValidating, DataGridFreetext.CellValidating
        Try
            Dim grid As DataGridView = CType(sender, DataGridView)
            Dim str As String = grid.Item(e.ColumnIndex, e.RowIndex).FormattedValue.ToString.TrimStart(" "c).TrimEnd(" "c)
            Dim formattedValue As String = e.FormattedValue.ToString.TrimStart(" "c).TrimEnd(" "c)
            If formattedValue <> String.Empty Then
                If formattedValue <> str Then
                    If ((sender Is DataGridProducts AndAlso (e.ColumnIndex = ColumnProductCode.Index Or e.ColumnIndex = ColumnProductName.Index)) Or (sender Is DataGridCustomers AndAlso (e.ColumnIndex = ColumnCustomerCode.Index Or e.ColumnIndex = ColumnCustomerName.Index)) Or (sender Is DataGridCategories AndAlso e.ColumnIndex = ColumnCategoryName.Index) Or (sender Is DataGridFreetext AndAlso e.ColumnIndex = ColumnFreetextHead.Index)) Then
                        ' A separate BindingSource over DataSetMain and the grid's DataMember is
                        ' filtered, so the grid's own filter and position stay untouched. The edit
                        ' is not committed yet, so the row being edited still holds its old value
                        ' and never matches itself.
                        Dim bindingSourceTest As New BindingSource(DataSetMain, CType(grid.DataSource, BindingSource).DataMember)
                        Dim filterValue As String = LikeLiteral(formattedValue)
                        ' The typed value goes through LikeLiteral before being placed in the LIKE
                        ' filter. The match follows the DataTable's CaseSensitive setting.
                        bindingSourceTest.Filter = grid.Columns(e.ColumnIndex).DataPropertyName & " LIKE '" & filterValue & "'"
                        ' The temporary source is disposed on both branches once its Count has
                        ' been read.
                        If bindingSourceTest.Count > 0 Then
                            bindingSourceTest.Dispose()
                            If MsgBox(grid.Columns(e.ColumnIndex).HeaderText & "  '" & formattedValue & "'  " & tr("già presente in archivio") & " !  " & tr("Continuare con le modifiche?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                e.Cancel = True
                                ' Answering No cancels validation and discards the typed text,
                                ' then reopens the editor with its content selected so the user
                                ' can type a different value.
                                grid.CancelEdit()
                                grid.BeginEdit(True)
                            End If
                        Else
                            bindingSourceTest.Dispose()
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

#Region "ToolBar button click"

    Private Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoToolStrip.Click
        ' RestoreArchive runs only after the user confirms. Answering No leaves the unsaved
        ' changes as they are.
        If MsgBox(tr("Le modifiche annullate non potranno essere ripristinate. Annullare tutte le modifiche non salvate?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            RestoreArchive()
        End If
    End Sub

    Private Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStrip.Click
        SaveArchive()
    End Sub

#End Region

#Region "Search Button Click"

    ''' <summary>
    ''' The search form is opened only when fileSaved is True. If the user declines to save, or
    ''' SaveArchive does not set fileSaved, only the "save first" message appears.
    ''' </summary>
    Private Sub BtnSearchProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearchProduct.Click, BtnSearchCustomer.Click, BtnSearchCategory.Click
        If fileSaved = False Then
            If MsgBox(tr("La funzione di ricerca potrebbe non rilevare le modifiche non salvate. Salvare le modifiche?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveArchive()
            End If
        End If

        If fileSaved = True Then
            Dim searchForm As New FormRicerca

            searchForm.decimals = decimals

            Select Case True
                Case CType(sender, Panel) Is BtnSearchProduct
                    searchForm.table = 0
                    ' Product ids include the page; for example, page 2 with the fourth row
                    ' selected (position 3) gives 2*1000 + 4 = 2004. Customers and categories use
                    ' the plain 1-based position.
                    searchForm.id = FormMain.CurrentPageProduct * 1000 + (ProductsBindingSource.Position + 1)
                Case CType(sender, Panel) Is BtnSearchCustomer
                    searchForm.table = 1
                    searchForm.id = CustomersBindingSource.Position + 1
                Case Else
                    searchForm.table = 2
                    searchForm.id = CategoriesBindingSource.Position + 1
            End Select

            searchForm.Size = TlpMain.Size
            Dim ArchiviDesktopLocation As New Drawing.Point(0, 0)
            ' The top-left of TlpMain in screen coordinates is used, so the dialog is placed over
            ' that layout panel at the same size.
            Dim ArchiviScreenLocation As Drawing.Point = TlpMain.PointToScreen(ArchiviDesktopLocation)
            searchForm.Location = ArchiviScreenLocation

            searchForm.ShowDialog()

            ' Only a positive id coming back from the dialog moves the grid; zero or a negative id
            ' leaves everything as it was.
            Select Case searchForm.id
                Case Is > 0
                    If searchForm.table = 0 Then
                        Dim remid, s As Integer
                        remid = searchForm.id
                        s = 0
                        ' Decodes the product id by taking off thousands: 2004 gives s = 2 and
                        ' remid = 4, so page 2 is loaded and position 3 is selected.
                        While remid >= 1000
                            remid -= 1000
                            s += 1
                        End While
                        FormMain.SetProductPage(s)
                        ProductsBindingSource.Position = remid - 1
                        DataGridProducts.CurrentRow.Selected = True
                    ElseIf searchForm.table = 1 Then
                        CustomersBindingSource.Position = searchForm.id - 1
                        DataGridCustomers.CurrentRow.Selected = True
                    ElseIf searchForm.table = 2 Then
                        CategoriesBindingSource.Position = searchForm.id - 1
                        DataGridCategories.CurrentRow.Selected = True
                    End If

            End Select
        Else
            MsgBox(tr("Salvare prima di effettuare la ricerca."), MsgBoxStyle.Information)
        End If
    End Sub

#End Region

#Region "Edit Menu Click"

    ''' <summary>
    ''' Toolbar and context-menu items share these handlers. The table they act on is currentTable,
    ''' not the grid that was clicked.
    ''' </summary>
    Private Sub Cut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutContextMenu.Click, CutToolStrip.Click
        CutRecord(currentTable)
    End Sub

    Private Sub Copy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyContextMenu.Click, CopyToolStrip.Click
        CopyRecord(currentTable)
    End Sub

    Private Sub Paste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteContextMenu.Click, PasteToolStrip.Click
        PasteRecord(currentTable)
    End Sub

    ' Selects every row of the grid, as SelectAll does on .NET with RowHeaderSelect; Mono's SelectAll
    ' selects the cells only, and the transfers, which send the selected rows, then sent just one.
    Private Shared Sub SelectAllRows(ByVal grid As DataGridView)
        ' Setting Selected on each row marks whole rows, which the transfer commands read through
        ' SelectedRows.
        For Each row As DataGridViewRow In grid.Rows
            row.Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Case Else covers table 3 and any other value, selecting the free-text grid.
    ''' </summary>
    Private Sub SelectAllMenuStrip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllContextMenu.Click
        Select Case currentTable
            Case 0
                SelectAllRows(DataGridProducts)
            Case 1
                SelectAllRows(DataGridCustomers)
            Case 2
                SelectAllRows(DataGridCategories)
            Case Else
                SelectAllRows(DataGridFreetext)
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Every time either drop-down opens, all whole-table items are enabled. The single-record
    ''' items depend on the current table's grid having a current row. With one selected row, or
    ''' none, the labels are singular; with three selected products the label is "Trasmetti Prodotti
    ''' Selezionati". Labels go through tr.
    ''' </summary>
    Private Sub ToolsMenuStrip_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadToolStrip.DropDownOpening, WriteToolStrip.DropDownOpening

        ReadProductsToolStrip.Enabled = True
        ReadCustomersToolStrip.Enabled = True
        ReadCategoriesToolStrip.Enabled = True
        ReadFreetextToolStrip.Enabled = True
        ReadAllToolStrip.Enabled = True
        WriteProductsToolStrip.Enabled = True
        WriteCustomersToolStrip.Enabled = True
        WriteCategoriesToolStrip.Enabled = True
        WriteFreetextToolStrip.Enabled = True
        WriteAllToolStrip.Enabled = True

        Select Case currentTable
            Case 0
                If DataGridProducts.CurrentRow IsNot Nothing AndAlso DataGridProducts.CurrentRow.Index >= 0 Then
                    WriteRecordToolStrip.Enabled = True
                    ReadRecordToolStrip.Enabled = True
                    If DataGridProducts.SelectedRows.Count <= 1 Then
                        WriteRecordToolStrip.Text = tr("Trasmetti Prodotto")
                        ReadRecordToolStrip.Text = tr("Importa Prodotto")
                    Else
                        WriteRecordToolStrip.Text = tr("Trasmetti Prodotti Selezionati")
                        ReadRecordToolStrip.Text = tr("Importa Prodotti Selezionati")
                    End If
                Else
                    WriteRecordToolStrip.Text = tr("Trasmetti")
                    ReadRecordToolStrip.Text = tr("Importa")
                    WriteRecordToolStrip.Enabled = False
                    ReadRecordToolStrip.Enabled = False
                End If
            Case 1
                If DataGridCustomers.CurrentRow IsNot Nothing AndAlso DataGridCustomers.CurrentRow.Index >= 0 Then
                    WriteRecordToolStrip.Enabled = True
                    ReadRecordToolStrip.Enabled = True
                    If DataGridCustomers.SelectedRows.Count <= 1 Then
                        WriteRecordToolStrip.Text = tr("Trasmetti Cliente")
                        ReadRecordToolStrip.Text = tr("Importa Cliente")
                    Else
                        WriteRecordToolStrip.Text = tr("Trasmetti Clienti Selezionati")
                        ReadRecordToolStrip.Text = tr("Importa Clienti Selezionati")
                    End If
                Else
                    WriteRecordToolStrip.Text = tr("Trasmetti")
                    ReadRecordToolStrip.Text = tr("Importa")
                    WriteRecordToolStrip.Enabled = False
                    ReadRecordToolStrip.Enabled = False
                End If
            Case 2
                If DataGridCategories.CurrentRow IsNot Nothing AndAlso DataGridCategories.CurrentRow.Index >= 0 Then
                    WriteRecordToolStrip.Enabled = True
                    ReadRecordToolStrip.Enabled = True
                    If DataGridCategories.SelectedRows.Count <= 1 Then
                        WriteRecordToolStrip.Text = tr("Trasmetti Categoria")
                        ReadRecordToolStrip.Text = tr("Importa Categoria")
                    Else
                        WriteRecordToolStrip.Text = tr("Trasmetti Categorie Selezionate")
                        ReadRecordToolStrip.Text = tr("Importa Categorie Selezionate")
                    End If
                Else
                    WriteRecordToolStrip.Text = tr("Trasmetti")
                    ReadRecordToolStrip.Text = tr("Importa")
                    WriteRecordToolStrip.Enabled = False
                    ReadRecordToolStrip.Enabled = False
                End If
            Case Else
                If DataGridFreetext.CurrentRow IsNot Nothing AndAlso DataGridFreetext.CurrentRow.Index >= 0 Then
                    WriteRecordToolStrip.Enabled = True
                    ReadRecordToolStrip.Enabled = True
                    If DataGridFreetext.SelectedRows.Count <= 1 Then
                        WriteRecordToolStrip.Text = tr("Trasmetti Testo Libero")
                        ReadRecordToolStrip.Text = tr("Importa Testo Libero")
                    Else
                        WriteRecordToolStrip.Text = tr("Trasmetti Testi Liberi Selezionati")
                        ReadRecordToolStrip.Text = tr("Importa Testi Liberi Selezionati")
                    End If
                Else
                    WriteRecordToolStrip.Text = tr("Trasmetti")
                    ReadRecordToolStrip.Text = tr("Importa")
                    WriteRecordToolStrip.Enabled = False
                    ReadRecordToolStrip.Enabled = False
                End If
        End Select
    End Sub

#Region "DataGrid Write Menu Options"

    ''' <summary>
    ''' Works like the toolbar version, with one difference: ReadRecordContextMenu is enabled only
    ''' when FormMain.UserAdmin is True. When a row exists and the user is not an admin, this
    ''' handler leaves its Enabled state unchanged.
    ''' </summary>
    Private Sub DataGridContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DataGridContextMenu.Opening
        Select Case currentTable
            Case 0
                If DataGridProducts.CurrentRow IsNot Nothing AndAlso DataGridProducts.CurrentRow.Index >= 0 Then
                    WriteRecordContextMenu.Enabled = True
                    If FormMain.UserAdmin = True Then
                        ReadRecordContextMenu.Enabled = True
                    End If
                    If DataGridProducts.SelectedRows.Count <= 1 Then
                        WriteRecordContextMenu.Text = tr("Trasmetti Prodotto")
                        ReadRecordContextMenu.Text = tr("Importa Prodotto")
                    Else
                        WriteRecordContextMenu.Text = tr("Trasmetti Prodotti Selezionati")
                        ReadRecordContextMenu.Text = tr("Importa Prodotti Selezionati")
                    End If
                Else
                    WriteRecordContextMenu.Text = tr("Trasmetti")
                    ReadRecordContextMenu.Text = tr("Importa")
                    WriteRecordContextMenu.Enabled = False
                    ReadRecordContextMenu.Enabled = False
                End If
            Case 1
                If DataGridCustomers.CurrentRow IsNot Nothing AndAlso DataGridCustomers.CurrentRow.Index >= 0 Then
                    WriteRecordContextMenu.Enabled = True
                    If FormMain.UserAdmin = True Then
                        ReadRecordContextMenu.Enabled = True
                    End If
                    If DataGridCustomers.SelectedRows.Count <= 1 Then
                        WriteRecordContextMenu.Text = tr("Trasmetti Cliente")
                        ReadRecordContextMenu.Text = tr("Importa Cliente")
                    Else
                        WriteRecordContextMenu.Text = tr("Trasmetti Clienti Selezionati")
                        ReadRecordContextMenu.Text = tr("Importa Clienti Selezionati")
                    End If
                Else
                    WriteRecordContextMenu.Text = tr("Trasmetti")
                    ReadRecordContextMenu.Text = tr("Importa")
                    WriteRecordContextMenu.Enabled = False
                    ReadRecordContextMenu.Enabled = False
                End If
            Case 2
                If DataGridCategories.CurrentRow IsNot Nothing AndAlso DataGridCategories.CurrentRow.Index >= 0 Then
                    WriteRecordContextMenu.Enabled = True
                    If FormMain.UserAdmin = True Then
                        ReadRecordContextMenu.Enabled = True
                    End If
                    If DataGridCategories.SelectedRows.Count <= 1 Then
                        WriteRecordContextMenu.Text = tr("Trasmetti Categoria")
                        ReadRecordContextMenu.Text = tr("Importa Categoria")
                    Else
                        WriteRecordContextMenu.Text = tr("Trasmetti Categorie Selezionate")
                        ReadRecordContextMenu.Text = tr("Importa Categorie Selezionate")
                    End If
                Else
                    WriteRecordContextMenu.Text = tr("Trasmetti")
                    ReadRecordContextMenu.Text = tr("Importa")
                    WriteRecordContextMenu.Enabled = False
                    ReadRecordContextMenu.Enabled = False
                End If
            Case Else
                If DataGridFreetext.CurrentRow IsNot Nothing AndAlso DataGridFreetext.CurrentRow.Index >= 0 Then
                    WriteRecordContextMenu.Enabled = True
                    If FormMain.UserAdmin = True Then
                        ReadRecordContextMenu.Enabled = True
                    End If
                    If DataGridFreetext.SelectedRows.Count <= 1 Then
                        WriteRecordContextMenu.Text = tr("Trasmetti Testo Libero")
                        ReadRecordContextMenu.Text = tr("Importa Testo Libero")
                    Else
                        WriteRecordContextMenu.Text = tr("Trasmetti Testi Liberi Selezionati")
                        ReadRecordContextMenu.Text = tr("Importa Testi Liberi Selezionati")
                    End If
                Else
                    WriteRecordContextMenu.Text = tr("Trasmetti")
                    ReadRecordContextMenu.Text = tr("Importa")
                    WriteRecordContextMenu.Enabled = False
                    ReadRecordContextMenu.Enabled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sends the selected rows of the current table; Case Else maps 0, and any value other than 1
    ''' to 3, to products.
    ''' </summary>
    Private Sub WriteRecordContextMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteRecordContextMenu.Click, WriteRecordToolStrip.Click
        Dim grid As DataGridView
        Select Case currentTable
            Case 1
                grid = DataGridCustomers
            Case 2
                grid = DataGridCategories
            Case 3
                grid = DataGridFreetext
            Case Else
                grid = DataGridProducts
        End Select
        ' Row indexes are captured before RequestSave and reapplied after it. Whatever the save
        ' does to the selection, WriteRecords then sees the rows chosen when the command was
        ' clicked. If the save reorders rows, the same indexes point to different rows.
        Dim rowsToWrite As New Generic.List(Of Integer)
        For Each row As DataGridViewRow In grid.SelectedRows
            rowsToWrite.Add(row.Index)
        Next
        RequestSave()
        grid.ClearSelection()
        For i As Integer = 0 To rowsToWrite.Count - 1
            grid.Rows(rowsToWrite(i)).Selected = True
        Next
        WriteRecords(currentTable)
    End Sub

    ''' <summary>
    ''' Sends every product. With FormMain.MemoryExpansion set, the ten pages 0 to 9 are loaded and
    ''' sent one at a time; otherwise only the rows loaded now are sent.
    ''' </summary>
    Private Sub WriteProductsToolStrip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteProductsToolStrip.Click
        RequestSave()
        SelectTable(0)
        If FormMain.MemoryExpansion = True Then
            Dim z As Integer
            For z = 0 To 9
                FormMain.SetProductPage(z)
                SelectAllRows(DataGridProducts)
                WriteRecords(0)
                ' Keeps handling UI messages until FormMain.DataTransfer reads False, so one
                ' page's transfer finishes before the next page is loaded. Other event handlers
                ' can run during this loop.
                While FormMain.DataTransfer = True
                    My.Application.DoEvents()
                End While
                ' CoffeeBreak(1000) is called between pages but not after page 9, giving nine
                ' pauses for ten pages.
                If z < 9 Then
                    FormMain.CoffeeBreak(1000)
                End If
            Next
        Else
            SelectAllRows(DataGridProducts)
            WriteRecords(0)
        End If
    End Sub

    ''' <summary>
    ''' Sends every customer: it calls RequestSave, switches to the table, selects all its rows and
    ''' calls WriteRecords. The category and free-text handlers below follow the same order without
    ''' paging.
    ''' </summary>
    Private Sub WriteCustomersToolStrip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteCustomersToolStrip.Click
        RequestSave()
        SelectTable(1)
        SelectAllRows(DataGridCustomers)
        WriteRecords(1)
    End Sub

    Private Sub WriteCategoriesToolStrip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteCategoriesToolStrip.Click
        RequestSave()
        SelectTable(2)
        SelectAllRows(DataGridCategories)
        WriteRecords(2)
    End Sub

    Private Sub WriteFreetextToolStrip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteFreetextToolStrip.Click
        RequestSave()
        SelectTable(3)
        SelectAllRows(DataGridFreetext)
        WriteRecords(3)
    End Sub

#End Region

End Class
