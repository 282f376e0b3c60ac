Imports PC_Trace

''' <summary>
''' Checks ReportManagement against grids built in memory. Every expected number goes through Shown,
''' so the assertions hold in whatever culture the constructor's first translation sets.
''' </summary>
Public Class ReportManagementTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this translation runs before every test in the
    ''' class.
    ''' </summary>
    Public Sub New()
        ' The first translation sets the culture of the settings, as the program does at start.
        tr("Totale").ToString()
    End Sub

    ' Columns as in the lists: a hidden id, product, net (N3), a hidden tare, amount (C2) and the
    ' empty fill column.
    Private Function MakeGrid(ByVal rows As Object()()) As DataGridView
        ' With AllowUserToAddRows off, the grid holds only the given rows, with no blank new row
        ' after them.
        Dim grid As New DataGridView With {.AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        grid.Columns.Add("ColumnId", "ID")
        grid.Columns.Add("ColumnProduct", "Prodotto")
        grid.Columns.Add("ColumnNet", "Netto")
        grid.Columns.Add("ColumnTare", "Tara")
        grid.Columns.Add("ColumnAmount", "Importo")
        grid.Columns.Add("ColumnEmpty", "")
        grid.Columns("ColumnId").Visible = False
        grid.Columns("ColumnTare").Visible = False
        grid.Columns("ColumnNet").DefaultCellStyle.Format = "N3"
        grid.Columns("ColumnAmount").DefaultCellStyle.Format = "C2"
        For Each row In rows
            grid.Rows.Add(row)
        Next
        Return grid
    End Function

    ' A value as the grid's column formats it.
    Private Function Shown(ByVal grid As DataGridView, ByVal column As String, ByVal value As Decimal) As String
        ' InheritedStyle joins the column's DefaultCellStyle with the grid defaults. That yields
        ' the N3 or C2 format and the current culture's provider, so the expected text matches
        ' what the grid prints.
        Dim style As DataGridViewCellStyle = grid.Columns(column).InheritedStyle
        Return value.ToString(style.Format, style.FormatProvider)
    End Function

    <Fact>
    Public Sub ReportDrawsSubtotalAtEachChangeOfTheSortedColumnAndTheTotalAcrossPages()
        ' With no printer the test fails instead of being skipped.
        Assert.True(Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0, "Mono draws pages only for an installed printer")
        Dim rows As New List(Of Object())
        For i As Integer = 1 To 60
            ' Rows 1 to 40 are "Mele" and 41 to 60 are "Pere". Each has net 1.5, tare 0.25 and
            ' amount 2.
            rows.Add(New Object() {i, If(i <= 40, "Mele", "Pere"), 1.5D, 0.25D, 2D})
        Next
        ' The last row has no amount: it counts as nothing.
        rows.Add(New Object() {61, "Pere", 0.125D, 0.25D, DBNull.Value})
        Dim grid As DataGridView = MakeGrid(rows.ToArray())
        Dim report As New ReportManagement With {.DataGrid = grid, .Title = "Prova", .SortingTotal = grid.Columns("ColumnProduct").Index}
        ' Tare is a total column, but it is hidden, so it never appears in the printed texts.
        report.SetColumnsWithTotal(New Integer() {grid.Columns("ColumnNet").Index, grid.Columns("ColumnTare").Index, grid.Columns("ColumnAmount").Index})

        ' The preview controller draws pages to images, so nothing reaches a physical printer.
        Dim controller As New Drawing.Printing.PreviewPrintController
        report.PrintReport.PrintController = controller
        report.Print(FormPageSettings.TABLE_PAGE_SETTINGS.DETAILS)

        Assert.True(controller.GetPreviewPageInfo().Length > 1)
        Dim lines = report.ReportLines
        ' There are 61 data rows, one subtotal for each of the two products, and the grand total.
        Assert.Equal(61 + 3, lines.Count)
        ' Product, net, amount: the hidden and the empty columns are not printed.
        Assert.Equal(New String() {"Mele", Shown(grid, "ColumnNet", 1.5D), Shown(grid, "ColumnAmount", 2D)}, lines(0).Texts)
        ' Index 40 follows the 40 "Mele" rows: net 40 × 1.5 = 60 and amount 40 × 2 = 80. The
        ' product cell stays blank because the label carries the name.
        Dim subtotal = lines(40)
        Assert.Equal(ReportManagement.LINE_TYPE.SUBTOTAL, subtotal.Kind)
        Assert.Equal(tr("Totale") & " Mele", subtotal.Label)
        Assert.Equal(New String() {"", Shown(grid, "ColumnNet", 60D), Shown(grid, "ColumnAmount", 80D)}, subtotal.Texts)
        Assert.Equal(ReportManagement.LINE_TYPE.ROW, lines(41).Kind)
        ' This is the "Pere" subtotal: net 20 × 1.5 + 0.125 = 30.125, and amount 20 × 2 = 40,
        ' since the DBNull row adds nothing.
        Assert.Equal(New String() {"", Shown(grid, "ColumnNet", 30.125D), Shown(grid, "ColumnAmount", 40D)}, lines(62).Texts)
        Assert.Equal(ReportManagement.LINE_TYPE.TOTAL, lines(63).Kind)
        ' The grand total is 60 + 30.125 = 90.125 net and 80 + 40 = 120 amount.
        Assert.Equal(New String() {"", Shown(grid, "ColumnNet", 90.125D), Shown(grid, "ColumnAmount", 120D)}, lines(63).Texts)
    End Sub

    <Fact>
    Public Sub CsvExportWritesTitleHeadersAndOnlyTheSelectedRowsWithTheChosenSeparator()
        Dim grid As DataGridView = MakeGrid(New Object()() { _
            New Object() {1, "Mele; rosse", 1.5D, 0.25D, 2D}, _
            New Object() {2, "Pere", 2D, 0.25D, 3D}, _
            New Object() {3, "Uva ""bianca""", 0.5D, 0.25D, 1D}})
        ' Rows 0 and 2 are selected, so the middle row must be missing from the file.
        grid.Rows(0).Selected = True
        grid.Rows(2).Selected = True
        Dim report As New ReportManagement With {.DataGrid = grid, .Title = "Dettagli produzione"}
        Dim file As String = IO.Path.GetTempFileName()
        Dim separator As Integer = PC_Trace.My.Settings.CSVFieldSeparator
        Try
            ' A value of 2 gives ';', as the expected lines show. A field holding the separator or
            ' quotes is wrapped in quotes, with its inner quotes doubled.
            PC_Trace.My.Settings.CSVFieldSeparator = 2
            report.WriteFile(file, 3)
            Assert.Equal(New String() {"Dettagli produzione", "Prodotto;Netto;Importo", _
                                       """Mele; rosse"";" & Shown(grid, "ColumnNet", 1.5D) & ";" & Shown(grid, "ColumnAmount", 2D), _
                                       """Uva """"bianca"""""";" & Shown(grid, "ColumnNet", 0.5D) & ";" & Shown(grid, "ColumnAmount", 1D)}, _
                         IO.File.ReadAllLines(file))
        Finally
            ' The setting is restored, and the temp file removed, even when the assertion fails.
            PC_Trace.My.Settings.CSVFieldSeparator = separator
            IO.File.Delete(file)
        End Try
    End Sub

End Class
