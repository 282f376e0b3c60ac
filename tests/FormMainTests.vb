' FormMain, the main window, from start to exit: its default instance, shown as the program shows it
' after the licence window, against the SQL Server stand-in (tests/SqlServerStandIn.vb) and the
' device stand-in (stubs/devices-standin.sh, through tests/DevicesStandIn.vb: scales 1
' and 2 and scanner 10, over TCP on 127.0.0.k and over serial through socat ptys named COMk).
Imports System.IO
Imports System.Reflection
Imports PC_Trace
Imports PC_Trace.DataSetMainTableAdapters

''' <summary>
''' Shares the "SqlServer" collection with the settings tests so that no two of them touch
''' My.Settings or the default forms at once. IClassFixture makes xUnit build one StandIn for the
''' whole class and pass it to every test.
''' </summary>
<Collection("SqlServer")>
Public Class FormMainTests
    Implements IClassFixture(Of FormMainTests.StandIn)

    ''' <summary>
    ''' ASCII control characters used to frame the replies handed to ConnectionDataReceived.
    ''' </summary>
    Private Const STX As Char = ChrW(2), ETX As Char = ChrW(3), EOT As Char = ChrW(4)

    ''' <summary>Scales 1 and 2 and scanner 10, over TCP and over the serial ptys.</summary>
    Public Class StandIn
        Inherits DevicesStandIn

        ''' <summary>
        ''' xUnit creates this once for the class through IClassFixture, and the devices it starts
        ''' serve every test here.
        ''' </summary>
        Public Sub New()
            MyBase.New(2, 1, True)
        End Sub
    End Class

    Private ReadOnly server As SqlServerStandIn
    Private ReadOnly devices As StandIn
    ''' <summary>
    ''' This is the program's own settings object, so a value written here is what FormMain reads
    ''' when it loads.
    ''' </summary>
    Private ReadOnly settings As Global.PC_Trace.My.MySettings = Global.PC_Trace.My.Settings

    Public Sub New(server As SqlServerStandIn, devices As StandIn)
        Me.server = server
        Me.devices = devices
        ' Runs before each test, so every test starts on the shared "FormMainTests" database with
        ' the settings put back. Only the start test switches to a database of its own.
        UseDatabase("FormMainTests")
    End Sub

    ''' <summary>Points the program's own settings at a database of the stand-in and at the devices.</summary>
    Private Sub UseDatabase(name As String)
        server.UseNewDatabase(name)
        ' Mode 2 is the network connection, the value the settings window saves for its network
        ' button. TcpPort is the port of the devices object, so the program's TCP links reach it.
        settings.ConnectionMode = 2
        settings.TcpPort = devices.Port
        settings.ScaleMaster = 0
        settings.MasterProgram = 0
        settings.BarcodePrefix = "BARCODE"
        settings.ModeFromFreetext = -1
        settings.FreetextFromBarcode = -1
        settings.RemoteValidation = 0
        settings.MemoryExpansion = False
        settings.AutoSyncMode = 0
        settings.InputModeValue = "IN"
        settings.OutputModeValue = "OUT"
        ' Normal here lets the closing test check that the window state saved on close is Normal.
        settings.FormState_Local = FormWindowState.Normal
        ' FormMain_Load skips CreateDatabase (integrated security on master) when its file is there.
        File.WriteAllText(Global.PC_Trace.My.Application.Info.DirectoryPath & "\IXDEZO_DB.mdf", "")
    End Sub

    ''' <summary>
    ''' The rows of a new installation (the program's SetEmptyDatabase), no weighings, the devices
    ''' pointed at the stand-in (those in <paramref name="on"/> switched on and free), product 1
    ''' "Mele" (Ean 123) of category 1 "Frutta" and customer 1 "Rossi".
    ''' </summary>
    Private Sub Prepare(ParamArray [on] As Integer())
        Dim ds As New DataSetMain
        Dim adapter As New DevicesTableAdapter
        adapter.Fill(ds.Devices)
        ' On the first call the database is empty and gets every new-installation table. On later
        ' calls only the reset with the last flag runs, and the device rows already filled are
        ' rewritten below.
        If ds.Devices.Rows.Count = 0 Then
            Call New SetEmptyDatabase().Initialize(True, True, True, True, True, True)
            adapter.Fill(ds.Devices)
        Else
            Call New SetEmptyDatabase().Reset(False, False, False, False, False, True)
        End If
        For Each row As DataRow In ds.Devices.Rows
            Dim k As Integer = CInt(row("ID"))
            row("Network") = "127.0.0." & k
            row("Serial") = "COM" & k
            row("Status") = If([on].Contains(k), "ON", "OFF")
            row("User") = UtilityFunctions.NESSUNO
            row("Mode") = If(k = 1, UtilityFunctions.INPUT, UtilityFunctions.NESSUNO)
        Next
        adapter.Update(ds.Devices)
        Dim products As New ProductsTableAdapter
        products.Fill(ds.Products)
        ' This relies on Initialize having made a row with ID 1. Its Ean 123 is what the scanner's
        ' weight label names.
        Dim product As DataRow = ds.Products.Select("ID = 1")(0)
        product("Code") = "A1" : product("Name") = "Mele" : product("Ean") = 123 : product("Tare") = 0.05 : product("Price") = 3 : product("CategoryId") = 1
        products.Update(ds.Products)
        Dim categories As New CategoriesTableAdapter
        categories.Fill(ds.Categories)
        ds.Categories.Select("ID = 1")(0)("Name") = "Frutta"
        categories.Update(ds.Categories)
        Dim customers As New CustomersTableAdapter
        customers.Fill(ds.Customers)
        ds.Customers.Select("ID = 1")(0)("Name") = "Rossi"
        customers.Update(ds.Customers)
        Dim freetexts As New FreetextTableAdapter
        freetexts.Fill(ds.Freetext)
        ' Empty texts on every device row, so a head written by an earlier test, such as "LOTTO",
        ' does not carry over.
        For Each row As DataRow In ds.Freetext.Rows
            row("Head") = String.Empty : row("Text") = String.Empty
        Next
        freetexts.Update(ds.Freetext)
    End Sub

    ''' <summary>
    ''' The last FormMain opened, kept so that Finally blocks can close it.
    ''' </summary>
    Private opened As FormMain

    ''' <summary>FormMain as the program shows it after the licence check: Load, then Shown.</summary>
    Private Function Open() As FormMain
        ' A default instance that has been closed is disposed, and the next read of My.Forms makes
        ' a new one. So each Open after a close runs Load again.
        opened = Global.PC_Trace.My.MyProject.Forms.FormMain
        opened.Show()
        Application.DoEvents()
        Return opened
    End Function

    Private Sub CloseMain()
        ' A test may already have closed the form itself, so a disposed instance is skipped.
        ' DoEvents lets the close handlers finish.
        If opened IsNot Nothing AndAlso Not opened.IsDisposed Then opened.Close()
        Application.DoEvents()
    End Sub

    Private Shared Function Field(Of T)(form As FormMain, name As String) As T
        ' Reads a private instance field by name. A name FormMain does not have gives Nothing from
        ' GetField, and GetValue then fails with a NullReferenceException.
        Return CType(GetType(FormMain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>Raises a mouse event of a control as a click of the user does (OnMouseDown, OnMouseClick...).</summary>
    Private Shared Sub Mouse(control As Control, what As String)
        ' Calls a protected On method of Control by name, with the left button, one click at 5,5.
        ' This raises the control's events as a real click would, without the window needing
        ' focus.
        GetType(Control).GetMethod(what, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>A weight shown as the program shows it: in its culture, without group separator.</summary>
    Private Shared Function AsShown(value As Decimal, decimals As Integer) As String
        ' The culture's format is cloned because CurrentCulture can hand out a read-only instance.
        ' For example, in it-IT 1234.5 with 3 decimals gives "1234,500" rather than "1.234,500".
        Dim format As Globalization.NumberFormatInfo = CType(Globalization.CultureInfo.CurrentCulture.NumberFormat.Clone(), Globalization.NumberFormatInfo)
        format.NumberGroupSeparator = String.Empty
        Return value.ToString("N" & decimals, format)
    End Function

    ''' <summary>
    ''' Reads the weighings from the database, not from FormMain's copy, so only rows actually
    ''' written are seen.
    ''' </summary>
    Private Shared Function Stored() As DataSetMain.TransactionsDataTable
        Dim ds As New DataSetMain
        Call New TransactionsTableAdapter().Fill(ds.Transactions)
        Return ds.Transactions
    End Function

    Private Shared Sub Weighing(time As Date, scale As Integer, net As Single, product As String)
        ' Only the time, scale, net weight and product name vary. The rest is fixed: product code
        ' A1, category Frutta, customer Rossi and operator Mario.
        Call New TransactionsTableAdapter().Insert(time, UtilityFunctions.INPUT, scale, UtilityFunctions.PESO, 1, net, 0.1F, 0D, 0D, "Frutta", "A1", product,
                                                   "", "", "", "", "", "", "", "", "", "", "C1", "Rossi", "Mario", 7, False)
    End Sub

    <Fact>
    Public Sub StartsByMakingTheDatabaseAndReopeningTheScalesThatWereOn()
        ' Eight hex digits of a new GUID give a database name no earlier run has used, so
        ' FormMain_Load meets it empty.
        UseDatabase("FormMainStart" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Try
            ' A new database: FormMain_Load creates, checks and fills it.
            Dim form As FormMain = Open()
            Dim ds As New DataSetMain
            Call New DevicesTableAdapter().Fill(ds.Devices)
            Call New ProductsTableAdapter().Fill(ds.Products)
            Call New CustomersTableAdapter().Fill(ds.Customers)
            Call New CategoriesTableAdapter().Fill(ds.Categories)
            Call New FreetextTableAdapter().Fill(ds.Freetext)
            Assert.Equal({13, 10000, 1000, 100, 10}, {ds.Devices.Rows.Count, ds.Products.Rows.Count, ds.Customers.Rows.Count, ds.Categories.Rows.Count, ds.Freetext.Rows.Count})
            Assert.Equal("Lettore 4", ds.Devices.Rows(12)("Name"))
            Assert.Equal(Global.PC_Trace.My.Settings.Language, Global.PC_Trace.My.LanguagesProperties.Languages.Current.Id)
            Assert.True(form.ChildIsOpen(Global.PC_Trace.My.MyProject.Forms.FormPesate))
            Assert.True(form.TimerApplication.Enabled)
            ' Closed here so that the next Open builds a new FormMain and runs Load against the
            ' rows changed below.
            CloseMain()

            ' Scale 2 was left on: the next start reopens it, and its weight reaches the window.
            Dim row As DataRow = ds.Devices.Select("ID = 2")(0)
            ' The DataSet still holds the rows filled above, so Update writes only this changed
            ' row.
            row("Status") = "ON" : row("Network") = "127.0.0.2"
            Call New DevicesTableAdapter().Update(ds.Devices)
            devices.Run("set", "2", "net=0.640", "tare=0")
            form = Open()
            ' currentScale counts from 0, so scale 2 is 1.
            Assert.Equal(1, Field(Of Integer)(form, "currentScale"))
            Assert.True(WaitFor(Function() form.LblNetScale.Text = AsShown(0.64D, 3)), form.LblNetScale.Text)
            Call New DevicesTableAdapter().Fill(ds.Devices)
            ' The reopened device is marked as held by the current Windows user.
            Assert.Equal(Global.PC_Trace.My.User.Name, ds.Devices.Select("ID = 2")(0)("User"))
        Finally
            CloseMain()
        End Try
    End Sub

    ''' <summary>
    ''' The TCP mode (2) runs first, then the serial mode (1). Prepare(10) switches on only scanner
    ''' 10, and scale 1 is connected through the menu.
    ''' </summary>
    <Theory>
    <InlineData(2)>
    <InlineData(1)>
    Public Sub AScaleIsConnectedWeighsAndIsDisconnectedAndAScannerReadingIsStored(mode As Integer)
        Prepare(10)
        settings.ConnectionMode = mode
        ' The program opens "COMk" in its working directory, where the stand-in's ptys are.
        Dim folder As String = Environment.CurrentDirectory
        ' The working directory is put back in Finally, because the serial run changes it for the
        ' whole process.
        If mode = 1 Then Environment.CurrentDirectory = devices.SerialDir
        Try
            Dim form As FormMain = Open()
            form.ConnectScaleMenuStrip.ShowDropDown()
            form.ConnectScale1MenuStrip.PerformClick()
            form.ConnectScaleMenuStrip.HideDropDown()
            devices.Run("set", "1", "net=1.250", "tare=0.020", "plu=1", "cust=1", "price=2.5", "stable=1")
            ' Live weight in its tile and in the current-scale panel.
            Assert.True(WaitFor(Function() form.LblNetScale.Text = AsShown(1.25D, 3) AndAlso form.LblNetScale1.Text = AsShown(1.25D, 3)), form.LblNetScale.Text)
            Assert.Equal(AsShown(0.02D, 3), form.LblTareScale.Text)
            Assert.Equal("Mele", form.LblProductScale.Text)

            ' The last space-separated word printed by "weigh" is the counter the scale gives. It
            ' is expected as the stored Progressive.
            Dim counter As Integer = CInt(devices.Run("weigh", "1", "2.400", "0.100").Trim().Split(" "c).Last())
            ' The wait is on FormMain's in-memory table, and the next read checks the database.
            ' Single also fails if the weighing was stored twice.
            Assert.True(WaitFor(Function() form.DataSetMain.Transactions.Select("IdScale = 1").Length = 1), "weighing not received")
            Dim weighing As DataRow = Stored().Select("IdScale = 1").Single()
            ' Numbers are turned into text with the invariant culture, so the expected strings do
            ' not depend on the machine's decimal separator.
            Assert.Equal({"1", "2.4", "0.1", "Mele", "Rossi", "Frutta", counter.ToString(), UtilityFunctions.INPUT},
                         {weighing("IdScale").ToString(), CSng(weighing("Net")).ToString(Globalization.CultureInfo.InvariantCulture),
                          CSng(weighing("Tare")).ToString(Globalization.CultureInfo.InvariantCulture), weighing("ProductName").ToString(),
                          weighing("CustomerName").ToString(), weighing("CategoryName").ToString(), weighing("Progressive").ToString(), weighing("Mode").ToString()})
            ' Shown in the weighing panel and in the list of weighings.
            Assert.True(WaitFor(Function() form.LblNet.Text = AsShown(2.4D, 3)), form.LblNet.Text)
            Assert.Equal("Mele", form.LblProductName.Text)
            Dim list As DataGridView = Global.PC_Trace.My.MyProject.Forms.FormPesate.DataGridTransactions
            ' DataBoundItem is Nothing for the grid's empty new row, so that row is skipped.
            Assert.Contains(list.Rows.Cast(Of DataGridViewRow), Function(r) r.DataBoundItem IsNot Nothing AndAlso CSng(CType(r.DataBoundItem, DataRowView)("Net")) = 2.4F)

            ' A weight label read by the scanner: product by its Ean 000123, 1.250 kg.
            ' (A pty keeps what the stand-in sent while nobody read it: count what came before.)
            Dim readings As Integer = form.DataSetMain.Transactions.Select("IdScale = 10").Length
            devices.Run("scan", "10", "2000123012506")
            Assert.True(WaitFor(Function() form.DataSetMain.Transactions.Select("IdScale = 10").Length = readings + 1), "scanner reading not received")
            ' The newest reading is found by ID DESC, since earlier theory runs can leave older
            ' scanner readings.
            Dim reading As DataRow = Stored().Select("IdScale = 10", "ID DESC")(0)
            Assert.Equal({"Mele", "1.25"}, {reading("ProductName").ToString(), CSng(reading("Net")).ToString(Globalization.CultureInfo.InvariantCulture)})
            ' Its progressive is the number the new row took before the update, counted up as the server counts.
            Assert.True(CInt(reading("Progressive")) > 0, reading("Progressive").ToString())
            ' Set to unload (deviceParameters(DEVICE_MODE)), the scanner reads a label of that reading:
            ' device 10, its date and progressive. The unload is stored and both are marked managed.
            Field(Of List(Of String)())(form, "deviceParameters")(3)(9) = UtilityFunctions.UNLOAD
            Dim said As New List(Of String)
            Answering(Sub()
                          ' The label is "10", then today's date as yyyyMMdd, then the progressive
                          ' padded to six digits. For example, progressive 42 gives "10" & date &
                          ' "000042".
                          devices.Run("scan", "10", "10" & Now.ToString("yyyyMMdd") & CInt(reading("Progressive")).ToString("000000"))
                          ' The wait also ends as soon as said gets an entry, so an unexpected
                          ' reply does not hold the test until the timeout. The empty check then
                          ' fails.
                          WaitFor(Function() Stored().Select("IdScale = 10 AND Managed = TRUE").Length = 2 OrElse said.Count > 0)
                      End Sub, Reply(DialogResult.OK, said))
            Assert.Empty(said)
            ' Exactly one OUTPUT row for device 10, carrying the same progressive as the reading
            ' it unloads.
            Dim unload As DataRow = Stored().Select("IdScale = 10 AND Mode = '" & UtilityFunctions.OUTPUT & "'").Single()
            Assert.Equal(unload("Progressive"), Stored().Select("ID = " & reading("ID").ToString())(0)("Progressive"))

            ' The close button of the current scale: link closed, device free and off.
            form.BtnCloseScale.PerformClick()
            ' Element 0 is scale 1's link in whichever array matches the mode.
            Assert.Equal(0, If(mode = 1, Field(Of SerialConnection())(form, "serialPort")(0).Status, Field(Of NetworkConnection())(form, "networkPort")(0).Status))
            Assert.False(form.PnlCurrentScale.Visible)
            Dim ds As New DataSetMain
            Call New DevicesTableAdapter().Fill(ds.Devices)
            Assert.Equal({"OFF", UtilityFunctions.NESSUNO}, {ds.Devices.Rows(0)("Status").ToString(), ds.Devices.Rows(0)("User").ToString()})
        Finally
            CloseMain()
            Environment.CurrentDirectory = folder
        End Try
    End Sub

    <Fact>
    Public Sub SwitchingToSerialInTheSettingsClosesTheScaleOverTcpAndReopensItOnItsPort()
        ' Scale 1 starts over TCP, because UseDatabase set mode 2. The working directory is moved
        ' to the ptys first, since the switch makes the program open COM1 from there.
        Prepare(1)
        Dim folder As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = devices.SerialDir
        Try
            Dim form As FormMain = Open()
            Dim tcp As NetworkConnection = Field(Of NetworkConnection())(form, "networkPort")(0)
            Assert.True(WaitFor(Function() Field(Of Integer())(form, "deviceStatus")(0) > 2 AndAlso tcp.Status > 0), "scale 1 not linked over TCP")
            Answering(Sub() form.SettingsToolStripMenuItem.PerformClick(),
                      Showing(Of FormImpostazioni)(Sub(dialog)
                                                       dialog.RdbSerial.Checked = True
                                                       dialog.BtnOk.PerformClick()
                                                   End Sub))
            ' The same TCP object, held from before the switch, now reports its link closed.
            Assert.Equal(0, tcp.Status)
            devices.Run("set", "1", "net=0.420", "tare=0")
            Assert.True(WaitFor(Function() form.LblNetScale1.Text = AsShown(0.42D, 3)), form.LblNetScale1.Text)
            Assert.True(Field(Of SerialConnection())(form, "serialPort")(0).Status > 0)
        Finally
            CloseMain()
            ' OK in the dialog saved the serial mode, so the shared settings go back to TCP.
            settings.ConnectionMode = 2
            Environment.CurrentDirectory = folder
        End Try
    End Sub

    <Fact>
    Public Sub ClickingAScaleTileMakesItTheCurrentScale()
        Prepare(1, 2)
        Try
            ' stable=0 is set before opening, so the big panel later reads INSTABILE.
            devices.Run("set", "2", "net=0.750", "tare=0.050", "stable=0")
            Dim form As FormMain = Open()
            ' Scale 1 (the master) is current, scale 2 shows in its tile.
            Assert.Equal(0, Field(Of Integer)(form, "currentScale"))
            Assert.True(WaitFor(Function() form.LblNetScale2.Text = AsShown(0.75D, 3)), form.LblNetScale2.Text)
            ' Clicks the name label in scale 2's tile.
            Mouse(form.LblNameScale2, "OnMouseClick")
            Assert.Equal(1, Field(Of Integer)(form, "currentScale"))
            ' The big panel follows it on the next ticks.
            Assert.True(WaitFor(Function() form.LblNetScale.Text = AsShown(0.75D, 3)), form.LblNetScale.Text)
            Assert.Equal(AsShown(0.05D, 3), form.LblTareScale.Text)
            Assert.Equal(MyTranslationManager.tr("INSTABILE"), form.LblStable.Text)
            Assert.Equal(MyTranslationManager.tr("Bilancia") & " 2", form.LblNameScale.Text)
            Assert.True(form.PnlScale1.Visible)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub StoredWeighingsAreBrowsedWithTheArrowsAndTheRecordNumber()
        ' Three weighings 3, 2 and 1 minutes old. The newest is shown first, and record numbers
        ' follow time: 1 Mele, 2 Pere, 3 Uva.
        Prepare()
        Weighing(Now.AddMinutes(-3), 1, 1.1F, "Mele")
        Weighing(Now.AddMinutes(-2), 2, 2.2F, "Pere")
        ' A scanner's reading (device 10) is shown like the scales' weighings.
        Weighing(Now.AddMinutes(-1), 10, 3.3F, "Uva")
        Try
            Dim form As FormMain = Open()
            Assert.True(WaitFor(Function() form.LblNumRecords.Text = "3"))
            Assert.Equal("Lettore 1", form.LblTransactionScale.Text)
            ' The scanner reading is shown with 2 decimals, while the scale weighings below use 3.
            Assert.Equal(AsShown(3.3D, 2), form.LblNet.Text)
            Assert.True(form.TlpTransaction.Visible)

            ' Down then up, as a press of the arrow. It moves to the record before, Pere.
            Mouse(form.BtnUp, "OnMouseDown")
            Mouse(form.BtnUp, "OnMouseUp")
            Assert.Equal("Pere", form.LblProductName.Text)
            Assert.Equal(MyTranslationManager.tr("Bilancia") & " 2", form.LblTransactionScale.Text)

            ' A number typed in the box selects that weighing.
            form.ActiveControl = form.TxbCountRecord
            form.TxbCountRecord.Text = "1"
            Assert.Equal("Mele", form.LblProductName.Text)
            Assert.Equal(AsShown(1.1D, 3), form.LblNet.Text)

            form.ActiveControl = form.BtnDown
            Mouse(form.BtnDown, "OnMouseDown")
            Mouse(form.BtnDown, "OnMouseUp")
            Assert.Equal("Pere", form.LblProductName.Text)
            ' The record box is updated after the move, so it is waited for.
            Assert.True(WaitFor(Function() form.TxbCountRecord.Text = "2"))
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheViewMenusOpenTheChildWindowsAndTheWindowMenuArrangesAndClosesThem()
        Prepare()
        ' The questions the children ask (the fields of the production details, saving the
        ' archive) are left as they come.
        Dim answer As New Timer With {.Interval = 200}
        ' OpenForms is copied with ToArray because closing a form changes that collection during
        ' the loop.
        AddHandler answer.Tick, Sub()
                                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If dialog.Modal Then dialog.Close()
                                    Next
                                End Sub
        answer.Start()
        Try
            Dim form As FormMain = Open()
            Dim forms = Global.PC_Trace.My.MyProject.Forms
            For Each item As ToolStripMenuItem In {form.ListaPesateToolStripMenuItem, form.ArchivioBilanciaToolStripMenuItem, form.GiacenzaToolStripMenuItem, form.DettagliProduzioneToolStripMenuItem}
                item.PerformClick()
                ' A condition that never holds makes this wait its whole time, pumping messages so
                ' each child window opens before the next click.
                WaitFor(Function() False, 1)
            Next
            For Each child As Form In {forms.FormPesate, forms.FormArchivio, forms.FormGiacenze, forms.FormDettagli}
                Assert.True(form.ChildIsOpen(child), child.Name)
            Next

            ' Tiles and cascade lay out the windows that are not reduced to icons.
            Dim laidOut As Func(Of Form()) = Function() form.MdiChildren.Where(Function(c) c.WindowState <> FormWindowState.Minimized).ToArray()
            form.TileVerticalToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.True(laidOut().Length >= 2)
            ' Tiled vertically, each window has its own Left and all share one Top. Tiled
            ' horizontally, it is the other way round.
            Assert.Equal(laidOut().Length, laidOut().Select(Function(c) c.Left).Distinct().Count())
            Assert.Single(laidOut().Select(Function(c) c.Top).Distinct())
            form.TileHorizontalToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.Equal(laidOut().Length, laidOut().Select(Function(c) c.Top).Distinct().Count())
            Assert.Single(laidOut().Select(Function(c) c.Left).Distinct())
            form.CascadeToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.Equal(laidOut().Length, laidOut().Select(Function(c) c.Location).Distinct().Count())
            form.ArrangeIconsToolStripMenuItem.PerformClick()
            ' Arrange icons is clicked only as a command that must not fail. Close all must leave
            ' no MDI child.
            form.CloseAllToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.Empty(form.MdiChildren)
        Finally
            answer.Stop()
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheArchivesAreSynchronisedFromTheMasterScaleAtTheTimeSetInOptions()
        Prepare(1, 2)
        Dim freetexts As New FreetextTableAdapter
        Dim ds As New DataSetMain
        freetexts.Fill(ds.Freetext)
        ds.Freetext.Rows(0)("Head") = "LOTTO"
        freetexts.Update(ds.Freetext)
        Try
            Dim form As FormMain = Open()
            Assert.True(WaitFor(Function() Field(Of Integer())(form, "deviceStatus")(0) > 2 AndAlso Field(Of Integer())(form, "deviceStatus")(1) > 2), "scales not polled")
            ' Opzioni: every day, now, free texts read from the master and written to the scales.
            Dim options As New Timer With {.Interval = 200}
            ' Same pattern as a modal dialog: the timer ticks inside FormOpzioni's loop, stops
            ' itself and fills the dialog once.
            AddHandler options.Tick, Sub()
                                         Dim dialog As FormOpzioni = Application.OpenForms.OfType(Of FormOpzioni)().FirstOrDefault()
                                         If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                         options.Stop()
                                         dialog.ChbAutoSync.Checked = True
                                         dialog.RdbEveryDay.Checked = True
                                         dialog.DateTimeAutoSync.Value = Now
                                         dialog.ChbReadFromMaster.Checked = True
                                         dialog.ChbProducts.Checked = False
                                         dialog.ChbCustomers.Checked = False
                                         dialog.ChbCategories.Checked = False
                                         dialog.ChbFreetext.Checked = True
                                         dialog.BtnOk.PerformClick()
                                     End Sub
            options.Start()
            form.OptionsToolStripMenuItem.PerformClick()
            ' Stopped again in case the dialog never became visible.
            options.Stop()
            Assert.Equal(1, settings.AutoSyncMode)

            Dim done As String = MyTranslationManager.tr("Sincronizzazione automatica archivi completata...")
            ' The sync reads from the master and writes to both scales, so the wait is allowed up
            ' to 90.
            Assert.True(WaitFor(Function() form.LblStatus.Text = done, 90), form.LblStatus.Text)
            ' The master's free text 1 (nothing written to it: empty) replaced "LOTTO", and all ten went to both scales.
            freetexts.Fill(ds.Freetext)
            Assert.Equal(String.Empty, ds.Freetext.Rows(0)("Head"))
            Assert.Contains("T.10=", devices.Run("show", "2"))
            Assert.False(form.DataTransfer)
        Finally
            settings.AutoSyncMode = 0
            ' Saved so that the automatic sync, stored as on by the dialog, does not carry into
            ' later starts.
            settings.Save()
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheStatusLineShowsAPortErrorAndClearsItselfAfterFiveSeconds()
        Prepare(1)
        Dim ds As New DataSetMain
        Call New DevicesTableAdapter().Fill(ds.Devices)
        ' Nobody listens there.
        ds.Devices.Rows(0)("Network") = "127.0.0.200"
        Call New DevicesTableAdapter().Update(ds.Devices)
        Try
            Dim form As FormMain = Open()
            Dim ready As String = MyTranslationManager.tr("Pronto") & "..."
            Assert.True(WaitFor(Function() form.LblStatus.Text.StartsWith(MyTranslationManager.tr("Errore") & " 127.0.0.200: ")), form.LblStatus.Text)
            ' Timing starts when the error is first seen, so the measured time is at most the real
            ' delay. The bounds 4.5 and 15 leave room around five seconds.
            Dim shown As Date = Now
            ' Closing the scale stops new connection errors that would write the status line
            ' again.
            form.BtnCloseScale.PerformClick()
            Assert.True(WaitFor(Function() form.LblStatus.Text = ready, 15), form.LblStatus.Text)
            Assert.InRange(Now.Subtract(shown).TotalSeconds, 4.5, 15)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingStopsTheTimerClosesThePortsAndFreesTheDevices()
        Prepare(1, 10)
        Dim descriptions As Boolean = settings.DescriptionsEnabled
        Try
            Dim form As FormMain = Open()
            ' Device 10 is element 9, and the wait is for scanner 10 to reach status 2.
            Assert.True(WaitFor(Function() Field(Of Integer())(form, "deviceStatus")(0) > 2 AndAlso Field(Of Integer())(form, "deviceStatus")(9) = 2), "devices not linked")
            ' The size is set here so that the value saved on close can be checked.
            form.Size = New Size(900, 650)
            ' Chosen earlier in the archive window, which is not open now.
            settings.DescriptionsEnabled = True
            form.Close()
            Application.DoEvents()

            Assert.False(form.TimerApplication.Enabled)
            Assert.All(Field(Of NetworkConnection())(form, "networkPort"), Sub(link) Assert.Equal(0, link.Status))
            Dim ds As New DataSetMain
            Call New DevicesTableAdapter().Fill(ds.Devices)
            Assert.All(ds.Devices.Rows.Cast(Of DataRow), Sub(row) Assert.Equal(UtilityFunctions.NESSUNO, row("User")))
            Assert.Equal(New Size(900, 650), settings.FormSize_Local)
            Assert.Equal(FormWindowState.Normal, settings.FormState_Local)
            Assert.True(settings.DescriptionsEnabled)
        Finally
            ' Puts back the shared setting changed for this test.
            settings.DescriptionsEnabled = descriptions
            CloseMain()
        End Try
    End Sub

    ''' <summary>
    ''' The replies of a scale handed to FormMain's receiving code as they come from the link: the
    ''' master's program (H), then a weighing counted in pieces with its operator (N, N, M).
    ''' </summary>
    <Fact>
    Public Sub TheScaleRepliesAreReadIntoTheProgramAndTheStoredWeighing()
        Prepare(1)
        settings.ConnectionMode = 1
        Dim ds As New DataSetMain
        Call New DevicesTableAdapter().Fill(ds.Devices)
        ' A port that is not there: what FormMain sends goes nowhere.
        ds.Devices.Rows(0)("Serial") = "COMX"
        Call New DevicesTableAdapter().Update(ds.Devices)
        Try
            Dim form As FormMain = Open()
            Dim receive As MethodInfo = GetType(FormMain).GetMethod("ConnectionDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' Each payload is framed as STX, payload, ETX, FormMain's own checksum of the payload,
            ' then EOT. It is handed to the receiving method under the port name "COMX".
            Dim reply = Sub(payload As String) receive.Invoke(form, {"COMX", STX & payload & ETX & form.CheckSum(payload) & EOT})

            reply("HSI10002")
            ' The reply is read into FormMain's field and also saved to the settings.
            Assert.Equal(2, Field(Of Integer)(form, "masterProgram"))
            Assert.Equal(2, settings.MasterProgram)

            Dim weight As String = "  1.250Q    12     2.50     30.00001001P"
            ' Counter 41 gets only an N reply, so no weighing is stored for it. The loop then
            ' sends N followed by M for 42 and for 43.
            reply("NS" & weight & "    41")
            For Each counter As String In {"    42", "    43"}
                reply("NS" & weight & counter)
                ' After N and before M, scale 1's status is 7.
                Assert.Equal(7, Field(Of Integer())(form, "deviceStatus")(0))
                reply("MS" & weight & counter & "USER: " & "MARIO".PadRight(18))
            Next
            ' Both weighings of the day are stored, the second after the first.
            Dim rows As DataRow() = Stored().Select("", "Progressive")
            Assert.Equal({"42", "43"}, rows.Select(Function(r) r("Progressive").ToString()))
            Dim row As DataRow = rows(1)
            Assert.Equal({UtilityFunctions.CORPO, "12", "1.25", "2.5", "30", "Mele", "Rossi", "MARIO", "1"},
                         {row("PerUnit").ToString(), row("Quantity").ToString(), CSng(row("Net")).ToString(Globalization.CultureInfo.InvariantCulture),
                          CDec(row("Price")).ToString("0.##", Globalization.CultureInfo.InvariantCulture), CDec(row("Amount")).ToString("0.##", Globalization.CultureInfo.InvariantCulture),
                          row("ProductName").ToString(), row("CustomerName").ToString(), row("ScaleUser").ToString(), row("IdScale").ToString()})
        Finally
            CloseMain()
        End Try
    End Sub

End Class
