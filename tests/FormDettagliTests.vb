' FormDettagli (Dettagli Produzione) against the SQL Server stand-in (tests/SqlServerStandIn.vb).
' The weighings are stored through the program's TransactionsTableAdapter; the window is opened as
' a person opens it, from FormMain's menu through FormFiltraPesate, and every job goes through the
' window's own handlers. The modal windows on the way (filter, preview, save dialog, separator,
' message box) are answered by a timer.
Imports System.IO
Imports PC_Trace
Imports PC_Trace.DataSetMainTableAdapters

''' <summary>
''' Membership in the "SqlServer" xUnit collection makes these tests run one at a time with the
''' other classes of that collection. It also hands the constructor the collection's shared server
''' object, so the program's default forms and settings are never used by two tests at once.
''' </summary>
<Collection("SqlServer")>
Public Class FormDettagliTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so this runs before each one. The
    ''' lists are created only while the Devices table is still empty, but the Reset call, with only
    ''' its last flag set, runs every time.
    ''' </summary>
    Public Sub New(server As SqlServerStandIn)
        ' A database of its own with the lists of a new installation (13 devices, 10 free texts,
        ' ...), pointed at as the program's settings do, and no weighings.
        server.UseNewDatabase("PCTraceDetails")
        ' My.Settings is the program's own settings object, the same one its forms read. A value
        ' written here takes effect for them at once, without being saved first.
        Dim settings = Global.PC_Trace.My.Settings
        settings.MasterProgram = 0
        ' FormMain_Load skips CreateDatabase (integrated security on master) when its file is there.
        File.WriteAllText(Global.PC_Trace.My.Application.Info.DirectoryPath & "\IXDEZO_DB.mdf", "")
        ' Devices is filled only to learn whether this database already holds the lists of a new
        ' installation.
        Dim devices As New DataSetMain
        Call New DevicesTableAdapter().Fill(devices.Devices)
        If devices.Devices.Rows.Count = 0 Then Call New SetEmptyDatabase().Initialize(True, True, True, True, True, False)
        Call New SetEmptyDatabase().Reset(False, False, False, False, False, True)
    End Sub

    ''' <summary>Stores a weighing as FormMain does, through the program's adapter.</summary>
    Private Shared Sub Weigh(time As Date, mode As String, perUnit As String, quantity As Integer, net As Single, tare As Single,
                             price As Decimal, amount As Decimal, user As String, Optional product As String = "Mele")
        ' The arguments follow the adapter's column order. The certificate test reads back "A1"
        ' with the product, "C1 Rossi" as the customer and "Lotto 7" as free text 1, so changing
        ' these literals changes what that test must expect.
        Call New TransactionsTableAdapter().Insert(time, mode, 1, perUnit, quantity, net, tare, price, amount, "Frutta", "A1", product,
                                                   "Lotto 7", "", "", "", "", "", "", "", "", "", "C1", "Rossi", user, 12, False)
    End Sub

    ''' <summary>The filter window: every field off, then setUp, then Chiudi.</summary>
    Private Shared Function Filter(setUp As Action(Of FormFiltraPesate)) As Func(Of Form, Boolean)
        ' The returned function is a window handler for Answering. It returns False for any window
        ' that is not the filter, so it answers nothing else, and it returns True only after it
        ' has closed the filter.
        Return Function(window)
                   Dim dialog = TryCast(window, FormFiltraPesate)
                   If dialog Is Nothing Then Return False
                   ' This is a depth-first walk over all nested controls with an explicit stack.
                   ' It is needed because parent.Controls lists only direct children, and the
                   ' check boxes sit inside containers.
                   Dim boxes As New Stack(Of Control)({dialog})
                   Do While boxes.Count > 0
                       Dim parent As Control = boxes.Pop()
                       For Each child As Control In parent.Controls
                           boxes.Push(child)
                           ' Every column box is cleared first, so a test shows exactly the
                           ' columns its setUp ticks; boxes whose names start with ChbDescr keep
                           ' their state. The tests use Indeterminate together with a combo value
                           ' to filter by that value while still showing its column.
                           If TypeOf child Is CheckBox AndAlso Not child.Name.StartsWith("ChbDescr") Then CType(child, CheckBox).CheckState = CheckState.Unchecked
                       Next
                   Loop
                   ' setUp runs after the clearing, so nothing overwrites its choices. Chiudi then
                   ' closes the modal filter, and the menu handler goes on to fill the details
                   ' window.
                   setUp(dialog)
                   dialog.BtnClose.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' FormMain as the program shows it after the licence check, then Visualizza > Dettagli
    ''' Produzione answered with the filter; the details window is its default instance.
    ''' </summary>
    Private Shared Function OpenDetails(setUp As Action(Of FormFiltraPesate)) As FormDettagli
        ' My.Forms returns the default instance and creates a new one after the previous instance
        ' was closed and disposed, so each test loads a fresh main window.
        Dim main As FormMain = Global.PC_Trace.My.Forms.FormMain
        main.Show()
        ' The menu click blocks inside the modal filter until the Filter handler closes it.
        Assert.Equal(0, Answering(Sub() main.DettagliProduzioneToolStripMenuItem.PerformClick(), Filter(setUp)))
        ' DoEvents runs the messages queued by showing the MDI child before the default details
        ' instance is read back and checked as an open child.
        Application.DoEvents()
        Dim details As FormDettagli = Global.PC_Trace.My.Forms.FormDettagli
        Assert.True(main.ChildIsOpen(details))
        Return details
    End Function

    ''' <summary>
    ''' Every test calls this from Finally, so a failed assertion still leaves no window open for
    ''' the next test.
    ''' </summary>
    Private Shared Sub CloseAll()
        Dim main As FormMain = Global.PC_Trace.My.Forms.FormMain
        For Each child As Form In main.MdiChildren
            child.Close()
        Next
        main.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Mario weighs three times and Luigi once today, and Mario once more two days earlier. That
    ''' earlier weighing stays out of the rows until a test moves the start date back.
    ''' </summary>
    Private Shared Sub WeighToday()
        Dim today As Date = Now.Date
        ' Hours 8 to 11 set the order of today's rows. The certificate test relies on the 10:00
        ' Pere weighing being the third of them.
        Weigh(today.AddHours(8), UtilityFunctions.INPUT, UtilityFunctions.PESO, 1, 120.5F, 10, 2, 241, "Mario")
        ' By the piece: four pieces of 2.5 kg each count as 10 kg.
        Weigh(today.AddHours(9), UtilityFunctions.INPUT, UtilityFunctions.CORPO, 4, 2.5F, 0.5F, 1, 10, "Mario")
        Weigh(today.AddHours(10), UtilityFunctions.OUTPUT, UtilityFunctions.PESO, 1, 45.75F, 5, 2, 91.5D, "Mario", "Pere")
        Weigh(today.AddHours(11), UtilityFunctions.OUTPUT, UtilityFunctions.PESO, 1, 100, 1, 1, 100, "Luigi")
        Weigh(today.AddDays(-2).AddHours(8), UtilityFunctions.INPUT, UtilityFunctions.PESO, 1, 7, 1, 1, 7, "Mario")
    End Sub

    <Fact>
    Public Sub DetailsFromTheMenuShowTheFilteredWeighingsWithInputOutputAndBalance()
        WeighToday()
        Try
            Dim details = OpenDetails(Sub(dialog)
                                          dialog.ChbUser.CheckState = CheckState.Indeterminate
                                          dialog.CmbUser.SelectedItem = "Mario"
                                          dialog.ChbInOut.CheckState = CheckState.Checked
                                          dialog.ChbNet.CheckState = CheckState.Checked
                                          dialog.ChbTare.CheckState = CheckState.Checked
                                          dialog.ChbQuantity.CheckState = CheckState.Checked
                                          dialog.ChbPriceAmount.CheckState = CheckState.Checked
                                          dialog.ChbGross.CheckState = CheckState.Checked
                                          dialog.ChbProgressive.CheckState = CheckState.Checked
                                      End Sub)
            ' Today's weighings of Mario only.
            Assert.Equal(3, details.DataGridTransactions.RowCount)
            ' Only ticked columns are shown. User appears because its box was left Indeterminate
            ' with a value, while Category stays hidden because Filter cleared it.
            Assert.True(details.ColumnUser.Visible AndAlso details.ColumnMode.Visible AndAlso Not details.ColumnCategory.Visible)
            Assert.True(details.ColumnGross.Visible AndAlso details.ColumnProgressive.Visible)
            Assert.True(details.TlpTotalInput.Visible AndAlso details.TlpTotalOutput.Visible)
            ' The input totals count a by-piece weighing as its quantity times the per-piece
            ' value. Net is 120.5 + 4 × 2.5 = 130.5 and tare is 10 + 4 × 0.5 = 12; quantity is 1 +
            ' 4 = 5 and amount is 241 + 10 = 251.
            Assert.Equal(130.5D, details.InputNet)
            Assert.Equal(12D, details.InputTare)
            Assert.Equal(5, details.InputQuantity)
            Assert.Equal(251D, details.InputAmount)
            Assert.Equal(45.75D, details.OutputNet)
            ' The balance is input minus output: net 130.5 − 45.75 = 84.75, tare 12 − 5 = 7,
            ' quantity 5 − 1 = 4 and amount 251 − 91.5 = 159.5.
            Assert.Equal(84.75D, details.TotalNet)
            Assert.Equal(7D, details.TotalTare)
            Assert.Equal(4, details.TotalQuantity)
            Assert.Equal(159.5D, details.TotalAmount)
            ' The result labels hold the balance as text in the current culture, which is why it
            ' is parsed back before comparing.
            Assert.Equal(84.75D, Decimal.Parse(details.LblResultNet.Text))
            Assert.Equal(159.5D, Decimal.Parse(details.LblResultAmount.Text))
            Assert.Equal("kg", details.LblUmResultNet.Text)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AnEarlierStartDateAndANewFilterReloadTheRowsAndTheArrowsMoveThroughThem()
        WeighToday()
        Try
            Dim details = OpenDetails(Sub(dialog)
                                          dialog.ChbInOut.CheckState = CheckState.Checked
                                          dialog.ChbNet.CheckState = CheckState.Checked
                                      End Sub)
            Assert.Equal(4, details.DataGridTransactions.RowCount)

            ' Clicking the start date opens its calendar; choosing a day closes it and refills.
            Dim start As Date = Now.Date.AddDays(-3)
            ' OnClick is protected, so reflection is used to raise Click on the text box as a
            ' mouse click would. TextBox has no PerformClick.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(details.TxbStartDate, {EventArgs.Empty})
            Assert.True(details.MonthCalendar1.Visible)
            details.MonthCalendar1.SetDate(start)
            ' OnDateSelected raises DateSelected, the event a user's choice of a day produces.
            ' SetDate on its own only moves the selection.
            GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(details.MonthCalendar1, {New DateRangeEventArgs(start, start)})
            Assert.False(details.MonthCalendar1.Visible)
            Assert.Equal(start.ToLongDateString(), details.TxbStartDate.Text)
            ' Going back three days brings in the 7 kg weighing from two days ago, giving 5 rows.
            ' Input net grows from 130.5 to 137.5.
            Assert.Equal(5, details.DataGridTransactions.RowCount)
            Assert.Equal(130.5D + 7D, details.InputNet)

            ' Filtering again from the window's own search button: outgoing weighings only.
            Assert.Equal(0, Answering(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                                                 .Invoke(details.BtnSearch, {EventArgs.Empty}),
                                      Filter(Sub(dialog)
                                                 ' Indeterminate with OUTPUT chosen keeps only the
                                                 ' outgoing weighings. The earlier start date stays
                                                 ' in place, but both outgoing weighings are from
                                                 ' today.
                                                 dialog.ChbInOut.CheckState = CheckState.Indeterminate
                                                 dialog.CmbInOut.SelectedItem = UtilityFunctions.OUTPUT
                                                 dialog.ChbNet.CheckState = CheckState.Checked
                                             End Sub)))
            Assert.Equal(2, details.DataGridTransactions.RowCount)
            ' With a single mode, the input and output panels are hidden and one total is shown.
            ' It is a plain sum, 45.75 + 100 = 145.75, not a negative balance, and OutputNet stays
            ' 0.
            Assert.False(details.TlpTotalInput.Visible)
            Assert.True(details.LblDescrTotal.Visible)
            Assert.Equal(145.75D, details.TotalNet)
            Assert.Equal(0D, details.OutputNet)

            ' The arrows move the current row; the timer writes its number in the box.
            Dim onMouse = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim onUp = GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            onMouse.Invoke(details.BtnDown, {click})
            onUp.Invoke(details.BtnDown, {click})
            ' Position 1 is the second row, and the box shows it counted from one. The loop runs
            ' DoEvents for up to two seconds so the timer can write "2".
            Assert.Equal(1, details.TransactionsBindingSource.Position)
            Dim until As Date = Now.AddSeconds(2)
            Do While details.TxbId.Text <> "2" AndAlso Now < until
                Application.DoEvents()
            Loop
            Assert.Equal("2", details.TxbId.Text)
            onMouse.Invoke(details.BtnUp, {click})
            onUp.Invoke(details.BtnUp, {click})
            ' Pressing up from the second row returns to position 0.
            Assert.Equal(0, details.TransactionsBindingSource.Position)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub APreviewPrintsTheRowsWithTheDayInTheTitleAndTheTotals()
        ' The test fails early with this message when no printer is installed, rather than later
        ' on empty report lines.
        Assert.True(Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0, "Mono draws pages only for an installed printer")
        WeighToday()
        Try
            Dim details = OpenDetails(Sub(dialog)
                                          dialog.ChbInOut.CheckState = CheckState.Checked
                                          dialog.ChbNet.CheckState = CheckState.Checked
                                          dialog.ChbProduct.CheckState = CheckState.Checked
                                      End Sub)
            ' The preview handler writes these locals, and they are read only after Answering
            ' returns.
            Dim title As String = Nothing
            Dim lines As List(Of ReportManagement.ReportLine) = Nothing
            Assert.Equal(0, Answering(Sub() details.BtnPreview.PerformClick(),
                                      Showing(Of PrintPreviewDialog)(Sub(dialog)
                                                                         title = dialog.Text
                                                                         ' The report behind the preview, as its PrintPage handler.
                                                                         Dim handler = CType(GetType(Drawing.Printing.PrintDocument).GetField("PrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog.Document), [Delegate])
                                                                         ' PrintPage is an event whose private backing field
                                                                         ' holds the delegate. The target of its first
                                                                         ' handler is the ReportManagement object that draws
                                                                         ' the report, so its ReportLines can be read after
                                                                         ' printing.
                                                                         Dim report = CType(handler.GetInvocationList()(0).Target, ReportManagement)
                                                                         ' A PreviewPrintController renders the pages in
                                                                         ' memory, and Print runs the PrintPage handler that
                                                                         ' fills ReportLines.
                                                                         dialog.Document.PrintController = New Drawing.Printing.PreviewPrintController
                                                                         dialog.Document.Print()
                                                                         lines = report.ReportLines
                                                                     End Sub)))
            ' The title joins the translated captions with the start date as typed in its box,
            ' which here is today's long date.
            Assert.Equal(tr("Anteprima di stampa") & " - " & tr("Dettagli produzione") & " " & tr("del") & " " & details.TxbStartDate.Text, title)
            ' The lines are today's four weighings, with no user filter this time, plus one total
            ' line.
            Assert.Equal(4 + 1, lines.Count)
            Dim total = lines(4)
            Assert.Equal(ReportManagement.LINE_TYPE.TOTAL, total.Kind)
            Dim style = details.ColumnNet.InheritedStyle
            ' The total sums the Net column as listed: 120.5 + 2.5 + 45.75 + 100 = 268.75. The
            ' by-piece weighing counts at its 2.5, the outgoing weighings are added, and the
            ' figure is formatted with the Net column's own style so the text matches.
            Assert.Contains((120.5D + 2.5D + 45.75D + 100D).ToString(style.Format, style.FormatProvider), total.Texts)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub APrintHasThePagesOfItsPreviewAndItsTotalsWhole()
        Assert.True(Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0, "Mono draws pages only for an installed printer")
        ' Forty incoming weighings are stored one minute apart, all today, so that with every
        ' column shown the report has many rows to lay out over its pages.
        For minute As Integer = 1 To 40
            Weigh(Now.Date.AddMinutes(minute), UtilityFunctions.INPUT, UtilityFunctions.PESO, 1, 325.125F, 0.125F, 2, 650.25D, "Mario")
        Next
        Try
            ' Every column, on the page settings of a new installation.
            Dim details = OpenDetails(Sub(dialog)
                                          For Each box In {dialog.ChbDevice, dialog.ChbInOut, dialog.ChbCategory, dialog.ChbNet, dialog.ChbPerUnit, dialog.ChbUser, dialog.ChbCustomer,
                                                           dialog.ChbProduct, dialog.ChbTare, dialog.ChbPriceAmount, dialog.ChbQuantity, dialog.ChbGross, dialog.ChbProgressive}
                                              box.CheckState = CheckState.Checked
                                          Next
                                      End Sub)
            Dim previewed As Integer = 0
            Assert.Equal(0, Answering(Sub() details.BtnPreview.PerformClick(),
                                      Showing(Of PrintPreviewDialog)(Sub(dialog)
                                                                         ' Rendering the previewed document with this
                                                                         ' controller gives the page count that the printed
                                                                         ' copy must match.
                                                                         Dim pages As New Drawing.Printing.PreviewPrintController
                                                                         dialog.Document.PrintController = pages
                                                                         dialog.Document.Print()
                                                                         previewed = pages.GetPreviewPageInfo().Length
                                                                     End Sub)))
            ' The printed output is read back as text, which is split at form feeds, and blank
            ' pieces are dropped before the pages are counted.
            Dim printed As String = PrintedPdf(Sub() details.BtnPrint.PerformClick(), tr("Dettagli produzione"))
            Assert.Equal(previewed, printed.Split({ControlChars.FormFeed}, StringSplitOptions.RemoveEmptyEntries).Count(Function(page) page.Trim() <> ""))
            Dim style = details.ColumnNet.InheritedStyle
            ' The total is 40 × 325.125 = 13005, searched for as the Net column formats it. It
            ' must appear whole in the printed text, not cut across a page break.
            Assert.Contains((325.125D * 40).ToString(style.Format, style.FormatProvider), printed)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub TheCertificateTemplateIsFilledWithTheCurrentWeighing()
        ' The template is copied next to the program for every run, overwriting any earlier copy,
        ' because the menu command fills it from that folder.
        File.Copy(Path.Combine(SqlServerStandIn.Root, "src", "Certificato.rtf"), Global.PC_Trace.My.Application.Info.DirectoryPath & "\Certificato.rtf", True)
        Dim filled As String = Global.PC_Trace.My.Application.Info.DirectoryPath & "\Temporary.rtf"
        ' Deleting the filled copy first ensures the text read below can only come from this run.
        File.Delete(filled)
        WeighToday()
        Try
            Dim details = OpenDetails(Sub(dialog) dialog.ChbInOut.CheckState = CheckState.Checked)
            ' Position 2 is today's third row: the 10:00 outgoing Pere weighing, with 45.75 net, 5
            ' tare and 91.5 amount.
            details.TransactionsBindingSource.Position = 2
            ' The filled copy goes to the system's print verb; where there is none a message tells so.
            Answering(Sub() details.PrintCertificateContextMenu.PerformClick(),
                      Function(box)
                          ' The handler answers only the message box by closing it. Its result is
                          ' not asserted because the box appears only on some systems.
                          If box.GetType().Name <> "MessageBoxForm" Then Return False
                          box.Close()
                          Return True
                      End Function)
            Dim text As String = File.ReadAllText(filled, System.Text.Encoding.Default)
            ' The absence of "#V" shows that every placeholder of the template was replaced,
            ' including those for empty free texts.
            Assert.DoesNotContain("#V", text)
            ' The date and time use the current culture's short formats, so the expected text
            ' follows the machine running the test.
            Assert.Contains("Data: " & Now.Date.ToShortDateString() & "\tab Ora: " & Now.Date.AddHours(10).ToShortTimeString() & "\par", text)
            Assert.Contains("Modo: " & UtilityFunctions.OUTPUT & "\tab Tipo: " & UtilityFunctions.PESO & "\par", text)
            Assert.Contains("Netto (kg): " & 45.75D.ToString() & "\tab Tara (kg): " & 5D.ToString() & "\par", text)
            ' Amounts come back with the two decimals of their SQL column.
            Assert.Contains("Importo: " & 91.5D.ToString("F2") & "\par", text)
            Assert.Contains("Prodotto: A1 Pere\par", text)
            Assert.Contains("Cliente/Fornitore: C1 Rossi\par", text)
            Assert.Contains("Testo libero 1: Lotto 7\par", text)
            ' Free text 2 was stored empty, so its placeholder is replaced by nothing.
            Assert.Contains("Testo libero 2: \par", text)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ExportWritesTheListToTheChosenCsvFile()
        WeighToday()
        ' A unique name in the temp folder keeps parallel or repeated runs from reading each
        ' other's file.
        Dim file As String = Path.Combine(Path.GetTempPath(), "pctrace-details-" & Guid.NewGuid().ToString("N") & ".csv")
        Dim settings = Global.PC_Trace.My.Settings
        settings.ExportDataExtension = 3
        ' Separator setting 2 must arrive as the separator window's selected index, and the
        ' expected lines below are joined with ";".
        settings.CSVFieldSeparator = 2
        Try
            Dim details = OpenDetails(Sub(dialog)
                                          dialog.ChbUser.CheckState = CheckState.Indeterminate
                                          dialog.CmbUser.SelectedItem = "Luigi"
                                          dialog.ChbNet.CheckState = CheckState.Checked
                                      End Sub)
            ' Mono's save dialog: the file name box, then Save; then the separator window.
            Assert.Equal(0, Answering(Sub() details.BtnExportData.PerformClick(),
                                      Function(window)
                                          ' The save dialog is recognised by its form's type name.
                                          ' Its editable combo box takes the path, and its accept
                                          ' button confirms it.
                                          If window.GetType().Name <> "DialogForm" Then Return False
                                          window.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                          window.AcceptButton.PerformClick()
                                          Return True
                                      End Function,
                                      Showing(Of FormCSVSeparator)(Sub(dialog) Assert.Equal(2, dialog.CmbSeparator.SelectedIndex))))
            ' The expected file has three lines. They are a title with the start date, the headers
            ' of the shown columns in grid order, and Luigi's single 11:00 row, with its date as
            ' the grid formats it and 100 as the Net column formats it.
            Dim style = details.ColumnNet.InheritedStyle
            Assert.Equal(New String() {tr("Dettagli produzione") & " " & tr("del") & " " & details.TxbStartDate.Text,
                                       details.ColumnDateTime.HeaderText & ";" & details.ColumnNet.HeaderText & ";" & details.ColumnUser.HeaderText,
                                       details.DataGridTransactions.Rows(0).Cells(details.ColumnDateTime.Index).FormattedValue.ToString() & ";" & 100D.ToString(style.Format, style.FormatProvider) & ";Luigi"},
                         IO.File.ReadAllLines(file))
        Finally
            ' The window is closed before the file is deleted, and both happen even when an
            ' assertion fails.
            CloseAll()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub ANewWeighingStoredWhileTheWindowIsOpenAppearsWithNewTotals()
        WeighToday()
        Try
            Dim details = OpenDetails(Sub(dialog)
                                          dialog.ChbInOut.CheckState = CheckState.Checked
                                          dialog.ChbNet.CheckState = CheckState.Checked
                                      End Sub)
            ' Before the new weighing, the outgoing nets are 45.75 + 100 = 145.75.
            Assert.Equal(145.75D, details.OutputNet)
            ' Stamping the weighing with Now puts it inside today's range, so the refill must
            ' include it.
            Weigh(Now, UtilityFunctions.OUTPUT, UtilityFunctions.PESO, 1, 4.25F, 0, 0, 0, "Mario")
            ' What FormMain does after saving a weighing (FormMain.8.vb, FormMain.10.vb).
            If Global.PC_Trace.My.Forms.FormMain.ChildIsOpen(details) Then details.FillTransactions()
            Assert.Equal(5, details.DataGridTransactions.RowCount)
            ' Output net becomes 145.75 + 4.25 = 150, and the balance turns negative: 130.5 − 150
            ' = −19.5.
            Assert.Equal(150D, details.OutputNet)
            Assert.Equal(130.5D - 150D, details.TotalNet)
        Finally
            CloseAll()
        End Try
    End Sub

End Class
