' Shows transaction rows in a grid that is bound to FormMain's binding source, so this form's
' edits, filter and position act on FormMain's own Transactions table. The user can unlock the
' grid, add manual rows, delete rows, save to or reload from the database, print, and set the
' filters that FormDettagli uses. Load fills the lookup tables and binds the grid. Shown applies
' the saved column widths, column order and free-text headings, and then sets the window state.
' FormClosing offers to save and then writes the layout back to the settings. listSaved tracks
' pending edits, and cell edits to price, amount, net, quantity and type recompute the other money
' field of the current row.
Imports System.Globalization.CultureInfo
Imports System.Globalization.DateTimeFormatInfo

''' <summary>
''' Opened as an MDI child of FormMain. This form keeps no transaction data of its own: saving,
''' reloading and filtering all go through FormMain's table, adapter and binding source.
''' </summary>
Public Class FormPesate

    ''' <summary>
    ''' Window state applied once the form is visible. The caller sets it before Show, and
    ''' FormPesate_Shown reads it.
    ''' </summary>
    Private fState As System.Windows.Forms.FormWindowState
    ''' <summary>
    ''' True while the grid holds no unsaved changes. Cell edits, added rows and deletions clear it.
    ''' Load, a successful SaveList and RestoreList set it again. RequestSave prompts only when it
    ''' is False.
    ''' </summary>
    Private listSaved As Boolean

    ''' <summary>
    ''' Lets the opener choose the starting state. Load minimizes the window, so this value takes
    ''' effect only in the Shown handler.
    ''' </summary>
    Public Property FormState() As System.Windows.Forms.FormWindowState
        Get
            Return fState
        End Get
        Set(ByVal Value As System.Windows.Forms.FormWindowState)
            fState = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the unsaved-changes flag. Setting it to True from outside suppresses the save prompt
    ''' when the form closes.
    ''' </summary>
    Public Property Saved() As Boolean
        Get
            Return listSaved
        End Get
        Set(ByVal Value As Boolean)
            listSaved = Value
        End Set
    End Property

    ''' <summary>
    ''' Restricts both product lookup sources to rows with a non-empty code or name, and also by ID.
    ''' With memory expansion, every ID is kept except the exact values 1000, 2000 and so on up to
    ''' 9000. Without it, only IDs below 1000 are kept. CellEndEdit searches these filtered sources,
    ''' so a typed code or name of a product outside the filter is never matched.
    ''' </summary>
    Public Sub SetProductsFilter()
        'aggiorna i filtri relativi ai prodotti solo quando si preme Update 
        Dim WhereMemory As String
        If FormMain.MemoryExpansion Then
            WhereMemory = " AND (ID <> 1000) AND (ID <> 2000) AND (ID <> 3000) AND (ID <> 4000) AND (ID <> 5000) AND (ID <> 6000) AND (ID <> 7000) AND (ID <> 8000) AND (ID <> 9000)"
        Else
            WhereMemory = " AND (ID < 1000)"
        End If

        If FormMain.MemoryExpansion Then
            ProductsCodeBindingSource.Filter = "(Code <> '')" + WhereMemory
            ProductsNameBindingSource.Filter = "(Name <> '')" + WhereMemory
        Else
            ProductsCodeBindingSource.Filter = "(Code <> '')" + WhereMemory
            ProductsNameBindingSource.Filter = "(Name <> '')" + WhereMemory
        End If
    End Sub

    ''' <summary>
    ''' Settles pending changes first, then stores each column's width and display index in two
    ''' setting lists, position by position, for SetColumns to read back the next time the form is
    ''' shown.
    ''' </summary>
    Private Sub FormPesate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Must run before the grid is disposed at the end, because SaveList ends the grid's edit
        ' and reads the binding position.
        RequestSave()

        ' Existing entries are overwritten, and entries are appended when the grid has more
        ' columns than the list. For example, 3 stored widths and 5 columns give 3 overwrites and
        ' 2 appends.
        For column As Integer = 0 To DataGridTransactions.ColumnCount - 1
            If column < My.Settings.TransactionsColumnSizes_Local.Count Then
                My.Settings.TransactionsColumnSizes_Local(column) = DataGridTransactions.Columns(column).Width.ToString
            Else
                My.Settings.TransactionsColumnSizes_Local.Add(DataGridTransactions.Columns(column).Width.ToString)
            End If
        Next
        ' Surplus entries are trimmed, so after closing the list length equals ColumnCount.
        While My.Settings.TransactionsColumnSizes_Local.Count > DataGridTransactions.ColumnCount
            My.Settings.TransactionsColumnSizes_Local.RemoveAt(My.Settings.TransactionsColumnSizes_Local.Count - 1)
        End While
        ' Each entry is stored as text under the column's own index, so entry i holds the position
        ' where column i was displayed.
        For NewIndex As Integer = 0 To DataGridTransactions.ColumnCount - 1
            If NewIndex < My.Settings.TransactionsColumnIndex_Local.Count Then
                My.Settings.TransactionsColumnIndex_Local(NewIndex) = DataGridTransactions.Columns(NewIndex).DisplayIndex.ToString
            Else
                My.Settings.TransactionsColumnIndex_Local.Add(DataGridTransactions.Columns(NewIndex).DisplayIndex.ToString)
            End If
        Next
        'questo controllo serve nel caso in cui con Reset Layout si sono rimosse delle colonne
        While My.Settings.TransactionsColumnIndex_Local.Count > DataGridTransactions.ColumnCount
            My.Settings.TransactionsColumnIndex_Local.RemoveAt(My.Settings.TransactionsColumnIndex_Local.Count - 1)
        End While

        ' The grid is disposed only after its widths and display indexes have been read.
        DataGridTransactions.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the translated texts, loads the lookup tables, binds the grid to FormMain's transaction
    ''' binding source and adapts the price and amount columns to the scale program. It leaves the
    ''' grid read-only, so editing needs the enable button.
    ''' </summary>
    Private Sub FormPesate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = MyTranslationManager.tr("Lista Pesate")
        EnableEditToolStrip.Text = MyTranslationManager.tr("Abilita modifiche") + "..."
        UndoToolStrip.Text = MyTranslationManager.tr("Annulla Modifiche")
        SaveToolStrip.Text = MyTranslationManager.tr("Salva")
        AddToolStrip.Text = MyTranslationManager.tr("Aggiungi Pesata Manuale")
        DeleteToolStrip.Text = MyTranslationManager.tr("Elimina") + "..."
        LblDescrDateTimeStart.Text = MyTranslationManager.tr("Pesate dal")
        Label1.Text = MyTranslationManager.tr("alle")
        PrintToolStrip.Text = MyTranslationManager.tr("Stampa lista pesate")
        PrintPreviewToolStrip.Text = MyTranslationManager.tr("Anteprima di stampa") + "..."
        ToolTip1.SetToolTip(BtnSearch, MyTranslationManager.tr("Visualizza Dettagli Produzione"))
        ColumnDateTime.HeaderText = MyTranslationManager.tr("Data/Ora")
        ColumnModeBox.HeaderText = MyTranslationManager.tr("Modo")
        ColumnScale.HeaderText = MyTranslationManager.tr("Dispositivo")
        ColumnType.HeaderText = MyTranslationManager.tr("Tipo")
        ColumnQuantity.HeaderText = MyTranslationManager.tr("Colli")
        ColumnNet.HeaderText = MyTranslationManager.tr("Netto") + " (kg)"
        ColumnTare.HeaderText = MyTranslationManager.tr("Tara") + " (kg)"
        ColumnPrice.HeaderText = MyTranslationManager.tr("Prezzo")
        ColumnAmount.HeaderText = MyTranslationManager.tr("Importo")
        ColumnCategoryBox.HeaderText = MyTranslationManager.tr("Categoria")
        ColumnProductCodeBox.HeaderText = MyTranslationManager.tr("Codice Prodotto")
        ColumnProductBox.HeaderText = MyTranslationManager.tr("Prodotto")
        ColumnCustomerCodeBox.HeaderText = MyTranslationManager.tr("Codice Cliente")
        ColumnCustomerBox.HeaderText = MyTranslationManager.tr("Cliente/Fornitore")
        ColumnProgressive.HeaderText = MyTranslationManager.tr("ID Pesata")
        ColumnUser.HeaderText = MyTranslationManager.tr("Utente")

        ' The form starts minimized. FormPesate_Shown sets the final state after the columns are
        ' laid out.
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized

        ' These fills load this form's own DataSetMain. The transaction rows come from FormMain
        ' instead.
        Me.FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
        Me.CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
        Me.CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
        Me.ProductsTableAdapter.Fill(Me.DataSetMain.Products)
        Me.DevicesTableAdapter.Fill(Me.DataSetMain.Devices)
        ColumnId.Visible = False

        ' The grid is bound to the very binding source object FormMain uses. Position, filter and
        ' uncommitted edits are therefore shared by both forms, and saving goes through FormMain's
        ' adapter.
        TransactionsBindingSource = FormMain.TransactionsBindingSource
        DataGridTransactions.DataSource = TransactionsBindingSource

        ' A freshly bound list has nothing to save.
        listSaved = True

        'se la programmazione punto pesata è attivata aggiorna i filtri relativi ai prodotti
        'NOTA: i filtri devono essere aggiornati solo qui, all'apertura della finestra
        'Se vengono aggiornati con il binding source il datagrid si posiziona sempre sull'ultima riga. 
        Dim appDecimals As Integer = FormMain.GetApplicationDecimals()
        ' With ScaleProgram 1, type and quantity are hidden and price and amount are relabelled.
        ' Amount is shown as a whole number (N0), and price has no fixed format and accepts up to
        ' 9 typed characters. Any other value keeps currency format C2 on both columns and allows
        ' 6 price characters.
        If FormMain.ScaleProgram = 1 Then
            ColumnType.Visible = False
            ColumnQuantity.Visible = False
            ColumnPrice.HeaderText = MyTranslationManager.tr("P.M.U.") + " ( g )"
            ColumnAmount.HeaderText = MyTranslationManager.tr("Numero Pezzi")
            ColumnPrice.DefaultCellStyle.Format = ""
            ColumnAmount.DefaultCellStyle.Format = "N0"
            ColumnPrice.MaxInputLength = 9
        Else
            ColumnType.Visible = True
            ColumnQuantity.Visible = True
            ColumnPrice.HeaderText = MyTranslationManager.tr("Prezzo")
            ColumnAmount.HeaderText = MyTranslationManager.tr("Importo")
            ColumnPrice.DefaultCellStyle.Format = "C2"
            ColumnAmount.DefaultCellStyle.Format = "C2"
            ColumnPrice.MaxInputLength = 6
        End If

        SetProductsFilter()

        ' The grid starts locked. EnableEditToolStrip toggles it, and ReadOnlyChanged swaps the
        ' display columns.
        DataGridTransactions.ReadOnly = True

    End Sub

    ''' <summary>
    ''' Runs once the form is visible. It applies the saved column layout and free-text headings,
    ''' cascades the MDI children, and then leaves the minimized state set in Load.
    ''' </summary>
    Private Sub FormPesate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' this solution allows to set width correctly
        SetColumns()
        FormMain.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
        ' Only Maximized in FormState is honoured; Minimized or Normal both end as Normal.
        If fState = Windows.Forms.FormWindowState.Maximized Then
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
        Else
            Me.WindowState = Windows.Forms.FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected rows after confirmation, and the deletion reaches the database only on
    ''' a later save. When a deleted row is Managed, the row still holding the same Progressive
    ''' value is reopened if its mode is INPUT, or removed too if its mode is OUTPUT.
    ''' </summary>
    Private Sub DeleteToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStrip.Click
        ' Adds the current row to the selection, so a plain cell click still counts as one row
        ' both in the question and in the loop.
        DataGridTransactions.CurrentRow.Selected = True
        Dim msg As String = MyTranslationManager.tr("Eliminare la pesata selezionata") & " ?"
        ' More than one selected row switches to the plural question.
        If DataGridTransactions.SelectedRows.Count > 1 Then msg = MyTranslationManager.tr("Eliminare tutte le pesate selezionate") & " ?"
        If MsgBox(msg + vbCrLf + vbCrLf + MyTranslationManager.tr("L'eliminazione dovrà in seguito essere salvata") & " .", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Each row is handled in its own Try, so a failure on one row still lets the remaining
            ' rows be processed.
            For Each row As DataGridViewRow In DataGridTransactions.SelectedRows
                Try
                    'forza la rimozione del dato e aggiorna l'aspetto della lista
                    Dim managed As Boolean
                    Dim progressive As Integer
                    Try
                        managed = DataGridTransactions.Item(ColumnManaged.Index, row.Index).Value
                        progressive = DataGridTransactions.Item(ColumnProgressive.Index, row.Index).Value
                    Catch 'non può esserci overflow: i valori nulli sono convertiti in zero      
                        managed = False
                        progressive = 0
                    End Try
                    ' Managed and Progressive are read before the row is removed, because
                    ' row.Index no longer points at it afterwards. A failed read, for example on a
                    ' null cell, falls back to not managed with progressive 0, and no bound row is
                    ' then touched.
                    ' Through the binding source: Mono's Rows.Remove drops only the grid row.
                    TransactionsBindingSource.Remove(row.DataBoundItem)
                    ' The deleted row is already gone from the view, so Find can only return
                    ' another row with the same Progressive value, or -1 when there is none.
                    Try  'aggiorna TransactionsBindingSource
                        ' Only a deleted Managed row triggers the search. An unmanaged row affects
                        ' no other row.
                        If managed Then
                            Dim index As Integer = TransactionsBindingSource.Find("Progressive", progressive)
                            If index >= 0 Then
                                Dim dataRowView As DataRowView = CType(TransactionsBindingSource.Item(index), DataRowView)
                                Select Case dataRowView("Mode").ToString
                                    Case UtilityFunctions.INPUT
                                        'disattiva il movimento e fa in modo che sia recuperato nell'elaborazione
                                        dataRowView("Managed") = False
                                        ' Keeps the last six digits of the progressive. 12345678
                                        ' is padded to 012345678, and Substring(3, 6) yields
                                        ' 345678. A value of six digits or fewer is unchanged; for
                                        ' example, 4521 becomes 000004521 and then 004521, which
                                        ' is 4521.
                                        Dim intLineIndex As String = progressive.ToString.PadLeft(9, "0")
                                        dataRowView("Progressive") = CType(intLineIndex.Substring(3, 6), Integer)
                                    Case UtilityFunctions.OUTPUT
                                        'else si può lasciar solo come non elaborato 
                                        TransactionsBindingSource.Remove(dataRowView)
                                End Select
                            End If
                        End If
                    Catch
                        'l'errore può verificarsi quando si elimina una riga inserita ma non salvata
                        'non fa nulla
                    End Try
                Catch
                    'do nothing
                End Try
            Next
            ' The flag is cleared even when every row ended in its Catch, so closing will still
            ' prompt.
            listSaved = False
            FormMain.LblStatus.Text = MyTranslationManager.tr("Pesate eliminate") + "..."
        End If
    End Sub

    ''' <summary>
    ''' Discards pending edits by reloading the table from the database.
    ''' </summary>
    Private Sub UndoToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStrip.Click
        RestoreList()
    End Sub

    Private Sub SaveToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStrip.Click
        SaveList()
    End Sub

    ''' <summary>
    ''' Called from FormClosing. When edits are pending, it brings the form to the front and asks
    ''' the user. Yes saves. No reloads from the database, so the shared table drops the edits as
    ''' well.
    ''' </summary>
    Private Sub RequestSave()
        If listSaved = False Then
            Me.BringToFront()
            If MsgBox(MyTranslationManager.tr("La lista pesate contiene modifiche non salvate") & " .  " & MyTranslationManager.tr("Salvare le modifiche") & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveList()
            Else
                RestoreList()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits the cell being edited and the current row, then writes every change in FormMain's
    ''' Transactions table through FormMain's adapter. The flag is set only after Update succeeds,
    ''' so a failed save keeps the list marked unsaved and shows the error message instead.
    ''' </summary>
    Private Sub SaveList()

        Cursor.Current = Cursors.WaitCursor
        Try
            Me.BringToFront()
            Me.Validate()
            ' Mono's Validate does nothing, so the grid also ends its own cell edit.
            Me.DataGridTransactions.EndEdit()
            Me.TransactionsBindingSource.EndEdit()
            ' The position is kept as a number and put back after Update, so the grid returns to
            ' the same row index.
            Dim selected As Integer = Me.TransactionsBindingSource.Position
            FormMain.TransactionsTableAdapter.Update(FormMain.DataSetMain.Transactions)
            Me.TransactionsBindingSource.Position = selected
            Me.listSaved = True
            MsgBox(MyTranslationManager.tr("Modifiche salvate") + " .    ", MsgBoxStyle.Information)
            FormMain.LblStatus.Text = MyTranslationManager.tr("Modifiche salvate") + "..."
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
            FormMain.LblStatus.Text = ex.Message
        End Try
        ' Reached on both the success and the error path, so the wait cursor is always cleared.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Refills FormMain's Transactions table from the database, dropping all unsaved adds, edits
    ''' and deletes. It then restores the old position number, which can point to a different row if
    ''' the reload changed the count or order of rows.
    ''' </summary>
    Private Sub RestoreList()
        'ripristina la lista senza salvare nuovamente i dati
        Cursor.Current = Cursors.WaitCursor
        Try
            Me.BringToFront()
            Dim selected As Integer = Me.TransactionsBindingSource.Position
            FormMain.TransactionsTableAdapter.Fill(FormMain.DataSetMain.Transactions)
            Me.TransactionsBindingSource.Position = selected
            Me.listSaved = True
            MsgBox(MyTranslationManager.tr("Modifiche annullate") + " .    ", MsgBoxStyle.Information)
            FormMain.LblStatus.Text = MyTranslationManager.tr("Modifiche annullate") + "..."
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
            FormMain.LblStatus.Text = ex.Message
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    '---------------------------------------
    'gestione datagrid
    '---------------------------------------
    Private holdCellDate As Date
    ''' <summary>
    ''' Any edit start marks the list unsaved, even if the value ends up unchanged. For the date
    ''' column, the old value is kept in holdCellDate so CellEndEdit can put it back when the typed
    ''' text is not a date. If the cell cannot be read as a date, holdCellDate keeps whatever it
    ''' held before.
    ''' </summary>
    Private Sub DataGridTransactions_CellBeginEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridTransactions.CellBeginEdit
        listSaved = False
        'presente nell'evento per gestire il testo inserito come data 
        Try
            If e.ColumnIndex = ColumnDateTime.Index Then
                holdCellDate = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value, Date)
            End If
        Catch
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Propagates an edited cell into the current row. Code and name lookups fill the paired
    ''' column, money cells recompute Amount or Price according to PerUnit, and then
    ''' FormMain.UpdateCurrentTransaction is called. Writes go to TransactionsBindingSource.Current,
    ''' which must be the row being edited. Any exception, such as a cell whose Value is Nothing, is
    ''' shown in a message box and skips the update call.
    ''' </summary>
    Private Sub DataGridTransactions_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridTransactions.CellEndEdit
        Try

            Select Case e.ColumnIndex
                Case ColumnDateTime.Index
                    ' Text that IsDate rejects restores the value stored at CellBeginEdit.
                    If Not IsDate(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString) Then DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value = holdCellDate
                Case ColumnProductCodeBox.Index
                    'aggiorna codice prodotto
                    Dim searchValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    ' The lookup sees only products left by SetProductsFilter. An unknown code
                    ' leaves ProductName as it was.
                    Dim index As Integer = ProductsCodeBindingSource.Find("Code", searchValue)
                    If index >= 0 Then
                        Dim dataRowView As DataRowView = CType(ProductsCodeBindingSource.Item(index), DataRowView)
                        CType(TransactionsBindingSource.Current, DataRowView)("ProductName") = dataRowView("Name")
                    End If
                Case ColumnProductBox.Index
                    'aggiorna nome prodotto
                    Dim searchValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    ' Same lookup in reverse: a matching name fills ProductCode from the first row
                    ' found.
                    Dim index As Integer = ProductsNameBindingSource.Find("Name", searchValue)
                    If index >= 0 Then
                        Dim dataRowView As DataRowView = CType(ProductsNameBindingSource.Item(index), DataRowView)
                        CType(TransactionsBindingSource.Current, DataRowView)("ProductCode") = dataRowView("Code")
                    End If
                Case ColumnCustomerCodeBox.Index
                    'aggiorna codice cliente
                    Dim searchValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    ' An unmatched customer code leaves CustomerName unchanged. A match fills it
                    ' from the first row found.
                    Dim index As Integer = CustomersCodeBindingSource.Find("Code", searchValue)
                    If index >= 0 Then
                        Dim dataRowView As DataRowView = CType(CustomersCodeBindingSource.Item(index), DataRowView)
                        CType(TransactionsBindingSource.Current, DataRowView)("CustomerName") = dataRowView("Name")
                    End If
                Case ColumnCustomerBox.Index
                    'aggiorna nome cliente
                    Dim searchValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    ' A matching customer name fills CustomerCode. No match leaves it unchanged.
                    Dim index As Integer = CustomersNameBindingSource.Find("Name", searchValue)
                    If index >= 0 Then
                        Dim dataRowView As DataRowView = CType(CustomersNameBindingSource.Item(index), DataRowView)
                        CType(TransactionsBindingSource.Current, DataRowView)("CustomerCode") = dataRowView("Code")
                    End If
                Case ColumnNet.Index
                    Dim strValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    Dim drv As DataRowView = CType(TransactionsBindingSource.Current, DataRowView)
                    ' For a per-weight row, Amount = Net × Price; for example, net 2.5 at price 4
                    ' gives 10. A zero or negative net gives Amount 0. For a per-piece row, a
                    ' numeric net leaves Amount alone.
                    If IsNumeric(strValue) Then
                        Dim curValue As Decimal = CDec(strValue)
                        If drv("PerUnit").ToString = UtilityFunctions.PESO Then 'aggiorna pesata per peso
                            If curValue > 0 Then
                                drv("Amount") = curValue * CDec(drv("Price"))
                            Else
                                drv("Amount") = 0
                            End If
                        End If
                    Else
                        ' Non-numeric text zeroes Amount. An emptied cell is also set to 0, so the
                        ' column never stays blank.
                        drv("Amount") = 0
                        If strValue = String.Empty Then DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value = 0
                    End If
                Case ColumnTare.Index 'pesata con imballo
                    ' An emptied tare becomes 0. Tare enters no amount calculation here.
                    If DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString = String.Empty Then DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value = 0
                Case ColumnQuantity.Index
                    Dim strValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    ' Non-numeric quantity text leaves the row as it is.
                    If IsNumeric(strValue) Then
                        Dim curValue As Integer = CInt(strValue)
                        Dim drv As DataRowView = CType(TransactionsBindingSource.Current, DataRowView)
                        ' For a per-piece row, Amount = Quantity × Price; for example, 4 pieces at
                        ' 3 give 12. A zero or negative quantity gives Amount 0.
                        If drv("PerUnit").ToString = UtilityFunctions.CORPO Then 'aggiorna pesata per corpo
                            If curValue > 0 Then
                                drv("Amount") = curValue * CDec(drv("Price"))
                            Else
                                drv("Amount") = 0
                            End If
                        Else
                            ' A per-weight row always keeps quantity 1, whatever number was typed.
                            DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value = 1
                        End If
                    End If
                Case ColumnPrice.Index
                    Dim strValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    Dim drv As DataRowView = CType(TransactionsBindingSource.Current, DataRowView)
                    ' Price drives Amount through Net for per-weight rows and through Quantity
                    ' otherwise; for example, price 1.5 on net 4 gives 6. A zero or negative price
                    ' gives Amount 0.
                    If IsNumeric(strValue) Then
                        Dim curValue As Decimal = CDec(strValue)
                        If curValue > 0 Then
                            If drv("PerUnit").ToString = UtilityFunctions.PESO Then 'aggiorna prezzo per peso
                                drv("Amount") = curValue * CType(drv("Net"), Decimal)
                            Else 'aggiorna prezzo per corpo
                                drv("Amount") = curValue * CType(drv("Quantity"), Integer)
                            End If
                        Else
                            drv("Amount") = 0
                        End If
                    Else
                        ' Non-numeric price text zeroes Amount, and an emptied cell becomes 0.
                        drv("Amount") = 0
                        If strValue = String.Empty Then DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value = 0
                    End If
                Case ColumnAmount.Index
                    Dim strValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    ' Reverse calculation: Amount sets Price by dividing by Net or by Quantity.
                    ' For example, amount 12 over 4 pieces gives price 3. A zero divisor gives
                    ' price 0, so no division by zero occurs. Non-numeric amount text changes
                    ' nothing.
                    If IsNumeric(strValue) Then
                        Dim curValue As Decimal = CDec(strValue)
                        Dim drv As DataRowView = CType(TransactionsBindingSource.Current, DataRowView)
                        If curValue > 0 Then
                            If drv("PerUnit").ToString = UtilityFunctions.PESO Then 'amount = Price * Net
                                'if its per weight, operate the division if the net is different from zero
                                If CType(drv("Net"), Decimal) > 0 Then
                                    drv("Price") = curValue / CType(drv("Net"), Decimal)
                                Else
                                    'else it is per weight and amount is greater than 0, but net is zero: price must be zero
                                    drv("Price") = 0
                                End If
                            Else 'amount = Price * Quantity 'if it is per body, operate the division if the quantity is different from zero
                                If CType(drv("Quantity"), Integer) > 0 Then
                                    drv("Price") = curValue / CType(drv("Quantity"), Integer)
                                Else
                                    drv("Price") = 0
                                End If
                            End If
                        Else 'if amount is zero or negative, price must be zero in any case
                            drv("Price") = 0
                            If strValue = String.Empty Then DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value = 0
                        End If
                    End If
                ' Changing the type recomputes Amount on the new basis. Switching to weight first
                ' forces Quantity to 1, so net 2 at price 5 gives 10 whatever the old quantity
                ' was.
                Case ColumnType.Index
                    Dim strValue As String = CType(DataGridTransactions.Item(e.ColumnIndex, e.RowIndex).Value.ToString, String)
                    Dim drv As DataRowView = CType(TransactionsBindingSource.Current, DataRowView)
                    Dim curValue As Decimal
                    If strValue = UtilityFunctions.PESO Then
                        drv("Quantity") = 1
                        curValue = drv("Price")
                        drv("Amount") = curValue * CType(drv("Net"), Decimal)
                    Else
                        curValue = drv("Price")
                        drv("Amount") = curValue * CType(drv("Quantity"), Integer)
                    End If
            End Select

            ' Called after every edited column, including those with no case above.
            FormMain.UpdateCurrentTransaction(False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only text editing controls get the key filter: for any other editor the cast throws and the
    ''' Catch ignores it. Removing the handler before adding it keeps a single handler, even though
    ''' the grid reuses the same editing control for later cells.
    ''' </summary>
    Private Sub DataGridTransactions_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridTransactions.EditingControlShowing
        Try
            Dim tb As TextBox = CType(e.Control, TextBox)
            If tb IsNot Nothing Then
                RemoveHandler tb.KeyPress, AddressOf DataGridCell_KeyPress
                AddHandler tb.KeyPress, AddressOf DataGridCell_KeyPress
            End If
        Catch
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rejects, with a beep, any typed character with code 127 or above except the euro and degree
    ''' signs. Control characters such as backspace are below 127 and pass through.
    ''' </summary>
    Private Sub DataGridCell_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar >= Chr(127) And e.KeyChar <> "€" And e.KeyChar <> "°" Then
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Errors raised by the binding source are only reported in a message box.
    ''' </summary>
    Private Sub TransactionsBindingSource_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingManagerDataErrorEventArgs) Handles TransactionsBindingSource.DataError
        MsgBox(e.Exception.Message)
    End Sub

    ''' <summary>
    ''' For any context other than scrolling, row deletion or preferred-size measurement, the
    ''' pending cell edit is cancelled; errors in those three contexts are ignored. If cancelling
    ''' itself throws, the original error message is shown and copied to FormMain's status bar.
    ''' </summary>
    Private Sub DataGridTransactions_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridTransactions.DataError
        Try
            If e.Context <> DataGridViewDataErrorContexts.Scroll And e.Context <> DataGridViewDataErrorContexts.RowDeletion And e.Context <> DataGridViewDataErrorContexts.PreferredSize Then
                'in questo caso si verificano eccezioni non gestite nel datasource. Annullare l'evento: si verifica al doppio click su una cella
                'nel caso dello scroll dopo aver aggiunto una riga l'errore invece è dovuto alla colonna icona virtual mode
                DataGridTransactions.CancelEdit()
            End If
        Catch ex As Exception
            MsgBox(e.Exception.Message)
            FormMain.LblStatus.Text = e.Exception.Message + "..."
        End Try
    End Sub

    ''' <summary>
    ''' Public so it can be called again after the form is shown. It refreshes the ten free-text
    ''' column headings, the decimal format of net and tare, and the widths and display order saved
    ''' by FormClosing. The whole body is in one Try, so a failure at one step skips all the steps
    ''' after it.
    ''' </summary>
    Public Sub SetColumns()
        Try

            'aggiorna freetext
            FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
            ' Freetext rows 0 to 9 map to columns ColumnFreetext01 to ColumnFreetext10. The table
            ' must hold at least ten rows; otherwise Item throws and the Catch skips the rest of
            ' the method.
            Dim index As Integer = 0
            Dim headString As String
            Dim rowView As DataRowView
            Dim dataGridColumn As DataGridViewTextBoxColumn
            For index = 0 To 9
                headString = (index + 1).ToString.PadLeft(2, "0")
                rowView = CType(FreetextBindingSource.Item(index), DataRowView)
                dataGridColumn = DataGridTransactions.Columns("ColumnFreetext" + headString)
                ' A column is shown only when it has a non-empty heading and its index differs
                ' from FormMain.InOutFromFreetext, so that column always stays hidden.
                If rowView("Head").ToString <> String.Empty And index <> FormMain.InOutFromFreetext Then
                    dataGridColumn.HeaderText = rowView("Head").ToString
                    dataGridColumn.Visible = True
                Else
                    dataGridColumn.Visible = False
                End If
            Next

            'decimali peso
            Dim AppDecimals As Integer = FormMain.GetApplicationDecimals()
            ' At least three decimals are shown: 4 gives N4, while 2 still gives N3.
            If AppDecimals > 3 Then
                ColumnNet.DefaultCellStyle.Format = "N" + AppDecimals.ToString
                ColumnTare.DefaultCellStyle.Format = "N" + AppDecimals.ToString
            Else
                ColumnNet.DefaultCellStyle.Format = "N3"
                ColumnTare.DefaultCellStyle.Format = "N3"
            End If

            ' Stored widths are applied by column index. Non-numeric entries and entries beyond
            ' the current column count are skipped.
            For column As Integer = 0 To My.Settings.TransactionsColumnSizes_Local.Count - 1
                If column < DataGridTransactions.ColumnCount Then
                    Dim strValue As String = My.Settings.TransactionsColumnSizes_Local(column)
                    If IsNumeric(strValue) Then
                        DataGridTransactions.Columns(column).Width = CInt(strValue)
                    End If
                End If
            Next

            For NewIndex As Integer = 0 To My.Settings.TransactionsColumnIndex_Local.Count - 1
                'cerca l'indice NewIndex in colIndex
                Dim OldIndex As Integer = My.Settings.TransactionsColumnIndex_Local.IndexOf(NewIndex.ToString)
                ' Display indexes are applied in ascending target order. Setting a DisplayIndex
                ' shifts the columns after it, and this order leaves the positions already set in
                ' place. For example, stored indexes 2, 0, 1 put column 1 first, then column 2,
                ' then column 0.
                If OldIndex >= 0 And OldIndex < DataGridTransactions.ColumnCount Then
                    DataGridTransactions.Columns(OldIndex).DisplayIndex = NewIndex
                End If
            Next

        Catch
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Appends a manual row with defaults: per piece, quantity 1, zero weights and money, NESSUNO
    ''' in the lookup fields, Progressive 0, not Managed, and empty free texts. It commits and
    ''' selects the row, which is saved only by a later SaveList.
    ''' </summary>
    Private Sub AddToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStrip.Click
        Dim rowView As DataRowView
        rowView = TransactionsBindingSource.AddNew()
        ' Mono's AddNew leaves the position where it was.
        TransactionsBindingSource.Position = TransactionsBindingSource.IndexOf(rowView)
        ' The position was moved to the new row first, so these defaults and the selection at the
        ' end all refer to it.
        rowView("DateTime") = Now
        rowView("Mode") = UtilityFunctions.NESSUNO
        rowView("IdScale") = 1
        rowView("PerUnit") = UtilityFunctions.CORPO
        rowView("Quantity") = 1
        rowView("Net") = 0
        rowView("Tare") = 0
        rowView("Price") = 0
        rowView("Amount") = 0
        rowView("CategoryName") = UtilityFunctions.NESSUNO
        rowView("ProductCode") = UtilityFunctions.NESSUNO
        rowView("ProductName") = UtilityFunctions.NESSUNO
        rowView("CustomerCode") = UtilityFunctions.NESSUNO
        rowView("CustomerName") = UtilityFunctions.NESSUNO
        ' The row is attributed to the name returned by My.User.Name.
        rowView("ScaleUser") = My.User.Name
        rowView("Progressive") = 0
        rowView("Managed") = False
        Dim col As Integer = 0
        Dim fieldName As String
        ' Fills Freetext01 to Freetext10. Do...Loop While runs the body before testing, so it runs
        ' ten times, for col 0 to 9.
        Do
            fieldName = "Freetext" + (col + 1).ToString.PadLeft(2, "0")
            rowView(fieldName) = String.Empty
            col = col + 1
        Loop While col < 10

        ' EndEdit commits the new row into the table, so both this grid and FormMain see it as a
        ' committed row.
        listSaved = False
        Me.Validate()
        TransactionsBindingSource.EndEdit()
        DataGridTransactions.CurrentRow.Selected = True
    End Sub

    ''' <summary>
    ''' Fired by either picker. It combines the date part of DateTimeDate with the hours, minutes
    ''' and seconds of DateTimeTime; for example, a chosen day with time 08:30:15 gives that day at
    ''' 08:30:15 with no milliseconds. The result is stored in FormMain.StartDateTransactions and
    ''' replaces the whole filter on the shared binding source, so FormMain's list is filtered too.
    ''' </summary>
    Private Sub DateTimeStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimeDate.ValueChanged, DateTimeTime.ValueChanged
        FormMain.StartDateTransactions = DateTimeDate.Value.Date.Add(New TimeSpan(DateTimeTime.Value.Hour, DateTimeTime.Value.Minute, DateTimeTime.Value.Second))
        ' The date enters the filter as quoted text formatted by the current culture.
        TransactionsBindingSource.Filter = "DateTime >= '" & FormMain.StartDateTransactions.ToString & "'"
    End Sub

    ''' <summary>
    ''' BtnSearch is a Panel, so hover feedback swaps its background image.
    ''' </summary>
    Private Sub BtnSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearch.MouseEnter
        DirectCast(sender, Panel).BackgroundImage = My.Resources.WhiteSearchButton_enter
    End Sub

    Private Sub BtnSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearch.MouseLeave
        DirectCast(sender, Panel).BackgroundImage = My.Resources.WhiteSearchButton_normal
    End Sub

    ''' <summary>
    ''' Opens the filter dialog, seeded with FormDettagli's current filter or with empty values when
    ''' that form is closed. Every choice is then copied back into FormDettagli, which is opened or
    ''' refreshed.
    ''' </summary>
    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Dim dialogForm As New FormFiltraPesate
        Dim ppoint As Point
        Dim lpoint As Point
        Dim indexDevice As Integer

        ' A closed FormDettagli starts the dialog from -1 and empty strings, including all ten
        ' free-text slots.
        If FormMain.ChildIsOpen(FormDettagli) = False Then 'resetta i dati del filtro
            dialogForm.ScaleItem = -1
            dialogForm.UserItem = String.Empty
            dialogForm.InOutItem = String.Empty
            dialogForm.PerUnitItem = String.Empty
            dialogForm.CategoryItem = String.Empty
            dialogForm.ProductItem(0) = String.Empty
            dialogForm.ProductItem(1) = String.Empty
            dialogForm.CustomerItem(0) = String.Empty
            dialogForm.CustomerItem(1) = String.Empty
            Dim index As Integer = 0
            Do
                dialogForm.FreetextItem(index) = String.Empty
                index = index + 1
            Loop While index < 10
        Else 'imposta i dati del filtro correnti
            dialogForm.ScaleItem = FormDettagli.ScaleItem
            dialogForm.UserItem = FormDettagli.UserItem
            dialogForm.InOutItem = FormDettagli.InOutItem
            dialogForm.PerUnitItem = FormDettagli.PerUnitItem
            dialogForm.CategoryItem = FormDettagli.CategoryItem
            dialogForm.ProductItem(0) = FormDettagli.ProductItem(0)
            dialogForm.ProductItem(1) = FormDettagli.ProductItem(1)
            dialogForm.CustomerItem(0) = FormDettagli.CustomerItem(0)
            dialogForm.CustomerItem(1) = FormDettagli.CustomerItem(1)
            Dim index As Integer = 0
            Do
                dialogForm.FreetextItem(index) = FormDettagli.FreetextItem(index)
                index = index + 1
            Loop While index < 10
        End If

        ' The dialog takes the height of FormMain's left border panel and the width of its bottom
        ' one. It opens at the screen point of the menu strip's top-left corner.
        dialogForm.Height = FormMain.PnlBorderLeft.Height
        dialogForm.Width = FormMain.PnlBorderBottom.Width

        ppoint = New Point(0, 0)
        lpoint = FormMain.MenuStrip.PointToScreen(ppoint)
        dialogForm.Location = lpoint
        ' Modal. Its result is not checked, so the copy below runs whichever way the dialog was
        ' closed.
        dialogForm.ShowDialog()

        'setta i valori dei filtri scelti
        FormDettagli.ScaleItem = -1
        ' Each three-state check box maps to a filter mode: unchecked is NO_FILTER, checked is
        ' POSITIVO_FILTER and indeterminate is NEGATIVO_FILTER. Only in the last case is the
        ' chosen value copied; otherwise it stays at -1 or empty.
        If dialogForm.ChbDevice.CheckState = CheckState.Unchecked Then
            FormDettagli.visualScale = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbDevice.CheckState = CheckState.Checked Then
            FormDettagli.visualScale = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualScale = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.ScaleItem = dialogForm.ScaleItem
        End If

        FormDettagli.UserItem = String.Empty
        If dialogForm.ChbUser.CheckState = CheckState.Unchecked Then
            FormDettagli.visualUser = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbUser.CheckState = CheckState.Checked Then
            FormDettagli.visualUser = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualUser = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.UserItem = dialogForm.UserItem
        End If

        FormDettagli.InOutItem = String.Empty
        If dialogForm.ChbInOut.CheckState = CheckState.Unchecked Then
            FormDettagli.visualInOut = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbInOut.CheckState = CheckState.Checked Then
            FormDettagli.visualInOut = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualInOut = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.InOutItem = dialogForm.InOutItem
        End If

        FormDettagli.PerUnitItem = String.Empty
        If dialogForm.ChbPerUnit.CheckState = CheckState.Unchecked Then
            FormDettagli.visualPerUnit = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbPerUnit.CheckState = CheckState.Checked Then
            FormDettagli.visualPerUnit = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualPerUnit = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.PerUnitItem = dialogForm.PerUnitItem
        End If

        ' These display toggles have two outcomes: unchecked gives 0, and checked or indeterminate
        ' gives 1.
        If dialogForm.ChbNet.CheckState = CheckState.Unchecked Then
            FormDettagli.visualNet = 0
        Else
            FormDettagli.visualNet = 1
        End If
        If dialogForm.ChbTare.CheckState = CheckState.Unchecked Then
            FormDettagli.visualTare = 0
        Else
            FormDettagli.visualTare = 1
        End If
        If dialogForm.ChbGross.CheckState = CheckState.Unchecked Then
            FormDettagli.visualGross = 0
        Else
            FormDettagli.visualGross = 1
        End If
        If dialogForm.ChbQuantity.CheckState = CheckState.Unchecked Then
            FormDettagli.visualQuantity = 0
        Else
            FormDettagli.visualQuantity = 1
        End If
        If dialogForm.ChbProgressive.CheckState = CheckState.Unchecked Then
            FormDettagli.visualProgressive = 0
        Else
            FormDettagli.visualProgressive = 1
        End If
        If dialogForm.ChbPriceAmount.CheckState = CheckState.Unchecked Then
            FormDettagli.visualPriceAmount = 0
        Else
            FormDettagli.visualPriceAmount = 1
        End If

        FormDettagli.CategoryItem = String.Empty
        If dialogForm.ChbCategory.CheckState = CheckState.Unchecked Then
            FormDettagli.visualCategory = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbCategory.CheckState = CheckState.Checked Then
            FormDettagli.visualCategory = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualCategory = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.CategoryItem = dialogForm.CategoryItem
        End If
        ' Product and customer filters carry two values each, at indexes 0 and 1, which are
        ' cleared and copied together.
        FormDettagli.ProductItem(0) = String.Empty
        FormDettagli.ProductItem(1) = String.Empty
        If dialogForm.ChbProduct.CheckState = CheckState.Unchecked Then
            FormDettagli.visualProduct = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbProduct.CheckState = CheckState.Checked Then
            FormDettagli.visualProduct = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualProduct = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.ProductItem(0) = dialogForm.ProductItem(0)
            FormDettagli.ProductItem(1) = dialogForm.ProductItem(1)
        End If

        FormDettagli.CustomerItem(0) = String.Empty
        FormDettagli.CustomerItem(1) = String.Empty
        If dialogForm.ChbCustomer.CheckState = CheckState.Unchecked Then
            FormDettagli.visualCustomer = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbCustomer.CheckState = CheckState.Checked Then
            FormDettagli.visualCustomer = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualCustomer = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.CustomerItem(0) = dialogForm.CustomerItem(0)
            FormDettagli.CustomerItem(1) = dialogForm.CustomerItem(1)
        End If

        ' The ten free-text filters follow the same three-state rule, with box ChbFreetextNN
        ' driving FreetextItem(NN - 1).
        FormDettagli.FreetextItem(0) = String.Empty
        If dialogForm.ChbFreetext01.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext01 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext01.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext01 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext01 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(0) = dialogForm.FreetextItem(0)
        End If
        FormDettagli.FreetextItem(1) = String.Empty
        If dialogForm.ChbFreetext02.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext02 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext02.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext02 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext02 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(1) = dialogForm.FreetextItem(1)
        End If
        FormDettagli.FreetextItem(2) = String.Empty
        If dialogForm.ChbFreetext03.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext03 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext03.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext03 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext03 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(2) = dialogForm.FreetextItem(2)
        End If
        FormDettagli.FreetextItem(3) = String.Empty
        If dialogForm.ChbFreetext04.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext04 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext04.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext04 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext04 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(3) = dialogForm.FreetextItem(3)
        End If
        FormDettagli.FreetextItem(4) = String.Empty
        If dialogForm.ChbFreetext05.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext05 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext05.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext05 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext05 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(4) = dialogForm.FreetextItem(4)
        End If
        FormDettagli.FreetextItem(5) = String.Empty
        If dialogForm.ChbFreetext06.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext06 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext06.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext06 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext06 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(5) = dialogForm.FreetextItem(5)
        End If
        FormDettagli.FreetextItem(6) = String.Empty
        If dialogForm.ChbFreetext07.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext07 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext07.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext07 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext07 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(6) = dialogForm.FreetextItem(6)
        End If
        FormDettagli.FreetextItem(7) = String.Empty
        If dialogForm.ChbFreetext08.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext08 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext08.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext08 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext08 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(7) = dialogForm.FreetextItem(7)
        End If
        FormDettagli.FreetextItem(8) = String.Empty
        If dialogForm.ChbFreetext09.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext09 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext09.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext09 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext09 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(8) = dialogForm.FreetextItem(8)
        End If
        FormDettagli.FreetextItem(9) = String.Empty
        If dialogForm.ChbFreetext10.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext10 = DettagliFilterOptions.NO_FILTER
        ElseIf dialogForm.ChbFreetext10.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext10 = DettagliFilterOptions.POSITIVO_FILTER
        Else
            FormDettagli.visualFreetext10 = DettagliFilterOptions.NEGATIVO_FILTER
            FormDettagli.FreetextItem(9) = dialogForm.FreetextItem(9)
        End If
        ' The dialog is disposed only after all its values have been read.
        dialogForm.Dispose()

        ' A closed FormDettagli is opened maximized as an MDI child of FormMain. An open one
        ' reapplies its columns and comes to the front.
        If (FormMain.ChildIsOpen(FormDettagli) = False) Then
            FormDettagli.FormState = System.Windows.Forms.FormWindowState.Maximized
            FormDettagli.MdiParent = FormMain
            FormDettagli.Show()
        Else
            FormDettagli.SetColumns()
            FormDettagli.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Flips the grid between read-only and editable. The column swap is done by the
    ''' ReadOnlyChanged handler.
    ''' </summary>
    Private Sub EnableEditToolStrip_Click(sender As System.Object, e As System.EventArgs) Handles EnableEditToolStrip.Click
        If DataGridTransactions.ReadOnly Then
            DataGridTransactions.ReadOnly = False
        Else
            DataGridTransactions.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Each lookup field has two grid columns, a plain one and a Box one, and only one of each pair
    ''' is visible. The newly visible column takes the other's display index and width, so the swap
    ''' keeps the user's layout. The scale and type combo columns show no drop-down button while the
    ''' grid is read-only.
    ''' </summary>
    Private Sub DataGridTransactions_ReadOnlyChanged(sender As Object, e As System.EventArgs) Handles DataGridTransactions.ReadOnlyChanged
        If DataGridTransactions.ReadOnly Then
            EnableEditToolStrip.Text = MyTranslationManager.tr("Abilita modifiche") + "..."
            EnableEditToolStrip.Image = My.Resources.EditDisabled
            ColumnScale.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
            ColumnType.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
            ColumnMode.DisplayIndex = ColumnModeBox.DisplayIndex
            ColumnMode.Width = ColumnModeBox.Width
            ColumnMode.Visible = True
            ColumnModeBox.Visible = False
            ColumnCategory.DisplayIndex = ColumnCategoryBox.DisplayIndex
            ColumnCategory.Width = ColumnCategoryBox.Width
            ColumnCategory.Visible = True
            ColumnCategoryBox.Visible = False
            ColumnProductCode.DisplayIndex = ColumnProductCodeBox.DisplayIndex
            ColumnProductCode.Width = ColumnProductCodeBox.Width
            ColumnProductCode.Visible = True
            ColumnProductCodeBox.Visible = False
            ColumnProduct.DisplayIndex = ColumnProductBox.DisplayIndex
            ColumnProduct.Width = ColumnProductBox.Width
            ColumnProduct.Visible = True
            ColumnProductBox.Visible = False
            ColumnCustomerCode.DisplayIndex = ColumnCustomerCodeBox.DisplayIndex
            ColumnCustomerCode.Width = ColumnCustomerCodeBox.Width
            ColumnCustomerCode.Visible = True
            ColumnCustomerCodeBox.Visible = False
            ColumnCustomer.DisplayIndex = ColumnCustomerBox.DisplayIndex
            ColumnCustomer.Width = ColumnCustomerBox.Width
            ColumnCustomer.Visible = True
            ColumnCustomerBox.Visible = False
        Else
            EnableEditToolStrip.Text = MyTranslationManager.tr("Disabilita modifiche") + "..."
            EnableEditToolStrip.Image = My.Resources.EditEnabled
            ColumnScale.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            ColumnType.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            ColumnModeBox.DisplayIndex = ColumnMode.DisplayIndex
            ColumnModeBox.Width = ColumnMode.Width
            ColumnMode.Visible = False
            ColumnModeBox.Visible = True
            ColumnCategoryBox.DisplayIndex = ColumnCategory.DisplayIndex
            ColumnCategoryBox.Width = ColumnCategory.Width
            ColumnCategory.Visible = False
            ColumnCategoryBox.Visible = True
            ColumnProductCodeBox.DisplayIndex = ColumnProductCode.DisplayIndex
            ColumnProductCodeBox.Width = ColumnProductCode.Width
            ColumnProductCode.Visible = False
            ColumnProductCodeBox.Visible = True
            ColumnProductBox.DisplayIndex = ColumnProduct.DisplayIndex
            ColumnProductBox.Width = ColumnProduct.Width
            ColumnProduct.Visible = False
            ColumnProductBox.Visible = True
            ColumnCustomerCodeBox.DisplayIndex = ColumnCustomerCode.DisplayIndex
            ColumnCustomerCodeBox.Width = ColumnCustomerCode.Width
            ColumnCustomerCode.Visible = False
            ColumnCustomerCodeBox.Visible = True
            ColumnCustomerBox.DisplayIndex = ColumnCustomer.DisplayIndex
            ColumnCustomerBox.Width = ColumnCustomer.Width
            ColumnCustomer.Visible = False
            ColumnCustomerBox.Visible = True
        End If
    End Sub

    Private Sub PrintPreviewToolStrip_Click(sender As System.Object, e As System.EventArgs) Handles PrintPreviewToolStrip.Click
        Print(True)
    End Sub

    Private Sub PrintToolStrip_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStrip.Click
        Print(False)
    End Sub

    ''' <summary>
    ''' Prints or previews the grid as shown, with totals on net, tare, quantity and amount. If the
    ''' grid is sorted on a visible column other than the date, that column is also passed as
    ''' SortingTotal. An empty grid shows only a message.
    ''' </summary>
    Private Sub Print(ByVal preview As Boolean)
        If DataGridTransactions.RowCount > 0 Then
            Dim ReportManagement As New ReportManagement
            ReportManagement.DataGrid = DataGridTransactions
            ReportManagement.SetColumnsWithTotal({ColumnNet.Index, ColumnTare.Index, ColumnQuantity.Index, ColumnAmount.Index})
            If DataGridTransactions.SortedColumn IsNot Nothing Then
                If DataGridTransactions.SortedColumn.Visible Then
                    Dim index As Integer = DataGridTransactions.SortedColumn.Index
                    If index <> ColumnDateTime.Index Then ReportManagement.SortingTotal = index
                End If
            End If
            ReportManagement.Title = MyTranslationManager.tr("Transazioni")
            ' With fewer than two selected rows, the title adds the start date from DateTimeDate.
            If (DataGridTransactions.SelectedRows.Count < 2) Then
                ReportManagement.Title = ReportManagement.Title + " " + MyTranslationManager.tr("dal") + " " + DateTimeDate.Value.Date.ToLongDateString
            End If
            If preview Then
                ReportManagement.Preview(0)
            Else
                ReportManagement.Print(0)
            End If
        Else
            MsgBox(MyTranslationManager.tr("Nessuna transazione da stampare") + " .    ", MsgBoxStyle.Information)
        End If
    End Sub


End Class
