' A maintenance form for four related tables (products, customers, categories and free texts).
' Each shown as a grid bound through its own binding source to a shared DataSetMain. On load every
' caption, header and tooltip passes through tr, the four tables are filled from their table
' adapters, and the product columns are reshaped according to FormMain.ScaleProgram before
' SetControls applies length limits and the non-admin lock-down. The fileSaved flag is the shared
' state tying edits to storage: RequestSave prompts only while it is False, then either
' SaveArchive writes every table and refreshes FormMain's own copies, or RestoreArchive reloads
' them and returns each grid to its former row. InitializeList overwrites a fixed number of rows
' of one table with default values, leaving them unsaved in the dataset.
Partial Public Class FormArchivio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captions are set before the tables are filled, so the grids are already labelled when data
    ''' arrives; the form stays minimized here until the Shown handler applies the stored window
    ''' state.
    ''' </summary>
    Private Sub FormArchivio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = tr("Archivio Bilance")
        UndoToolStrip.Text = tr("Annulla Modifiche")
        SaveToolStrip.Text = tr("Salva")
        OptionsToolStrip.Text = tr("Opzioni...")
        PrintToolStrip.Text = tr("Stampa archivio selezionato")
        PrintPreviewToolStrip.Text = tr("Anteprima di stampa...")
        CutToolStrip.Text = tr("Taglia")
        CopyToolStrip.Text = tr("Copia")
        PasteToolStrip.Text = tr("Incolla")
        ReadToolStrip.Text = tr("Importazione...")
        WriteToolStrip.Text = tr("Trasmissione...")
        '
        ReadRecordToolStrip.Text = tr("Importa")
        ReadProductsToolStrip.Text = tr("Importa Archivio Prodotti")
        ReadCustomersToolStrip.Text = tr("Importa Archivio Clienti")
        ReadCategoriesToolStrip.Text = tr("Importa Archivio Categorie")
        ReadFreetextToolStrip.Text = tr("Importa Testi Liberi")
        ReadAllToolStrip.Text = tr("Importa Tutto")
        WriteRecordToolStrip.Text = tr("Trasmetti")
        WriteProductsToolStrip.Text = tr("Trasmetti Archivio Prodotti")
        WriteCustomersToolStrip.Text = tr("Trasmetti Archivio Clienti")
        WriteCategoriesToolStrip.Text = tr("Trasmetti Archivio Categorie")
        WriteFreetextToolStrip.Text = tr("Trasmetti Testi Liberi")
        WriteAllToolStrip.Text = tr("Trasmetti Tutto")
        '
        LblProductsButton.Text = tr("PRODOTTI")
        LblCustomersButton.Text = tr("CLIENTI")
        LblCategoriesButton.Text = tr("CATEGORIE")
        LblFreetextButton.Text = tr("TESTI LIBERI")
        LblDescrProductPage.Text = tr("Sezione :")
        ' Items are replaced by index, so CmbProductPage must already hold at least ten items; for
        ' i = 0 the item becomes the translated "PAGINA" followed by " 1".
        For i As Integer = 0 To 9
            CmbProductPage.Items(i) = tr("PAGINA") & " " & (i + 1).ToString
        Next
        LblDescriptionsEnabled.Text = tr("Abilita Descrizioni Aggiuntive")
        '
        ToolTip1.SetToolTip(BtnSearchProduct, tr("Ricerca prodotto..."))
        ToolTip1.SetToolTip(BtnSearchCustomer, tr("Ricerca cliente..."))
        ToolTip1.SetToolTip(BtnSearchCategory, tr("Ricerca categoria..."))
        '
        ColumnProductId.HeaderText = tr("No.")
        ColumnProductCode.HeaderText = tr("Codice")
        ColumnProductName.HeaderText = tr("Nome")
        ColumnProductTare.HeaderText = tr("Tara")
        ColumnProductPrice.HeaderText = tr("Prezzo")
        ColumnProductExpiry.HeaderText = tr("Scadenza")
        ColumnProductMode.HeaderText = tr("Tipo")
        ColumnProductUnitWeight.HeaderText = tr("Netto (e)")
        ColumnProductEan.HeaderText = tr("Codice EAN")
        ColumnProductPrintFormat.HeaderText = tr("Stampa")
        ColumnProductCategoryId.HeaderText = tr("N°")
        ColumnProductCategoryIdName.HeaderText = tr("Categoria")
        ColumnProductCustomerId.HeaderText = tr("N°")
        ColumnProductCustomerIdName.HeaderText = tr("Cliente Associato")
        ColumnProductDescriptions.HeaderText = tr("Descrizioni")
        '
        ColumnProductCode.ToolTipText = tr("Codice prodotto")
        ColumnProductName.ToolTipText = tr("Nome prodotto")
        ColumnProductTare.ToolTipText = tr("Tara associata")
        ColumnProductPrice.ToolTipText = tr("Prezzo prodotto")
        ColumnProductExpiry.ToolTipText = tr("Giorni validità prodotto")
        ColumnProductMode.ToolTipText = tr("Tipo di vendita a peso o a corpo")
        ColumnProductUnitWeight.ToolTipText = tr("Peso nominale per vendita a corpo")
        ColumnProductEan.ToolTipText = tr("Codice per barcode EAN-13")
        ColumnProductPrintFormat.ToolTipText = tr("Numero formato stampa associato")
        ColumnProductCategoryId.ToolTipText = tr("Numero categoria prodotto")
        ColumnProductCategoryIdName.ToolTipText = tr("Categoria prodotto")
        ColumnProductCustomerId.ToolTipText = tr("Numero cliente associato al prodotto")
        ColumnProductCustomerIdName.ToolTipText = tr("Cliente associato al prodotto")
        ColumnProductDescriptions.ToolTipText = tr("Descrizioni aggiuntive prodotto")
        '
        ColumnCustomerId.HeaderText = tr("No.")
        ColumnCustomerCode.HeaderText = tr("Codice")
        ColumnCustomerName.HeaderText = tr("Nome Cliente")
        ColumnCustomerAddress.HeaderText = tr("Indirizzo")
        ColumnCustomerCity.HeaderText = tr("Città")
        ColumnCustomerIva.HeaderText = tr("P. Iva/Cod. Fiscale")
        '
        ColumnCustomerCode.ToolTipText = tr("Codice cliente")
        ColumnCustomerName.ToolTipText = tr("Nominativo o descrizione cliente")
        ColumnCustomerAddress.ToolTipText = tr("Indirizzo cliente  (Via/P.za, n° civico)")
        ColumnCustomerCity.ToolTipText = tr("Citta cliente  (CAP, città, località)")
        ColumnCustomerIva.ToolTipText = tr("Partita IVA o codice fiscale cliente")
        '
        ColumnCategoryId.HeaderText = tr("No.")
        ColumnCategoryName.HeaderText = tr("Nome Categoria")
        ColumnCategoryName.ToolTipText = tr("Nome o descrizione della categoria")
        '
        ColumnFreetextId.HeaderText = tr("No.")
        ColumnFreetextHead.HeaderText = tr("Descrizione")
        ColumnFreetextText.HeaderText = tr("Testo Corrente")
        ColumnFreetextHead.ToolTipText = tr("Intestazione del testo libero")
        ColumnFreetextText.ToolTipText = tr("Testo attualmente selezionato")
        '
        CutContextMenu.Text = tr("Taglia")
        CopyContextMenu.Text = tr("Copia")
        PasteContextMenu.Text = tr("Incolla")
        WriteRecordContextMenu.Text = tr("Trasmetti selezionati")
        ReadRecordContextMenu.Text = tr("Importa Selezionati")
        SelectAllContextMenu.Text = tr("Seleziona Tutto")
        '
        Me.WindowState = FormWindowState.Minimized
        Me.FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
        Me.CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
        Me.CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
        Me.ProductsTableAdapter.Fill(Me.DataSetMain.Products)
        Me.Descriptions = My.Settings.DescriptionsEnabled
        ' The freshly filled tables match storage, so the flag starts True and RequestSave will
        ' not prompt until it becomes False.
        fileSaved = True
        ' With ScaleProgram = 1 the price column holds an average unit weight in grams (no number
        ' format, up to nine characters) and the expiry column a tolerance percentage shown with
        ' one decimal; otherwise they hold a price formatted N2 (six characters) and whole days of
        ' validity.
        If FormMain.ScaleProgram = 1 Then
            ColumnProductPrice.HeaderText = tr("P.M.U.") & " ( g )"
            ColumnProductPrice.ToolTipText = tr("Peso medio unitario")
            ColumnProductPrice.DefaultCellStyle.Format = ""
            ColumnProductPrice.DefaultCellStyle.NullValue = "0"
            ColumnProductPrice.MaxInputLength = 9
            ColumnProductExpiry.HeaderText = tr("Tolleranza")
            ColumnProductExpiry.ToolTipText = tr("Percentuale di tolleranza sulla quantità")
            ColumnProductExpiry.DefaultCellStyle.Format = "N1"
            ColumnProductExpiry.DefaultCellStyle.NullValue = "0"
            '
            Dim ds As New DataSet
            ds.Tables.Add(ColumnProductMode.Name)
            ds.Tables(ColumnProductMode.Name).Columns.Add("ID", Type.GetType("System.Int32"))
            ds.Tables(ColumnProductMode.Name).Columns.Add("VALUES", Type.GetType("System.String"))
            ' Rows.Add copies the array's values into a new row, which is why the same val array
            ' can be changed and added again for the second entry.
            Dim val(1) As Object : val(0) = 0 : val(1) = PESO
            ds.Tables(ColumnProductMode.Name).Rows.Add(val)
            val(0) = 1 : val(1) = PEZZI
            ds.Tables(ColumnProductMode.Name).Rows.Add(val)
            ColumnProductMode.DataPropertyName = "Mode"
            ColumnProductMode.DataSource = ds.Tables(ColumnProductMode.Name)
            ColumnProductMode.DisplayMember = "VALUES"
            ColumnProductMode.ValueMember = "ID"
            ColumnProductMode.HeaderText = tr("Modo")
            ColumnProductMode.ToolTipText = tr("Memorizzazione automatica In base al peso o al n° pezzi")
            ColumnProductUnitWeight.HeaderText = tr("Quantità")
            ColumnProductUnitWeight.ToolTipText = tr("Quantità In peso o pezzi per memorizzazione automatica")
            ColumnProductUnitWeight.DefaultCellStyle.Format = String.Empty
            ColumnProductUnitWeight.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Else
            ColumnProductPrice.HeaderText = tr("Prezzo")
            ColumnProductPrice.ToolTipText = tr("Prezzo prodotto")
            ColumnProductPrice.DefaultCellStyle.Format = "N2"
            ColumnProductPrice.DefaultCellStyle.NullValue = "0"
            ColumnProductPrice.MaxInputLength = 6
            ColumnProductExpiry.HeaderText = tr("Scadenza")
            ColumnProductExpiry.ToolTipText = tr("Giorni validità prodotto")
            ColumnProductExpiry.DefaultCellStyle.Format = "N0"
            ColumnProductExpiry.DefaultCellStyle.NullValue = "0"
            '
            Dim ds As New DataSet
            ds.Tables.Add(ColumnProductMode.Name)
            ds.Tables(ColumnProductMode.Name).Columns.Add("ID", Type.GetType("System.Int32"))
            ds.Tables(ColumnProductMode.Name).Columns.Add("VALUES", Type.GetType("System.String"))
            Dim val(1) As Object : val(0) = 0 : val(1) = PESO
            ds.Tables(ColumnProductMode.Name).Rows.Add(val)
            val(0) = 1 : val(1) = CORPO
            ds.Tables(ColumnProductMode.Name).Rows.Add(val)
            ColumnProductMode.DataPropertyName = "Mode"
            ColumnProductMode.DataSource = ds.Tables(ColumnProductMode.Name)
            ColumnProductMode.DisplayMember = "VALUES"
            ColumnProductMode.ValueMember = "ID"
            ColumnProductMode.HeaderText = tr("Tipo")
            ColumnProductMode.ToolTipText = tr("Tipo di vendita a peso o a corpo")
            ColumnProductUnitWeight.HeaderText = tr("Netto") & " ( e )"
            ColumnProductUnitWeight.ToolTipText = tr("Peso nominale per vendita a corpo")
            ' The net weight format follows currentDecimals: with currentDecimals = 3 the format
            ' is "N3" and 1.5 shows as 1.500.
            ColumnProductUnitWeight.DefaultCellStyle.Format = "N" & currentDecimals.ToString
            ColumnProductUnitWeight.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If
        ' Called last, so its tare format and the unit weight input limit apply after the branch
        ' above has set the other column styles.
        SetControls()
    End Sub

    Private Sub FormArchivio_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Cascading first places the form among the other MDI children; only then is it restored
        ' or maximized according to fState.
        FormMain.LayoutMdi(MdiLayout.Cascade)
        If fState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        ' Mono anchors the hidden lists to the panel's size at their first layout, not to the designer's,
        ' and they show collapsed: they take the shown list's bounds once the window has its size.
        GrbCustomers.Bounds = GrbProducts.Bounds : GrbCategories.Bounds = GrbProducts.Bounds : GrbFreetext.Bounds = GrbProducts.Bounds
    End Sub

    ''' <summary>
    ''' The columns and menu entries made visible here are switched on unconditionally; the
    ''' lock-down block only turns editing off and does not turn it back on.
    ''' </summary>
    Public Sub SetControls()
        PnlCategoriesButton.Visible = True
        ReadCategoriesToolStrip.Visible = True
        WriteCategoriesToolStrip.Visible = True
        '
        ColumnProductCategoryId.Visible = True
        ColumnProductCategoryIdName.Visible = True
        ColumnProductCustomerId.Visible = True
        ColumnProductCustomerIdName.Visible = True
        '
        ColumnProductTare.DefaultCellStyle.Format = "N" & currentDecimals.ToString
        ' These MaxInputLength values cap what can be typed in the grid cells: 12 for codes, 36
        ' for names and addresses, 24 for city, 16 for the tax code, 7 for unit weight.
        ColumnProductCode.MaxInputLength = 12
        ColumnProductName.MaxInputLength = 36
        ColumnProductUnitWeight.MaxInputLength = 7
        ColumnCustomerCode.MaxInputLength = 12
        ColumnCustomerName.MaxInputLength = 36
        ColumnCustomerAddress.MaxInputLength = 36
        ColumnCustomerCity.MaxInputLength = 24
        ColumnCustomerIva.MaxInputLength = 16
        '
        If Not FormMain.UserAdmin Then
            DataGridProducts.ReadOnly = True
            DataGridCustomers.ReadOnly = True
            DataGridCategories.ReadOnly = True
            DataGridFreetext.ReadOnly = True
            UndoToolStrip.Enabled = False
            SaveToolStrip.Enabled = False
            OptionsToolStrip.Enabled = False
            CutToolStrip.Enabled = False
            CopyToolStrip.Enabled = False
            PasteToolStrip.Enabled = False
            ReadToolStrip.Enabled = False
            CutContextMenu.Enabled = False
            CopyContextMenu.Enabled = False
            PasteContextMenu.Enabled = False
            ReadRecordContextMenu.Enabled = False
        End If
        '
        If FormMain.MemoryExpansion Then
            PnlProductPage.Visible = True
            CmbProductPage.SelectedIndex = FormMain.CurrentPageProduct
        Else
            CmbProductPage.SelectedIndex = 0
            PnlProductPage.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens when fileSaved is True; on an unsaved archive the form is brought forward so
    ''' the question is seen, Yes saves and No reloads from storage, discarding the edits.
    ''' </summary>
    Private Sub RequestSave()
        If Not fileSaved Then
            Me.BringToFront()
            Dim response As MsgBoxResult
            response = MsgBox(tr("L'archivio contiene modifiche non salvate.  Salvare le modifiche?"), vbYesNo)
            If response = vbYes Then
                SaveArchive()
            Else
                RestoreArchive()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The tables are saved in a fixed order and the first exception stops the rest: tables already
    ''' written stay written, fileSaved stays False and only the message is shown. The cursor is
    ''' reset on both paths.
    ''' </summary>
    Private Overloads Sub SaveArchive()
        Cursor.Current = Cursors.WaitCursor
        Try
            SaveProducts()
            SaveCustomers()
            SaveCategories()
            SaveFreetext()
            fileSaved = True
        Catch exp As Exception
            Me.BringToFront()
            MsgBox(exp.Message, MsgBoxStyle.Information)
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Validate, then the grid's EndEdit and the binding source's EndEdit, push a pending cell
    ''' value into the DataRow so that Update writes it. FormMain's own Products table is refilled
    ''' so it sees the saved data.
    ''' </summary>
    Private Sub SaveProducts()
        Me.Validate()
        ' Mono's Validate does nothing, so each grid also ends its own cell edit.
        Me.DataGridProducts.EndEdit()
        Me.ProductsBindingSource.EndEdit()
        Me.ProductsTableAdapter.Update(Me.DataSetMain.Products)
        FormMain.ProductsTableAdapter.Fill(FormMain.DataSetMain.Products)
    End Sub

    ''' <summary>
    ''' Same commit-then-update sequence as SaveProducts, applied to the customer table and
    ''' FormMain's customer copy.
    ''' </summary>
    Private Sub SaveCustomers()
        Me.Validate()
        Me.DataGridCustomers.EndEdit()
        Me.CustomersBindingSource.EndEdit()
        Me.CustomersTableAdapter.Update(Me.DataSetMain.Customers)
        FormMain.CustomersTableAdapter.Fill(FormMain.DataSetMain.Customers)
    End Sub

    ''' <summary>
    ''' Same commit-then-update sequence as SaveProducts, applied to the category table and
    ''' FormMain's category copy.
    ''' </summary>
    Private Sub SaveCategories()
        Me.Validate()
        Me.DataGridCategories.EndEdit()
        Me.CategoriesBindingSource.EndEdit()
        Me.CategoriesTableAdapter.Update(Me.DataSetMain.Categories)
        FormMain.CategoriesTableAdapter.Fill(FormMain.DataSetMain.Categories)
    End Sub

    ''' <summary>
    ''' Same commit-then-update sequence as SaveProducts, applied to the free text table.
    ''' </summary>
    Private Sub SaveFreetext()
        Me.Validate()
        Me.DataGridFreetext.EndEdit()
        Me.FreetextBindingSource.EndEdit()
        Me.FreetextTableAdapter.Update(Me.DataSetMain.Freetext)
        FormMain.FreetextTableAdapter.Fill(FormMain.DataSetMain.Freetext)
        ' An open FormPesate rebuilds its columns after the free texts change; a closed one is
        ' left alone.
        If FormMain.ChildIsOpen(FormPesate) Then
            FormPesate.SetColumns()
        End If
    End Sub

    ''' <summary>
    ''' The current row of each list is remembered before reloading, so the user stays on the same
    ''' row number after unsaved edits are thrown away.
    ''' </summary>
    Private Overloads Sub RestoreArchive()
        Dim m As Integer
        Dim c As Integer
        Dim g As Integer
        Dim f As Integer
        m = ProductsBindingSource.Position
        c = CustomersBindingSource.Position
        g = CategoriesBindingSource.Position
        f = FreetextBindingSource.Position
        Me.Validate()
        ' Mono's Validate does nothing, so each grid also ends its own cell edit; one left open
        ' would lose its rows in the reload and fail the move back to the row shown.
        For Each grid As DataGridView In {DataGridProducts, DataGridCustomers, DataGridCategories, DataGridFreetext}
            grid.EndEdit()
        Next
        ' Fill replaces the rows with the stored data, which discards every change not yet written
        ' by Update.
        Me.FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
        Me.CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
        Me.CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
        Me.ProductsTableAdapter.Fill(Me.DataSetMain.Products)
        ' BindingSource clamps a position beyond the reloaded rows, so a saved position of 5 in a
        ' table now holding 3 rows lands on row 2.
        ProductsBindingSource.Position = m
        ' CurrentRow is Nothing for an empty grid and for a grid not shown yet, which then has no
        ' row to select.
        If DataGridProducts.CurrentRow IsNot Nothing Then DataGridProducts.CurrentRow.Selected = True
        CustomersBindingSource.Position = c
        If DataGridCustomers.CurrentRow IsNot Nothing Then DataGridCustomers.CurrentRow.Selected = True
        CategoriesBindingSource.Position = g
        If DataGridCategories.CurrentRow IsNot Nothing Then DataGridCategories.CurrentRow.Selected = True
        FreetextBindingSource.Position = f
        If DataGridFreetext.CurrentRow IsNot Nothing Then DataGridFreetext.CurrentRow.Selected = True
        ' Marked saved because the dataset again matches storage after the reload.
        fileSaved = True
    End Sub

    ''' <summary>
    ''' Table 0 to 3 selects products, customers, categories or free texts; any other value changes
    ''' nothing. The values are written through the binding source, so the edits reach the dataset
    ''' but stay unsaved until SaveArchive runs.
    ''' </summary>
    Private Sub InitializeList(ByVal table As Integer)
        Cursor = Cursors.WaitCursor
        Select Case table
            Case 0
                ' The loop reaches index 998, so the product list must already contain at least
                ' 999 rows; with fewer the binding source indexer fails. Rows are blanked in
                ' place, never added or removed.
                For k As Integer = 0 To 998
                    Dim row As DataRowView = ProductsBindingSource(k)
                    row("Code") = String.Empty
                    row("Name") = String.Empty
                    row("Tare") = 0
                    row("Price") = 0
                    row("Expiry") = 0
                    row("Mode") = 0
                    row("UnitWeight") = 0
                    row("Ean") = 0
                    ' Products get "Std" as print format rather than an empty value, and zero for
                    ' every numeric field, including category and customer links.
                    row("PrintFormat") = "Std"
                    row("CategoryId") = 0
                    row("CustomerId") = 0
                    row("Descriptions") = String.Empty
                Next
            Case 1
                For k As Integer = 0 To 998
                    Dim row As DataRowView = CustomersBindingSource(k)
                    row("Code") = String.Empty
                    row("Name") = String.Empty
                    row("Address") = String.Empty
                    row("City") = String.Empty
                    row("Iva") = String.Empty
                Next
            Case 2
                ' Categories are limited to 99 rows (indexes 0 to 98) and free texts to 10 rows,
                ' against 999 for products and customers.
                For k As Integer = 0 To 98
                    Dim row As DataRowView = CategoriesBindingSource(k)
                    row("Name") = String.Empty
                Next
            Case 3
                For k As Integer = 0 To 9
                    Dim row As DataRowView = FreetextBindingSource(k)
                    row("Head") = String.Empty
                    row("Text") = String.Empty
                Next
        End Select
        Me.Cursor = Cursors.Default
    End Sub

End Class
