' Sets up a stock movement window that lists incoming and outgoing transactions in two grids. On
' load it translates every caption through tr, fills the device and free-text tables, and sets the
' date range, grouping mode and filter checkbox from saved settings. It then calls SetColumns and
' restores each grid's column widths and order from stored lists. The form is minimized during
' load, and the Shown handler cascades the main window's child forms and then sets the final
' window state.
Partial Public Class FormGiacenze
    Inherits System.Windows.Forms.Form

    Private Sub FormGiacenze_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TRADUZIONE LINGUAGGIO
        Text = tr("Carico/Scarico Merce")
        ToolTip1.SetToolTip(BtnHideProducts, tr("Nascondi prodotti") & "...")
        ToolTip1.SetToolTip(BtnPreview, tr("Anteprima di stampa"))
        ToolTip1.SetToolTip(BtnPreviewInput, tr("Anteprima di stampa"))
        ToolTip1.SetToolTip(BtnPreviewOutput, tr("Anteprima di stampa"))
        ToolTip1.SetToolTip(BtnPrint, tr("Stampa"))
        ToolTip1.SetToolTip(BtnPrintInput, tr("Stampa"))
        ToolTip1.SetToolTip(BtnPrintOutput, tr("Stampa"))
        ToolTip1.SetToolTip(BtnRefresh, tr("Aggiorna dati"))

        ChbOnlyManagedTransactions.Text = tr("Mostra solo transazioni evase tramite lettore ottico")
        LblDescrEndDate.Text = tr("al") & ":"
        LblDescrGroupBy.Text = tr("Raggruppa per") & ":"
        LblDescrStartDate.Text = tr("Dal") & ":"
        LblTitleInput.Text = tr("Transazioni in INGRESSO")
        LblTitleOutput.Text = tr("Transazioni in USCITA")

        ColumnTotInputNet.HeaderText = tr("Netto") & " (" & tr("Ingresso") & ")"
        ColumnTotInputTare.HeaderText = tr("Tara") & " (" & tr("Ingresso") & ")"

        ColumnInputDateTime.HeaderText = tr("Data/Ora")
        ColumnInputIdScale.HeaderText = tr("Dispositivo")
        ColumnInputPerUnit.HeaderText = tr("Tipo")
        ColumnInputCategoryName.HeaderText = tr("Categoria")
        ColumnInputProductCode.HeaderText = tr("Codice prodotto")
        ColumnInputProductName.HeaderText = tr("Prodotto")
        ColumnInputCustomerCode.HeaderText = tr("Codice cliente")
        ColumnInputCustomerName.HeaderText = tr("Cliente") & "/" & tr("Fornitore")
        ColumnInputProgressive.HeaderText = tr("ID Pesata")

        ColumnOutputDateTime.HeaderText = tr("Data/Ora")
        ColumnOutputIdScale.HeaderText = tr("Dispositivo")
        ColumnOutputPerUnit.HeaderText = tr("Tipo")
        ColumnOutputCategoryName.HeaderText = tr("Categoria")
        ColumnOutputProductCode.HeaderText = tr("Codice prodotto")
        ColumnOutputProductName.HeaderText = tr("Prodotto")
        ColumnOutputCustomerCode.HeaderText = tr("Codice cliente")
        ColumnOutputCustomerName.HeaderText = tr("Cliente") & "/" & tr("Fornitore")
        ColumnOutputProgressive.HeaderText = tr("ID Pesata")

        ' INIZIO CODICE 
        Me.WindowState = FormWindowState.Minimized
        ' These two tables are filled before the grouping combo and columns are set up below.
        Me.DevicesTableAdapter.Fill(Me.InputDataSet.Devices)
        Me.FreetextTableAdapter.Fill(Me.InputDataSet.Freetext)

        ' Only the date part is kept, so the default range runs from the main form's start date to
        ' today.
        Me.TxbStartDate.Text = FormMain.StartDateTransactions.Date.ToLongDateString()
        Me.TxbEndDate.Text = Now.Date.ToLongDateString()

        Me.groupMode = My.Settings.VisualStockMode

        Me.ChbOnlyManagedTransactions.Checked = My.Settings.OnlyManagedInStock

        ' The saved mode is used directly as the combo index, so it must be within the number of
        ' items in CmbGroupRecords, or the assignment throws.
        Me.CmbGroupRecords.SelectedIndex = groupMode

        ' This runs before the saved widths and order are applied, so those settings act on the
        ' columns as they stand after this call.
        Me.SetColumns()

        ' COLONNE TABELLA CARICO
        For j As Integer = 0 To My.Settings.StockInputColumnSizes_Local.Count - 1
            ' Width entries are positional. For example, with sizes {"120","abc","80"} and two
            ' columns, column 0 becomes 120, column 1 keeps its width, and the third entry is
            ' skipped.
            If j < DataGridInput.ColumnCount = True Then
                Dim data As String = My.Settings.StockInputColumnSizes_Local(j)
                If IsNumeric(data) Then DataGridInput.Columns(j).Width = CInt(data)
            End If
        Next
        For j As Integer = 0 To My.Settings.StockInputColumnIndex_Local.Count - 1
            ' Each stored entry is the display position of the column at that list index. For
            ' example, {"1","0"} gives column 1 display index 0 and column 0 display index 1. A
            ' position that is not found returns -1 and is skipped.
            Dim index As Integer = My.Settings.StockInputColumnIndex_Local.IndexOf(j.ToString)
            If index >= 0 And index < DataGridInput.ColumnCount = True Then
                DataGridInput.Columns(index).DisplayIndex = j
            End If
        Next

        ' COLONNE TABELLA SCARICO
        For j As Integer = 0 To My.Settings.StockOutputColumnSizes_Local.Count - 1
            ' Restores the output grid's widths and order by the same rules as the input grid.
            If j < DataGridOutput.ColumnCount = True Then
                Dim data As String = My.Settings.StockOutputColumnSizes_Local(j)
                If IsNumeric(data) Then DataGridOutput.Columns(j).Width = CInt(data)
            End If
        Next
        For j As Integer = 0 To My.Settings.StockOutputColumnIndex_Local.Count - 1
            Dim index As Integer = My.Settings.StockOutputColumnIndex_Local.IndexOf(j.ToString)
            If index >= 0 And index < DataGridOutput.ColumnCount = True Then
                DataGridOutput.Columns(index).DisplayIndex = j
            End If
        Next

    End Sub

    Private Sub FormGiacenze_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FormMain.LayoutMdi(MdiLayout.Cascade)
        ' Only a stored Maximized value maximizes the form. Any other value gives Normal, so the
        ' minimized state set during load never remains.
        If Me.fState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

    End Sub

End Class
