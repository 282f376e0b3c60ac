Imports <xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet">
Imports <xmlns:x="http://schemas.openxmlformats.org/spreadsheetml/2006/main">

''' <summary>
''' Stampa, anteprima ed esportazione su file di una griglia (lista pesate, dettagli produzione,
''' giacenze). Si stampano le colonne visibili nell'ordine mostrato, con i valori formattati come
''' nella griglia, il totale delle colonne indicate e un subtotale ad ogni cambio di valore della
''' colonna ordinata.
''' </summary>
Public Class ReportManagement

    Friend Enum LINE_TYPE As Integer
        ROW = 0
        SUBTOTAL = 1
        TOTAL = 2
    End Enum

    ''' <summary>
    ''' One line of the report: the texts of the printed columns and, on total lines, the label
    ''' printed before the first total column.
    ''' </summary>
    Friend Class ReportLine
        Public Kind As LINE_TYPE
        Public Label As String
        Public Texts As String()
    End Class

    Friend WithEvents PrintReport As New Printing.PrintDocument
    ''' <summary>
    ''' Built again at every BeginPrint, so a preview refreshed after new page settings starts over.
    ''' </summary>
    Friend ReportLines As New List(Of ReportLine)

    Private reportGrid As DataGridView
    Private reportTitle As String = String.Empty
    Private totalColumns As Integer() = {}
    Private sortingColumn As Integer = -1
    Private currentTable As Integer

    Private printColumns As List(Of DataGridViewColumn)
    Private columnCoord As Single()
    Private columnFormat As StringFormat()
    Private fontZoom As Single = 1
    Private STitlePrint As Drawing.Font
    Private SKeyPrint As Drawing.Font
    Private SBodyPrint As Drawing.Font
    Private countPrintingLine As Integer
    Private countPage As Integer
    Private Const LineLeading As Single = 2
    Private Const ColumnGap As Single = 8

    Public Property DataGrid() As DataGridView
        Get
            Return Me.reportGrid
        End Get
        Set(ByVal value As DataGridView)
            Me.reportGrid = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return Me.reportTitle
        End Get
        Set(ByVal value As String)
            Me.reportTitle = value
        End Set
    End Property

    ''' <summary>
    ''' Index in DataGrid.Columns of the column whose change of value prints a subtotal; -1 none.
    ''' </summary>
    Public Property SortingTotal() As Integer
        Get
            Return Me.sortingColumn
        End Get
        Set(ByVal value As Integer)
            Me.sortingColumn = value
        End Set
    End Property

    ''' <summary>
    ''' Indexes in DataGrid.Columns of the columns summed in the subtotals and in the total.
    ''' </summary>
    Public Sub SetColumnsWithTotal(ByVal columns As Integer())
        Me.totalColumns = columns
    End Sub

    Public Sub Preview(Optional ByVal table As Integer = FormPageSettings.TABLE_PAGE_SETTINGS.DETAILS)
        Me.currentTable = table
        Call Me.SetPageSettings()

        Using PreviewDialog As New PrintPreviewDialog
            PreviewDialog.Text = tr("Anteprima di stampa") & " - " & Me.reportTitle
            PreviewDialog.WindowState = FormWindowState.Maximized
            PreviewDialog.Document = Me.PrintReport
            ' Il pulsante Impostazioni Pagina va nella barra del dialogo: ToolStrip in .NET, ToolBar in
            ' Mono. Le nuove impostazioni ridisegnano subito l'anteprima.
            For Each item As Control In PreviewDialog.Controls
                If TypeOf item Is ToolStrip Then
                    CType(item, ToolStrip).Items.Add(tr("Impostazioni Pagina"), Nothing, Sub() Me.ChangePageSettings(PreviewDialog))
                ElseIf TypeOf item Is ToolBar Then
                    Dim bar As ToolBar = CType(item, ToolBar)
                    Dim button As New ToolBarButton(tr("Impostazioni Pagina"))
                    ' Text under the images would fall out of the bar's height.
                    bar.TextAlign = ToolBarTextAlign.Right
                    bar.Buttons.Add(button)
                    AddHandler bar.ButtonClick, Sub(sender As Object, e As ToolBarButtonClickEventArgs)
                                                    If e.Button Is button Then Me.ChangePageSettings(PreviewDialog)
                                                End Sub
                    ' Mono's Close button stands at a fixed place after the buttons: it moves after the
                    ' new one.
                    For Each closeButton As Button In bar.Controls.OfType(Of Button)()
                        closeButton.Left = button.Rectangle.Right + 4
                    Next
                End If
            Next
            Try
                PreviewDialog.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub

    Public Sub Print(Optional ByVal table As Integer = FormPageSettings.TABLE_PAGE_SETTINGS.DETAILS)
        Me.currentTable = table
        Call Me.SetPageSettings()
        ' Senza stampanti installate la stampa dà solo il messaggio d'errore.
        Try
            Me.PrintReport.Print()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ChangePageSettings(ByVal PreviewDialog As PrintPreviewDialog)
        Using dialogForm As New FormPageSettings With {.Table = Me.currentTable}
            If dialogForm.ShowDialog(PreviewDialog) = DialogResult.OK Then
                Call Me.SetPageSettings()
                PreviewDialog.PrintPreviewControl.InvalidatePreview()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Printer, paper, orientation, margins and font size of the current table, as saved by
    ''' FormPageSettings.
    ''' </summary>
    Private Sub SetPageSettings()
        Using pageSettings As New FormPageSettings
            pageSettings.LoadPageSettings(Me.currentTable)
            ' "<predefinita>" or a printer no longer installed leaves the default printer.
            For Each printer As String In Printing.PrinterSettings.InstalledPrinters
                If printer = pageSettings.Printer Then Me.PrintReport.PrinterSettings.PrinterName = printer
            Next
            Me.PrintReport.DocumentName = Me.reportTitle
            Me.PrintReport.DefaultPageSettings.Landscape = pageSettings.Landscape
            Me.PrintReport.DefaultPageSettings.Margins = pageSettings.Margins
            ' Sizes are kept in portrait order, in hundredths of an inch; the printer's own paper of
            ' the same kind is preferred, CUSTOM matches none.
            Dim size As Size = pageSettings.Sizes(pageSettings.SizeIndex)
            Dim paper As New Printing.PaperSize(pageSettings.KindList(pageSettings.SizeIndex), size.Width, size.Height)
            If Me.PrintReport.PrinterSettings.IsValid Then
                For Each printerPaper As Printing.PaperSize In Me.PrintReport.PrinterSettings.PaperSizes
                    If printerPaper.Kind.ToString() = paper.PaperName Then paper = printerPaper
                Next
            End If
            Me.PrintReport.DefaultPageSettings.PaperSize = paper
            Call SetMonoPage(Me.PrintReport)
            Me.fontZoom = pageSettings.FontZoom
        End Using
    End Sub

    ''' <summary>
    ''' Mono draws every page in the paper's portrait shape: there a landscape page is a paper as
    ''' wide as the sheet is tall. Its printer draws lines in the page unit, but places text in
    ''' points and sizes it at 96 dots to the inch, whatever the unit: at 72 dots to the inch, set
    ''' before the job starts, pixels scaled by 0.72 (SetMonoPageUnit) put both in the hundredths
    ''' of an inch that a page is laid out in, as the preview draws them. Both do nothing on .NET.
    ''' </summary>
    Friend Shared Sub SetMonoPage(ByVal document As Printing.PrintDocument)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        Dim page As Printing.PageSettings = document.DefaultPageSettings
        If page.Landscape AndAlso page.PaperSize.Width < page.PaperSize.Height Then page.PaperSize = New Printing.PaperSize(page.PaperSize.PaperName, page.PaperSize.Height, page.PaperSize.Width)
        page.Landscape = False
        page.PrinterResolution = New Printing.PrinterResolution With {.Kind = Printing.PrinterResolutionKind.Custom, .X = 72, .Y = 72}
    End Sub

    ''' <summary>The printer keeps its graphics from page to page, so the scale is set, not multiplied.</summary>
    Friend Shared Sub SetMonoPageUnit(ByVal document As Printing.PrintDocument, ByVal g As Graphics)
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not document.PrintController.IsPreview Then
            g.PageUnit = GraphicsUnit.Pixel
            g.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Visible columns in display order. The empty fill column at the end of the grids has neither
    ''' header nor data and is left out.
    ''' </summary>
    Private Function ReportColumns() As List(Of DataGridViewColumn)
        Return (From column As DataGridViewColumn In Me.reportGrid.Columns _
                Where column.Visible AndAlso (column.HeaderText <> String.Empty OrElse column.DataPropertyName <> String.Empty) _
                Order By column.DisplayIndex).ToList()
    End Function

    ''' <summary>
    ''' Rows in the grid's order; with two or more rows selected, only those (the callers then leave
    ''' the dates out of the title).
    ''' </summary>
    Private Function ReportRows() As List(Of DataGridViewRow)
        Dim onlySelected As Boolean = Me.reportGrid.SelectedRows.Count >= 2
        Return (From row As DataGridViewRow In Me.reportGrid.Rows _
                Where Not row.IsNewRow AndAlso row.Visible AndAlso (row.Selected OrElse Not onlySelected)).ToList()
    End Function

    ''' <summary>
    ''' The text shown in the grid's cell; a check box prints Sì or No.
    ''' </summary>
    Private Function CellText(ByVal row As DataGridViewRow, ByVal column As DataGridViewColumn) As String
        Dim value As Object = row.Cells(column.Index).FormattedValue
        If TypeOf value Is Boolean Then Return If(CBool(value), tr("Sì"), tr("No"))
        Return Convert.ToString(value)
    End Function

    Private Sub AddTotalLine(ByVal kind As LINE_TYPE, ByVal label As String, ByVal sums As Decimal(), ByVal totals As List(Of Integer))
        Dim line As New ReportLine With {.Kind = kind, .Label = label, .Texts = New String(Me.printColumns.Count - 1) {}}
        For i As Integer = 0 To Me.printColumns.Count - 1
            line.Texts(i) = String.Empty
        Next
        ' Sums take the column's own format, e.g. N3 for weights and C2 for amounts.
        For Each i As Integer In totals
            Dim style As DataGridViewCellStyle = Me.printColumns(i).InheritedStyle
            line.Texts(i) = sums(i).ToString(style.Format, style.FormatProvider)
        Next
        Me.ReportLines.Add(line)
    End Sub

    Private Sub PrintReport_BeginPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles PrintReport.BeginPrint
        Me.printColumns = Me.ReportColumns()
        ' Positions in printColumns of the total columns; hidden ones are not printed.
        Dim totals As New List(Of Integer)
        For i As Integer = 0 To Me.printColumns.Count - 1
            If Array.IndexOf(Me.totalColumns, Me.printColumns(i).Index) >= 0 Then totals.Add(i)
        Next

        Dim grandSums(Me.printColumns.Count - 1) As Decimal
        Dim groupSums(Me.printColumns.Count - 1) As Decimal
        Dim groupValue As String = Nothing
        Me.ReportLines.Clear()
        For Each row As DataGridViewRow In Me.ReportRows()
            ' A change of the sorted column's text closes the group above with its subtotal.
            If totals.Count > 0 AndAlso Me.sortingColumn >= 0 Then
                Dim value As String = Me.CellText(row, Me.reportGrid.Columns(Me.sortingColumn))
                If groupValue IsNot Nothing AndAlso value <> groupValue Then
                    Me.AddTotalLine(LINE_TYPE.SUBTOTAL, tr("Totale") & " " & groupValue, groupSums, totals)
                    groupSums = New Decimal(Me.printColumns.Count - 1) {}
                End If
                groupValue = value
            End If
            Me.ReportLines.Add(New ReportLine With {.Kind = LINE_TYPE.ROW, _
                                                    .Texts = (From column In Me.printColumns Select Me.CellText(row, column)).ToArray()})
            ' The sums are of the values, not of the rounded texts.
            For Each i As Integer In totals
                Dim value As Object = row.Cells(Me.printColumns(i).Index).Value
                If IsNumeric(value) Then
                    grandSums(i) += CDec(value)
                    groupSums(i) += CDec(value)
                End If
            Next
        Next
        If groupValue IsNot Nothing Then Me.AddTotalLine(LINE_TYPE.SUBTOTAL, tr("Totale") & " " & groupValue, groupSums, totals)
        If totals.Count > 0 Then Me.AddTotalLine(LINE_TYPE.TOTAL, tr("Totale generale"), grandSums, totals)

        Me.SBodyPrint = New Drawing.Font("Arial", 10 * Me.fontZoom, FontStyle.Regular, GraphicsUnit.Point)
        Me.SKeyPrint = New Drawing.Font("Arial", 10 * Me.fontZoom, FontStyle.Bold, GraphicsUnit.Point)
        Me.STitlePrint = New Drawing.Font("Arial", 16 * Me.fontZoom, FontStyle.Bold, GraphicsUnit.Point)
        Me.countPrintingLine = 0
        Me.countPage = 0
    End Sub

    ''' <summary>
    ''' Each column is as wide as its longest text; when they do not fit in the page the widest
    ''' are narrowed to one common width and their texts cut, so numbers and short texts stay whole.
    ''' </summary>
    Private Sub SetColumnsCoord(ByVal g As Graphics, ByVal l As Single, ByVal w As Single)
        Dim widths(Me.printColumns.Count - 1) As Single
        ReDim Me.columnFormat(Me.printColumns.Count - 1)
        For i As Integer = 0 To Me.printColumns.Count - 1
            Dim position As Integer = i
            Dim longest As String = Me.ReportLines.Select(Function(line) line.Texts(position)).OrderByDescending(Function(text) text.Length).FirstOrDefault()
            widths(i) = Math.Max(g.MeasureString(Me.printColumns(i).HeaderText, Me.SKeyPrint).Width, _
                                 g.MeasureString(If(longest, String.Empty), Me.SKeyPrint).Width) + ColumnGap
            ' Numbers stay right aligned as in the grid. A text too wide ends in "...": Mono trims
            ' only a text that may wrap (a cell is one line high), and draws a right-aligned text
            ' up to the cell's edge, where the clip would take a piece of its last letter.
            Me.columnFormat(i) = New StringFormat(StringFormatFlags.NoClip) With {.Trimming = StringTrimming.EllipsisCharacter}
            Select Case Me.printColumns(i).InheritedStyle.Alignment
                Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                    Me.columnFormat(i).Alignment = StringAlignment.Far
                Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                    Me.columnFormat(i).Alignment = StringAlignment.Center
            End Select
        Next
        If widths.Sum() > w Then
            Dim sorted As Single() = widths.OrderBy(Function(width) width).ToArray()
            Dim room As Single = w
            Dim common As Single = w
            For k As Integer = 0 To sorted.Length - 1
                common = room / (sorted.Length - k)
                If sorted(k) > common Then Exit For
                room -= sorted(k)
            Next
            For i As Integer = 0 To widths.Length - 1
                widths(i) = Math.Min(widths(i), common)
            Next
        End If
        ReDim Me.columnCoord(Me.printColumns.Count)
        Me.columnCoord(0) = l
        For i As Integer = 0 To Me.printColumns.Count - 1
            Me.columnCoord(i + 1) = Me.columnCoord(i) + widths(i)
        Next
    End Sub

    Private Sub DrawTexts(ByVal g As Graphics, ByVal texts As String(), ByVal font As Drawing.Font, ByVal top As Single)
        For i As Integer = 0 To texts.Length - 1
            Dim cell As New RectangleF(Me.columnCoord(i), top, Me.columnCoord(i + 1) - Me.columnCoord(i) - ColumnGap / 2, font.GetHeight(g))
            If texts(i) <> String.Empty AndAlso cell.Width > 0 Then g.DrawString(texts(i), font, Brushes.Black, cell, Me.columnFormat(i))
        Next
    End Sub

    ''' <summary>
    ''' Prints one page: title and page number, column headers, then the lines from
    ''' countPrintingLine while they fit; HasMorePages continues on the next page.
    ''' </summary>
    Private Sub PrintReport_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles PrintReport.PrintPage
        Call SetMonoPageUnit(Me.PrintReport, e.Graphics)
        Dim w As Single = e.MarginBounds.Width
        Dim l As Single = e.MarginBounds.Left
        Dim nCurrentTop As Single = e.MarginBounds.Top
        Dim lineHeight As Single = Me.SBodyPrint.GetHeight(e.Graphics) + LineLeading * 2

        If Me.countPage = 0 Then Call Me.SetColumnsCoord(e.Graphics, l, w)
        Me.countPage += 1
        ' Rules end with the last column.
        Dim r As Single = Me.columnCoord(Me.printColumns.Count)

        Dim pageText As String = tr("Pagina") & " " & Me.countPage.ToString()
        Dim pageWidth As Single = e.Graphics.MeasureString(pageText, Me.SBodyPrint).Width
        Dim titleFormat As New StringFormat(StringFormatFlags.NoWrap) With {.Trimming = StringTrimming.EllipsisCharacter}
        e.Graphics.DrawString(Me.reportTitle, Me.STitlePrint, Brushes.Black, New RectangleF(l, nCurrentTop, Math.Max(1, w - pageWidth), Me.STitlePrint.GetHeight(e.Graphics)), titleFormat)
        e.Graphics.DrawString(pageText, Me.SBodyPrint, Brushes.Black, l + w - pageWidth, nCurrentTop)
        nCurrentTop += Me.STitlePrint.GetHeight(e.Graphics) + LineLeading * 5

        Me.DrawTexts(e.Graphics, (From column In Me.printColumns Select column.HeaderText).ToArray(), Me.SKeyPrint, nCurrentTop + LineLeading)
        nCurrentTop += lineHeight
        e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, r, nCurrentTop)

        ' At least one line per page, so a page too small still ends.
        Dim linesOnPage As Integer = 0
        Do While Me.countPrintingLine < Me.ReportLines.Count AndAlso (linesOnPage = 0 OrElse nCurrentTop + lineHeight <= e.MarginBounds.Bottom)
            Dim line As ReportLine = Me.ReportLines(Me.countPrintingLine)
            If line.Kind = LINE_TYPE.ROW Then
                Me.DrawTexts(e.Graphics, line.Texts, Me.SBodyPrint, nCurrentTop + LineLeading)
            Else
                ' The label fills the columns before the first total column.
                Dim firstTotal As Integer = Array.FindIndex(line.Texts, Function(text) text <> String.Empty)
                Dim labelWidth As Single = If(firstTotal > 0, Me.columnCoord(firstTotal) - l, w)
                e.Graphics.DrawLine(If(line.Kind = LINE_TYPE.TOTAL, Pens.Black, Pens.Gray), l, nCurrentTop, r, nCurrentTop)
                e.Graphics.DrawString(line.Label, Me.SKeyPrint, Brushes.Black, New RectangleF(l, nCurrentTop + LineLeading, labelWidth, lineHeight), titleFormat)
                Me.DrawTexts(e.Graphics, line.Texts, Me.SKeyPrint, nCurrentTop + LineLeading)
            End If
            nCurrentTop += lineHeight
            Me.countPrintingLine += 1
            linesOnPage += 1
        Loop

        e.HasMorePages = Me.countPrintingLine < Me.ReportLines.Count
    End Sub

    ''' <summary>
    ''' Asks for the file and its type (xls, xlsx, csv or txt) and, for csv and txt, the field
    ''' separator, then writes the title, the headers and the rows of the grid.
    ''' </summary>
    Public Sub ExportToFile()
        Using ExportDataDialog As New SaveFileDialog
            ExportDataDialog.Title = tr("Esportazione Dati")
            ExportDataDialog.Filter = tr("Cartella di lavoro Microsoft Excel") & " (*.xls)|*.xls|" & _
            tr("Cartella di lavoro Microsoft Excel") & " 2007 (*.xlsx)|*.xlsx|" & _
            tr("File CSV") & " (*.csv)|*.csv|" & tr("File di testo") & " (*.txt)|*.txt"
            ExportDataDialog.FilterIndex = My.Settings.ExportDataExtension
            If ExportDataDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            My.Settings.ExportDataExtension = ExportDataDialog.FilterIndex

            If ExportDataDialog.FilterIndex > 2 Then
                ' The dialog's OK closes it with Cancel, so the combo is read whatever it returns.
                ' Its Load relabels the choice, hence the saved one is set after it.
                Using separatorForm As New FormCSVSeparator
                    AddHandler separatorForm.Load, Sub() separatorForm.CmbSeparator.SelectedIndex = My.Settings.CSVFieldSeparator
                    separatorForm.ShowDialog()
                    My.Settings.CSVFieldSeparator = separatorForm.CmbSeparator.SelectedIndex
                End Using
            End If

            Try
                Me.WriteFile(ExportDataDialog.FileName, ExportDataDialog.FilterIndex)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Writes the report to fileName: fileType 1 = xls (Excel 2003 XML), 2 = xlsx, 3 = csv and
    ''' 4 = txt with My.Settings.CSVFieldSeparator (0 comma, 1 tab, 2 semicolon).
    ''' </summary>
    Friend Sub WriteFile(ByVal fileName As String, ByVal fileType As Integer)
        Dim columns As List(Of DataGridViewColumn) = Me.ReportColumns()
        ' Excel gets numbers as numbers; csv and txt get the texts shown in the grid.
        Dim cells As New List(Of Object())
        cells.Add(New Object() {Me.reportTitle})
        cells.Add((From column In columns Select CObj(column.HeaderText)).ToArray())
        For Each row As DataGridViewRow In Me.ReportRows()
            cells.Add((From column In columns _
                       Let value = row.Cells(column.Index).Value _
                       Select If(fileType <= 2 AndAlso IsNumeric(value) AndAlso Not TypeOf value Is String AndAlso Not TypeOf value Is Boolean, _
                                 value, CObj(Me.CellText(row, column)))).ToArray())
        Next

        Dim invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Select Case fileType
            Case 1
                Dim book As XDocument = _
                    <?xml version="1.0" encoding="utf-8"?>
                    <?mso-application progid="Excel.Sheet"?>
                    <ss:Workbook>
                        <ss:Worksheet ss:Name="Report">
                            <ss:Table>
                                <%= From row In cells Select <ss:Row><%= From value In row Select If(TypeOf value Is String, _
                                    <ss:Cell><ss:Data ss:Type="String"><%= value %></ss:Data></ss:Cell>, _
                                    <ss:Cell><ss:Data ss:Type="Number"><%= CDec(value).ToString(invariant) %></ss:Data></ss:Cell>) %></ss:Row> %>
                            </ss:Table>
                        </ss:Worksheet>
                    </ss:Workbook>
                book.Save(fileName, SaveOptions.DisableFormatting)
            Case 2
                ' The smallest workbook Excel opens: one sheet with inline strings, zipped.
                Dim parts As New Dictionary(Of String, XElement) From { _
                    {"[Content_Types].xml", _
                        <Types xmlns="http://schemas.openxmlformats.org/package/2006/content-types">
                            <Default Extension="rels" ContentType="application/vnd.openxmlformats-package.relationships+xml"/>
                            <Default Extension="xml" ContentType="application/xml"/>
                            <Override PartName="/xl/workbook.xml" ContentType="application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml"/>
                            <Override PartName="/xl/worksheets/sheet1.xml" ContentType="application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml"/>
                        </Types>}, _
                    {"_rels/.rels", _
                        <Relationships xmlns="http://schemas.openxmlformats.org/package/2006/relationships">
                            <Relationship Id="rId1" Type="http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument" Target="xl/workbook.xml"/>
                        </Relationships>}, _
                    {"xl/workbook.xml", _
                        <workbook xmlns="http://schemas.openxmlformats.org/spreadsheetml/2006/main" xmlns:r="http://schemas.openxmlformats.org/officeDocument/2006/relationships">
                            <sheets><sheet name="Report" sheetId="1" r:id="rId1"/></sheets>
                        </workbook>}, _
                    {"xl/_rels/workbook.xml.rels", _
                        <Relationships xmlns="http://schemas.openxmlformats.org/package/2006/relationships">
                            <Relationship Id="rId1" Type="http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet" Target="worksheets/sheet1.xml"/>
                        </Relationships>}, _
                    {"xl/worksheets/sheet1.xml", _
                        <x:worksheet>
                            <x:sheetData>
                                <%= From row In cells Select <x:row><%= From value In row Select If(TypeOf value Is String, _
                                    <x:c t="inlineStr"><x:is><x:t><%= value %></x:t></x:is></x:c>, _
                                    <x:c><x:v><%= CDec(value).ToString(invariant) %></x:v></x:c>) %></x:row> %>
                            </x:sheetData>
                        </x:worksheet>}}
                Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
                Try
                    For Each part In parts
                        Dim partName As String = IO.Path.Combine(folder, part.Key)
                        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(partName))
                        part.Value.Save(partName, SaveOptions.DisableFormatting)
                    Next
                    ' The dialog has already asked before overwriting.
                    If IO.File.Exists(fileName) Then IO.File.Delete(fileName)
                    IO.Compression.ZipFile.CreateFromDirectory(folder, fileName)
                Finally
                    IO.Directory.Delete(folder, True)
                End Try
            Case Else
                Dim separator As String = New String() {",", vbTab, ";"}(My.Settings.CSVFieldSeparator)
                ' A field holding the separator, quotes or line breaks goes in quotes.
                Dim lines = From row In cells Select String.Join(separator, _
                                From value In row Let field = Convert.ToString(value) _
                                Select If(field.Contains(separator) OrElse field.Contains("""") OrElse field.Contains(vbLf) OrElse field.Contains(vbCr), _
                                          """" & field.Replace("""", """""") & """", field))
                IO.File.WriteAllLines(fileName, lines, System.Text.Encoding.UTF8)
        End Select
    End Sub

End Class
