' The weighings list (FormPesate, "Lista Pesate") and its filter dialog (FormFiltraPesate), as
' FormMain opens them, against the SQL Server stand-in (tests/SqlServerStandIn.vb) and the scale
' stand-in (stubs/devices-standin.sh). Weighings come from the scale through FormMain's own
' receiving path, or are added by hand with the list's own Add. The module below is shared with
' the other form tests.
Imports System.IO
Imports PC_Trace
Imports PC_Trace.DataSetMainTableAdapters

''' <summary>
''' Helpers shared by the form tests. They all act on the My.Forms default instances and pump the
''' message loop on the test thread, so each test reaches the forms exactly as the program's own
''' code does.
''' </summary>
Friend Module ListTestSupport

    ''' <summary>
    ''' A database of the stand-in for the class, with the rows of a new installation, today's
    ''' weighings emptied, scale 1 (INGRESSO) and scale 2 (USCITA) switched on at the scale
    ''' stand-in, and a few products, customers and categories.
    ''' </summary>
    Sub Prepare(server As SqlServerStandIn, scales As ScalesStandIn, name As String)
        ' The test host keeps its user settings between runs: every test starts from the defaults.
        Dim settings = Global.PC_Trace.My.Settings
        ' Each setting is set back to its declared default by converting the default string
        ' through the property type's converter with the invariant culture, so decimal and date
        ' defaults do not depend on the machine's locale.
        For Each setting As Configuration.SettingsProperty In settings.Properties
            Try
                settings(setting.Name) = ComponentModel.TypeDescriptor.GetConverter(setting.PropertyType).ConvertFromInvariantString(CStr(setting.DefaultValue))
            Catch ' lists of column widths: kept
            End Try
        Next
        ' ConnectionMode and TcpPort are written to the same My.Settings object the program reads.
        ' TcpPort is taken from the scales fixture, so the program is pointed at the port that
        ' fixture reports.
        server.UseNewDatabase(name)
        settings.ConnectionMode = 2
        settings.TcpPort = scales.Port
        ' FormMain_Load skips CreateDatabase (integrated security on master) when its file is there.
        File.WriteAllText(Global.PC_Trace.My.Application.Info.DirectoryPath & "\IXDEZO_DB.mdf", "")

        ' The Devices table decides the path below: an empty table gets Initialize with every flag
        ' set, otherwise Reset is called with only its last flag set.
        Dim ds As New DataSetMain
        Dim devices As New DevicesTableAdapter
        devices.Fill(ds.Devices)
        If ds.Devices.Rows.Count = 0 Then
            Call New SetEmptyDatabase().Initialize(True, True, True, True, True, True)
        Else
            Call New SetEmptyDatabase().Reset(False, False, False, False, False, True)
        End If
        ' Devices is filled again so the rows edited below are the ones the branch above left in
        ' the database, not the possibly empty first read.
        devices.Fill(ds.Devices)
        For Each row As DataRow In ds.Devices.Rows
            row("Status") = If(CInt(row("ID")) <= 2, "ON", "OFF")
            row("Network") = "127.0.0." & row("ID").ToString()
            row("Mode") = If(CInt(row("ID")) = 1, UtilityFunctions.INPUT, If(CInt(row("ID")) = 2, UtilityFunctions.OUTPUT, UtilityFunctions.NESSUNO))
            row("User") = UtilityFunctions.NESSUNO
        Next
        ' A single Update writes every edited device row back.
        devices.Update(ds.Devices)
        SetRow(New ProductsTableAdapter, ds.Products, 1, "Code", "A1", "Name", "Mele", "CategoryId", 1, "HideInStock", False)
        SetRow(New ProductsTableAdapter, ds.Products, 2, "Code", "B2", "Name", "Pere", "CategoryId", 2, "HideInStock", False)
        ' Product 3 is given an empty code and no HideInStock value.
        ' ChoosingAProductByANameWithoutCodeEmptiesTheCode relies on this empty code.
        SetRow(New ProductsTableAdapter, ds.Products, 3, "Code", "", "Name", "Uva", "CategoryId", 1)
        SetRow(New CategoriesTableAdapter, ds.Categories, 1, "Name", "Frutta")
        SetRow(New CategoriesTableAdapter, ds.Categories, 2, "Name", "Verdura")
        SetRow(New CustomersTableAdapter, ds.Customers, 1, "Code", "C1", "Name", "Rossi")
        SetRow(New CustomersTableAdapter, ds.Customers, 2, "Code", "C2", "Name", "Bianchi")
        ' SetRow only edits existing rows, so Freetext IDs 1 to 10 must already exist after the
        ' Initialize or Reset call above.
        For id As Integer = 1 To 10
            SetRow(New FreetextTableAdapter, ds.Freetext, id, "Head", "")
        Next
    End Sub

    ''' <summary>
    ''' The adapter is taken as Object, so Fill and Update are late bound and any generated table
    ''' adapter fits. values alternates column names and values, so an odd count fails at values(i +
    ''' 1). Select(...)(0) throws when no row has the ID, because rows are never added. Fill runs
    ''' only while the table is empty, so later calls on the same table reuse rows already loaded
    ''' and already written. Each call updates the whole table.
    ''' </summary>
    Private Sub SetRow(adapter As Object, table As DataTable, id As Integer, ParamArray values As Object())
        If table.Rows.Count = 0 Then adapter.Fill(table)
        Dim row As DataRow = table.Select("ID = " & id)(0)
        For i As Integer = 0 To values.Length - 1 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        adapter.Update(table)
    End Sub

    ''' <summary>FormMain as the program shows it after the licence check, with its list of weighings.</summary>
    Function OpenMain() As FormMain
        ' This is the default instance, the same form that Weigh, CloseMain and the FormMain-based
        ' checks reach. DoEvents lets Load and the first layout run before returning.
        Dim main As FormMain = Global.PC_Trace.My.Forms.FormMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Sub CloseMain()
        ' Once the default instance is closed and disposed, the next My.Forms access creates a
        ' fresh FormMain, so each test starts from a new window.
        Global.PC_Trace.My.Forms.FormMain.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Polls on the UI thread and pumps messages between checks, so WinForms timers and form events
    ''' keep running while waiting. The condition is checked at least once. On timeout it returns
    ''' False instead of throwing, which is why callers wrap it in Assert.True.
    ''' </summary>
    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' A weighing on scale k of the stand-in, received and stored by FormMain: waits for the
    ''' scale to be polled first, so that the weighing is new to the program.
    ''' </summary>
    Sub Weigh(scales As ScalesStandIn, k As Integer, net As Decimal, tare As Decimal, price As Decimal, plu As Integer, cust As Integer, user As String)
        Dim main As FormMain = Global.PC_Trace.My.Forms.FormMain
        Dim inv = Globalization.CultureInfo.InvariantCulture
        ' The invariant culture keeps a decimal point in the arguments whatever the locale, for
        ' example 12.5D becomes net=12.5.
        scales.Run("set", k.ToString(), "net=" & net.ToString(inv), "tare=" & tare.ToString(inv), "price=" & price.ToString(inv), "plu=" & plu, "cust=" & cust, "user=" & user)
        ' The count is taken before the weighing, so any row added after this point satisfies the
        ' final wait.
        Dim stored As Integer = main.DataSetMain.Transactions.Rows.Count
        ' The scale's weight on the main window: the program has read the scale's counter.
        Dim label As Label = CType(main.Controls.Find("LblNetScale" & k, True)(0), Label)
        Dim shown As Decimal
        ' The label text is parsed with the current culture, the same culture the program used to
        ' format it, so the comparison is made between numbers rather than strings.
        Assert.True(WaitFor(Function() Decimal.TryParse(label.Text, shown) AndAlso shown = net), "scale " & k & " not polled: " & label.Text)
        scales.Run("weigh", k.ToString())
        Assert.True(WaitFor(Function() main.DataSetMain.Transactions.Rows.Count > stored), "weighing of scale " & k & " not stored" & scales.Log())
    End Sub

    ''' <summary>
    ''' Runs act; meanwhile a timer hands each window that opens to the first pending answer,
    ''' which returns True once it has dealt with (and closed) it. Returns the answers left unused.
    ''' </summary>
    Function Answering(act As Action, ParamArray answers As Func(Of Form, Boolean)()) As Integer
        ' The answers are copied, so consuming them leaves the caller's array untouched. The timer
        ' is a WinForms timer, so Tick runs on the UI thread, including inside the modal loop of a
        ' ShowDialog or MessageBox that act is blocked in. This is how modal windows get answered.
        Dim pending As New List(Of Func(Of Form, Boolean))(answers)
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' The timer is stopped during the handler so that a window
                                       ' answered here cannot trigger a nested Tick. It is
                                       ' restarted at the end only while answers remain.
                                       timer.Stop()
                                       ' OpenForms is copied first because answering a window
                                       ' closes it, which changes the collection.
                                       For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           If pending.Count = 0 OrElse Not window.Visible Then Continue For
                                           Try
                                               ' Only the first pending answer is tried. An answer
                                               ' that returns False for every window is tried again
                                               ' on the next tick, so answers are matched strictly
                                               ' in order.
                                               If pending(0)(window) Then pending.RemoveAt(0)
                                           Catch ex As Exception
                                               ' After a failure, answering stops and the window is
                                               ' closed so that a modal act can return. The
                                               ' exception is rethrown after act.
                                               failure = ex
                                               pending.Clear()
                                               window.Close()
                                           End Try
                                       Next
                                       If pending.Count > 0 Then timer.Start()
                                   End Sub
            timer.Start()
            act()
        End Using
        ' Capture(...).Throw keeps the original stack trace of the failing answer. Using has
        ' already disposed the timer by this point.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        ' A nonzero result means fewer windows appeared than answers were given. The tests assert
        ' 0 wherever every box must show up.
        Return pending.Count
    End Function

    ''' <summary>A message box answered with the button of the given result; its text goes to said.</summary>
    Function Reply(result As DialogResult, Optional said As List(Of String) = Nothing) As Func(Of Form, Boolean)
        ' A message box is recognised only by the runtime type name MessageBoxForm, and its text
        ' is read from the private field msgbox_text. Any other window returns False and stays
        ' pending.
        Return Function(box)
                   If box.GetType().Name <> "MessageBoxForm" Then Return False
                   If said IsNot Nothing Then said.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                   ' Setting DialogResult on a modal form closes it and hands that result back to
                   ' the code that showed it.
                   box.DialogResult = result
                   Return True
               End Function
    End Function

    ''' <summary>A window of type T handed to answer, then closed if answer left it open.</summary>
    Function Showing(Of T As Form)(answer As Action(Of T)) As Func(Of Form, Boolean)
        ' For windows that are not T, it returns False, so the answer waits for a later window. It
        ' returns True after handling, and closes the window if answer left it open.
        Return Function(window)
                   If Not TypeOf window Is T Then Return False
                   answer(CType(window, T))
                   If window.Visible Then window.Close()
                   Return True
               End Function
    End Function

    ''' <summary>Types a value into a cell as a person does: begin the edit, change it, end it.</summary>
    Sub EditCell(grid As DataGridView, row As Integer, column As DataGridViewColumn, value As String)
        ' Making the cell current first ensures BeginEdit opens this cell. BeginEdit(False) leaves
        ' the text unselected.
        grid.CurrentCell = grid.Rows(row).Cells(column.Index)
        Assert.True(grid.BeginEdit(False))
        Dim combo = TryCast(grid.EditingControl, ComboBox)
        If combo IsNot Nothing Then
            ' FindStringExact returns -1 for text that is not among the items, so the assertion
            ' names the missing value.
            combo.SelectedIndex = combo.FindStringExact(value)
            Assert.True(combo.SelectedIndex >= 0, value & " not offered")
        Else
            grid.EditingControl.Text = value
        End If
        ' EndEdit commits the value to the cell. Whatever the program does on a committed cell
        ' therefore runs before the next edit, as AddByHand's checks of product name and amount
        ' rely on.
        Assert.True(grid.EndEdit())
    End Sub

    Sub Click(control As Control)
        ' Invoking the protected OnClick raises Click for any control type, including ones that
        ' offer no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>The lines of the report behind a print preview, as its PrintPage handler draws them.</summary>
    Function Printed(dialog As PrintPreviewDialog) As List(Of ReportManagement.ReportLine)
        ' The report object is reached through the private PrintPage field of PrintDocument. The
        ' first handler's Target must be a ReportManagement, or the cast throws.
        Dim handler = CType(GetType(Drawing.Printing.PrintDocument).GetField("PrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog.Document), [Delegate])
        Dim report = CType(handler.GetInvocationList()(0).Target, ReportManagement)
        ' A PreviewPrintController renders into memory rather than to a printer. Print still runs
        ' the PrintPage handler, which fills ReportLines.
        dialog.Document.PrintController = New Drawing.Printing.PreviewPrintController
        dialog.Document.Print()
        Return report.ReportLines
    End Function

    ''' <summary>
    ''' Runs act and returns the text (pdftotext -layout) of the first PDF holding marker that the
    ''' default printer (cups-pdf) writes meanwhile or within a minute in the user's PDF folder;
    ''' an empty text when none does.
    ''' </summary>
    Function PrintedPdf(act As Action, marker As String) As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the folder are listed first, so only PDFs written after this point are
        ' read.
        Dim before As String() = If(Directory.Exists(folder), Directory.GetFiles(folder), {})
        act()
        Dim text As String = ""
        WaitFor(Function()
                    ' Every new file is converted again on each poll until one contains marker. A
                    ' PDF still being written may give partial text and is simply retried on the
                    ' next poll.
                    For Each pdf In If(Directory.Exists(folder), Directory.GetFiles(folder), {}).Except(before)
                        Using reader = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {
                                                         .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8})
                            ' ReadToEnd returns once pdftotext closes its output, so the whole
                            ' text of the PDF is read.
                            text = reader.StandardOutput.ReadToEnd()
                        End Using
                        If text.Contains(marker) Then Return True
                    Next
                    ' The text is reset whenever no file matches, so after the 60-second wait
                    ' times out the result is an empty string rather than the last file read.
                    text = ""
                    Return False
                End Function, 60)
        Return text
    End Function

    ''' <summary>The weighings stored in the database, oldest first.</summary>
    Function Stored() As DataRow()
        ' A fresh adapter and dataset read what was saved to the database, not FormMain's
        ' in-memory rows.
        Dim ds As New DataSetMain
        Call New TransactionsTableAdapter().Fill(ds.Transactions)
        ' The empty filter keeps every row, and sorting on DateTime ascending gives oldest first.
        Return ds.Transactions.Select("", "DateTime")
    End Function

    ReadOnly Property List As FormPesate
        Get
            ' This is read on each use because a closed FormPesate is replaced by a new default
            ' instance.
            Return Global.PC_Trace.My.Forms.FormPesate
        End Get
    End Property

    Function Cell(row As Integer, column As DataGridViewColumn) As Object
        ' Returns the cell's Value rather than its formatted text, so callers compare typed
        ' values, for example CDec of an amount.
        Return List.DataGridTransactions.Rows(row).Cells(column.Index).Value
    End Function

    ''' <summary>Edit mode on, as an administrator does; FormMain's timer then enables Add and Delete.</summary>
    Sub EnableEdit()
        ' The button toggles edit mode, so calling this while editing is already on would turn it
        ' off, and the ReadOnly assertion catches that.
        List.EnableEditToolStrip.PerformClick()
        Assert.False(List.DataGridTransactions.ReadOnly)
        ' Add is enabled later by FormMain's timer, not by the click itself, hence the wait.
        Assert.True(WaitFor(Function() List.AddToolStrip.Enabled))
    End Sub

    ''' <summary>Adds a weighing by hand: outgoing, Pere to Rossi, 3 kg at 1.50 a kg.</summary>
    Sub AddByHand()
        Dim grid = List.DataGridTransactions
        List.AddToolStrip.PerformClick()
        ' After Add, the new row is the binding source's current position.
        Dim row As Integer = List.TransactionsBindingSource.Position
        ' The three defaults of a new row are checked before any edit: mode NESSUNO, type CORPO
        ' and quantity 1.
        Assert.Equal(UtilityFunctions.NESSUNO, Cell(row, List.ColumnModeBox))
        Assert.Equal(UtilityFunctions.CORPO, Cell(row, List.ColumnType))
        Assert.Equal(1, CInt(Cell(row, List.ColumnQuantity)))
        EditCell(grid, row, List.ColumnModeBox, UtilityFunctions.OUTPUT)
        EditCell(grid, row, List.ColumnProductCodeBox, "B2")
        EditCell(grid, row, List.ColumnCategoryBox, "Verdura")
        EditCell(grid, row, List.ColumnCustomerBox, "Rossi")
        EditCell(grid, row, List.ColumnType, UtilityFunctions.PESO)
        EditCell(grid, row, List.ColumnNet, 3D.ToString())
        EditCell(grid, row, List.ColumnPrice, 1.5D.ToString())
        ' Product name and customer code are derived by the program from the edits above, matching
        ' Prepare's rows: code B2 gives Pere, and Rossi gives C1.
        Assert.Equal("Pere", Cell(row, List.ColumnProductBox))
        Assert.Equal("C1", Cell(row, List.ColumnCustomerCodeBox))
        ' 3 kg times 1.50 per kg gives an amount of 4.5. Net and price were typed with the current
        ' culture, so the grid parses them in the same format.
        Assert.Equal(4.5D, CDec(Cell(row, List.ColumnAmount)))
        ' The row is only pending, since nothing has been saved yet.
        Assert.False(List.Saved)
    End Sub

End Module

''' <summary>
''' xUnit builds a new instance, and so runs Prepare, for every test. Tests of the SqlServer
''' collection do not run in parallel with one another. The scales fixture is shared by all tests of
''' this class.
''' </summary>
<Collection("SqlServer")>
Public Class FormPesateTests
    Implements IClassFixture(Of ScalesStandIn)

    Private ReadOnly scales As ScalesStandIn

    Public Sub New(server As SqlServerStandIn, scales As ScalesStandIn)
        Me.scales = scales
        Prepare(server, scales, "FormPesateTests")
    End Sub

    ''' <summary>Today: an incoming weighing on scale 1 and an outgoing one on scale 2.</summary>
    Private Sub WeighTwice()
        ' Scale 1 is weighed first, so its weighing is the oldest row. It gives an amount of 12.5
        ' times 2 = 25, and scale 2 gives 4.25 times 2 = 8.5.
        Weigh(scales, 1, 12.5D, 0.5D, 2D, 1, 1, "Mario")
        Weigh(scales, 2, 4.25D, 0.25D, 2D, 2, 2, "Luigi")
    End Sub

    Private Shared Sub CloseAll()
        ' Whatever is left unsaved is dropped (No) when the list asks on closing, then reloaded (OK).
        Answering(AddressOf CloseMain, Reply(DialogResult.No), Reply(DialogResult.OK))
    End Sub

    <Fact>
    Public Sub TheListOpenedAtStartShowsTheScaleWeighingsFromTheChosenDateAndTime()
        Try
            Dim main = OpenMain()
            Assert.True(main.ChildIsOpen(List))
            WeighTwice()
            ' From yesterday: both.
            List.DateTimeDate.Value = Now.Date.AddDays(-1)
            Dim grid = List.DataGridTransactions
            ' Both weighings are from today, so a start of yesterday shows both, oldest first.
            Assert.Equal(2, grid.RowCount)
            Assert.Equal(UtilityFunctions.INPUT, Cell(0, List.ColumnMode))
            Assert.Equal("A1", Cell(0, List.ColumnProductCode))
            Assert.Equal("Mele", Cell(0, List.ColumnProduct))
            Assert.Equal("Frutta", Cell(0, List.ColumnCategory))
            Assert.Equal("Rossi", Cell(0, List.ColumnCustomer))
            Assert.Equal(12.5D, CDec(Cell(0, List.ColumnNet)))
            Assert.Equal(25D, CDec(Cell(0, List.ColumnAmount)))
            Assert.Equal("Mario", Cell(0, List.ColumnUser))
            Assert.Equal(UtilityFunctions.OUTPUT, Cell(1, List.ColumnMode))
            Assert.Equal(8.5D, CDec(Cell(1, List.ColumnAmount)))

            ' From a minute after the second weighing: none.
            Dim later As Date = CDate(Cell(1, List.ColumnDateTime)).AddMinutes(1)
            List.DateTimeDate.Value = later.Date
            List.DateTimeTime.Value = later
            ' StartDateTransactions keeps whole seconds. For example, 10:15:30.250 is expected as
            ' 10:15:30.
            Assert.Equal(New Date(later.Year, later.Month, later.Day, later.Hour, later.Minute, later.Second), main.StartDateTransactions)
            Assert.Equal(0, grid.RowCount)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AWeighingAddedByHandAndEditedInTheGridIsSaved()
        Try
            OpenMain()
            EnableEdit()
            ' Edit mode swaps the text columns for combo box columns.
            Assert.True(List.ColumnProductBox.Visible AndAlso Not List.ColumnProduct.Visible)
            AddByHand()
            Dim said As New List(Of String)
            ' Save shows exactly one box, whose text is collected in said.
            Assert.Equal(0, Answering(Sub() List.SaveToolStrip.PerformClick(), Reply(DialogResult.OK, said)))
            Assert.StartsWith(tr("Modifiche salvate"), said(0))
            Assert.True(List.Saved)
            Dim row = Stored().Single()
            Assert.Equal({UtilityFunctions.OUTPUT, UtilityFunctions.PESO, "B2", "Pere", "C1", "Rossi"},
                         {row("Mode"), row("PerUnit"), row("ProductCode"), row("ProductName"), row("CustomerCode"), row("CustomerName")})
            Assert.Equal({3D, 1.5D, 4.5D}, {CDec(row("Net")), CDec(row("Price")), CDec(row("Amount"))})

            ' Edit mode off again: the text columns are back.
            List.EnableEditToolStrip.PerformClick()
            Assert.True(List.ColumnProduct.Visible AndAlso Not List.ColumnProductBox.Visible)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ACellTypedAndSavedAtOnceIsStored()
        Try
            OpenMain()
            EnableEdit()
            AddByHand()
            ' Save is clicked while the price is still being edited.
            Dim grid = List.DataGridTransactions
            ' Save is clicked with the price still in the editor and not committed. The stored
            ' price of 2 shows that Save commits the pending edit itself.
            grid.CurrentCell = grid.Rows(List.TransactionsBindingSource.Position).Cells(List.ColumnPrice.Index)
            Assert.True(grid.BeginEdit(True))
            grid.EditingControl.Text = 2D.ToString()
            Assert.Equal(0, Answering(Sub() List.SaveToolStrip.PerformClick(), Reply(DialogResult.OK)))
            Assert.Equal(2D, CDec(Stored().Single()("Price")))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub DeletingAScaleWeighingIsUndoneOrSaved()
        Try
            OpenMain()
            WeighTwice()
            EnableEdit()
            Dim grid = List.DataGridTransactions
            grid.CurrentCell = grid.Rows(0).Cells(List.ColumnDateTime.Index)
            Dim said As New List(Of String)
            Assert.Equal(0, Answering(Sub() List.DeleteToolStrip.PerformClick(), Reply(DialogResult.Yes)))
            ' The binding source drops the row at once while the database still holds both rows,
            ' so the deletion stays pending until Save.
            Assert.Equal(1, List.TransactionsBindingSource.Count)
            Assert.Equal(2, Stored().Length)
            Assert.Equal(0, Answering(Sub() List.UndoToolStrip.PerformClick(), Reply(DialogResult.OK, said)))
            Assert.StartsWith(tr("Modifiche annullate"), said(0))
            Assert.Equal(2, List.TransactionsBindingSource.Count)

            grid.CurrentCell = grid.Rows(0).Cells(List.ColumnDateTime.Index)
            Assert.Equal(0, Answering(Sub() List.DeleteToolStrip.PerformClick(), Reply(DialogResult.Yes)))
            ' After the second deletion is saved, only scale 2's OUTPUT weighing remains.
            Assert.Equal(0, Answering(Sub() List.SaveToolStrip.PerformClick(), Reply(DialogResult.OK)))
            Assert.Equal(UtilityFunctions.OUTPUT, Stored().Single()("Mode"))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheListWithChangesAsksWhetherToSaveThem()
        Try
            Dim main = OpenMain()
            EnableEdit()
            AddByHand()
            ' Yes saves.
            Dim said As New List(Of String)
            ' Closing with changes asks first. Yes then saves, which shows the saved box.
            Assert.Equal(0, Answering(Sub() List.Close(), Reply(DialogResult.Yes, said), Reply(DialogResult.OK, said)))
            Assert.StartsWith(tr("La lista pesate contiene modifiche non salvate"), said(0))
            Assert.StartsWith(tr("Modifiche salvate"), said(1))
            Assert.False(main.ChildIsOpen(List))
            Assert.Single(Stored())

            ' Visualizza > Lista Pesate opens it again; No drops the new changes.
            main.ListaPesateToolStripMenuItem.PerformClick()
            Assert.True(main.ChildIsOpen(List))
            EnableEdit()
            AddByHand()
            Assert.Equal(0, Answering(Sub() List.Close(), Reply(DialogResult.No), Reply(DialogResult.OK)))
            Assert.Single(Stored())
            ' After No, the dropped hand row is gone from FormMain's in-memory table as well as
            ' from the database.
            Assert.Equal(1, main.DataSetMain.Transactions.Rows.Count)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub APreviewPrintsTheScaleAndHandWeighingsWithTheirTotals()
        ' This check stays outside Try, so without a printer the test fails before opening any
        ' window.
        Assert.True(Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0, "Mono draws pages only for an installed printer")
        Try
            OpenMain()
            WeighTwice()
            EnableEdit()
            AddByHand()
            ' The hand weighing is saved before edit mode is switched off, so that the preview
            ' prints three stored rows.
            Answering(Sub() List.SaveToolStrip.PerformClick(), Reply(DialogResult.OK))
            List.EnableEditToolStrip.PerformClick()
            ' From yesterday, as the title says.
            List.DateTimeDate.Value = Now.Date.AddDays(-1)
            Dim title As String = Nothing
            Dim lines As List(Of ReportManagement.ReportLine) = Nothing
            Assert.Equal(0, Answering(Sub() List.PrintPreviewToolStrip.PerformClick(), Function(window)
                                                                                            Dim dialog = TryCast(window, PrintPreviewDialog)
                                                                                            If dialog Is Nothing Then Return False
                                                                                            title = dialog.Text
                                                                                            lines = Printed(dialog)
                                                                                            dialog.Close()
                                                                                            Return True
                                                                                        End Function))
            Assert.Equal(tr("Anteprima di stampa") & " - " & tr("Transazioni") & " " & tr("dal") & " " & Now.Date.AddDays(-1).ToLongDateString(), title)
            ' There is one line per weighing plus one total line, so index 3 is the total.
            Assert.Equal(3 + 1, lines.Count)
            Dim total = lines(3)
            Assert.Equal(ReportManagement.LINE_TYPE.TOTAL, total.Kind)
            ' Each expected value is formatted with the column's own format and provider, so the
            ' comparisons hold for any format the column declares.
            Dim shown = Function(column As DataGridViewColumn, value As Decimal) value.ToString(column.InheritedStyle.Format, column.InheritedStyle.FormatProvider)
            ' The net total is 12.5 + 4.25 + 3 = 19.75. The tare total is 0.5 + 0.25 = 0.75, so
            ' the hand weighing adds no tare.
            Assert.Contains(shown(List.ColumnNet, 12.5D + 4.25D + 3D), total.Texts)
            Assert.Contains(shown(List.ColumnTare, 0.75D), total.Texts)
            Assert.Contains(shown(List.ColumnAmount, 25D + 8.5D + 4.5D), total.Texts)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ThePrintedListHoldsTheHeadersEveryRowTheTotalsAndThePageNumber()
        Try
            OpenMain()
            WeighTwice()
            List.DateTimeDate.Value = Now.Date.AddDays(-1)
            ' The marker selects, among the new PDFs, the one holding the list's title.
            Dim text As String = PrintedPdf(Sub() List.PrintToolStrip.PerformClick(), tr("Transazioni"))
            Dim shown = Function(column As DataGridViewColumn, value As Decimal) value.ToString(column.InheritedStyle.Format, column.InheritedStyle.FormatProvider)
            ' With only the two scale weighings, the net total is 16.75 and the amount total is
            ' 33.5.
            For Each expected In {List.ColumnNet.HeaderText, List.ColumnProduct.HeaderText, "Mele", "Pere", "Mario", "Luigi",
                                  shown(List.ColumnNet, 12.5D), shown(List.ColumnNet, 4.25D), tr("Totale generale"), shown(List.ColumnNet, 16.75D),
                                  shown(List.ColumnAmount, 25D + 8.5D), tr("Pagina") & " 1"}
                Assert.Contains(expected, text)
            Next
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ANumberTooWideForItsPrintedColumnShowsItsFirstFiguresAndAnEllipsis()
        Try
            OpenMain()
            WeighTwice()
            List.DateTimeDate.Value = Now.Date.AddDays(-1)
            ' An A6 sheet, portrait: the columns are narrower than their numbers.
            Global.PC_Trace.My.Settings.TransactionsLandscape_Local = False
            ' The value 4 is used as the settings index for the sheet size that the comment above
            ' names.
            Global.PC_Trace.My.Settings.TransactionsSizeIndex_Local = 4
            Dim text As String = PrintedPdf(Sub() List.PrintToolStrip.PerformClick(), tr("Transazioni"))
            ' First throws if no line begins with the grand total. The tokens are the words of
            ' that line, split on runs of spaces.
            Dim totals As String() = text.Split({vbLf}, StringSplitOptions.None).First(Function(line) line.StartsWith(tr("Totale generale"))).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim net As String = (12.5D + 4.25D).ToString(List.ColumnNet.InheritedStyle.Format, List.ColumnNet.InheritedStyle.FormatProvider)
            ' Either the full net passes, or a token ending in an ellipsis whose other characters
            ' begin the net. For example, if the net prints as 16.75, the token 16.… passes.
            Assert.Contains(totals, Function(shown) shown = net OrElse (shown.EndsWith("…") AndAlso net.StartsWith(shown.TrimEnd("…"c))))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub TheSearchButtonOpensTheDetailsWithTheFilterChosenAndKeepsItForNextTime()
        Try
            Dim main = OpenMain()
            WeighTwice()
            ' Click is used because BtnSearch is reached through its Click event. The dialog is
            ' answered by Filter, so the details window opens with these choices.
            Assert.Equal(0, Answering(Sub() Click(List.BtnSearch), Filter(Sub(dialog)
                                                                              ' Indeterminate on the user box goes with a chosen
                                                                              ' user in CmbUser, as the second round checks.
                                                                              dialog.ChbUser.CheckState = CheckState.Indeterminate
                                                                              dialog.CmbUser.SelectedItem = "Mario"
                                                                              dialog.ChbNet.CheckState = CheckState.Checked
                                                                              dialog.ChbTare.CheckState = CheckState.Unchecked
                                                                          End Sub)))
            Dim details As FormDettagli = Global.PC_Trace.My.Forms.FormDettagli
            Assert.True(main.ChildIsOpen(details))
            ' Of the two weighings, only Mario's matches.
            Assert.Equal(1, details.DataGridTransactions.RowCount)
            Assert.Equal("Mario", details.UserItem)
            Dim settings = Global.PC_Trace.My.Settings
            ' The three check states are kept in the settings, which is where the next dialog gets
            ' them back.
            Assert.Equal({CheckState.Indeterminate, CheckState.Checked, CheckState.Unchecked}, {settings.VisualUser_Local, settings.VisualNet_Local, settings.VisualTare_Local})

            ' Again: the dialog shows the same choices; now Luigi's weighings.
            Assert.Equal(0, Answering(Sub() Click(List.BtnSearch), Filter(Sub(dialog)
                                                                              Assert.Equal(CheckState.Indeterminate, dialog.ChbUser.CheckState)
                                                                              Assert.True(dialog.CmbUser.Visible)
                                                                              Assert.Equal("Mario", dialog.CmbUser.SelectedItem)
                                                                              Assert.Equal(CheckState.Unchecked, dialog.ChbTare.CheckState)
                                                                              dialog.CmbUser.SelectedItem = "Luigi"
                                                                          End Sub)))
            Assert.Equal(1, details.DataGridTransactions.RowCount)
            Assert.Equal("Luigi", details.UserItem)
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>The filter window: setUp, then Chiudi.</summary>
    Private Shared Function Filter(setUp As Action(Of FormFiltraPesate)) As Func(Of Form, Boolean)
        ' For any other window it returns False, so this answer waits. Setup runs before BtnClose,
        ' so the choices are in place when the dialog closes.
        Return Function(window)
                   Dim dialog = TryCast(window, FormFiltraPesate)
                   If dialog Is Nothing Then Return False
                   setUp(dialog)
                   dialog.BtnClose.PerformClick()
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub ChoosingAProductByANameWithoutCodeEmptiesTheCode()
        Try
            OpenMain()
            EnableEdit()
            AddByHand()
            Dim row As Integer = List.TransactionsBindingSource.Position
            ' Uva is the product Prepare left without a code.
            EditCell(List.DataGridTransactions, row, List.ColumnProductBox, "Uva")
            Assert.Equal("", Cell(row, List.ColumnProductCodeBox))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub DeletingAnUnloadFreesItsWeighingAndDeletingTheWeighingDropsItsUnload()
        ' Two weighings unloaded by the barcode reader, stored as FormMain stores them: the
        ' weighing and its outgoing copy, both managed, sharing year & scale & progressive.
        Dim adapter As New TransactionsTableAdapter
        ' The rows are inserted before OpenMain, so the list loads them. Each pair is a weighing
        ' at the given hour and its outgoing copy an hour later, both sharing the same
        ' progressive.
        For Each pair In {New With {.Progressive = 261000001, .Hour = 1}, New With {.Progressive = 261000002, .Hour = 3}}
            adapter.Insert(Now.Date.AddHours(pair.Hour), UtilityFunctions.INPUT, 1, UtilityFunctions.PESO, 1, 10, 0, 1, 10, "Frutta", "A1", "Mele",
                           "", "", "", "", "", "", "", "", "", "", "C1", "Rossi", "Mario", pair.Progressive, True)
            adapter.Insert(Now.Date.AddHours(pair.Hour + 1), UtilityFunctions.OUTPUT, 10, UtilityFunctions.PESO, 1, 10, 0, 1, 10, "Frutta", "A1", "Mele",
                           "", "", "", "", "", "", "", "", "", "", "C1", "Rossi", "Mario", pair.Progressive, True)
        Next
        Try
            OpenMain()
            EnableEdit()
            Dim grid = List.DataGridTransactions
            ' The first unload: its weighing is no longer managed and gets its own progressive back.
            grid.CurrentCell = grid.Rows(1).Cells(List.ColumnDateTime.Index)
            Assert.Equal(0, Answering(Sub() List.DeleteToolStrip.PerformClick(), Reply(DialogResult.Yes)))
            Assert.Equal({False, 1}, {Cell(0, List.ColumnManaged), Cell(0, List.ColumnProgressive)})
            ' The second weighing: its unload goes with it.
            grid.CurrentCell = grid.Rows(1).Cells(List.ColumnDateTime.Index)
            Assert.Equal(0, Answering(Sub() List.DeleteToolStrip.PerformClick(), Reply(DialogResult.Yes)))
            Answering(Sub() List.SaveToolStrip.PerformClick(), Reply(DialogResult.OK))
            Dim row = Stored().Single()
            ' Only the first weighing is left, no longer managed and with progressive 1.
            Assert.Equal({UtilityFunctions.INPUT, False, 1}, {row("Mode"), row("Managed"), row("Progressive")})
        Finally
            CloseAll()
        End Try
    End Sub

End Class
