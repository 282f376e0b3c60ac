' The windows behind FormMain's Strumenti > Impostazioni menu (FormImpostazioni through FormMain's own
' handler) and SetEmptyDatabase, against the SQL Server stand-in (SqlServerStandIn.vb): a database of
' this class's own, reached the way a user sets it in the settings (remote database on 127.0.0.1)
' and holding the rows of a new installation.
Imports System.IO
Imports PC_Trace
Imports PC_Trace.DataSetMainTableAdapters

''' <summary>
''' Membership in the "SqlServer" collection makes xUnit run these tests one at a time alongside the
''' other classes of that collection, and it hands the constructor the collection's shared server
''' object. Running serially matters because My.Settings and the default FormMain are also one per
''' process.
''' </summary>
<Collection("SqlServer")>
Public Class FormImpostazioniTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the constructor selects this database again
    ''' before every test, and the tests of this class share its rows.
    ''' </summary>
    Private Const DATABASE_NAME As String = "FormImpostazioni"

    ''' <summary>
    ''' An empty file under the program's folder is enough for the check described below, because
    ''' only the file's presence is looked at.
    ''' </summary>
    Public Sub New(server As SqlServerStandIn)
        server.UseNewDatabase(DATABASE_NAME)
        Dim settings = Global.PC_Trace.My.Settings
        ' FormMain_Load skips CreateDatabase (integrated security on master) when the file it
        ' names is there, as at every start after the first.
        File.WriteAllText(Global.PC_Trace.My.Application.Info.DirectoryPath & "\IXDEZO_DB.mdf", "")
        ' A database that already has device rows is taken as initialized, so the new-installation
        ' rows are written once and then reused. Devices works as the marker because Initialize
        ' with every flag set gives it 13 rows.
        If Count("Devices") = 0 Then Call New SetEmptyDatabase().Initialize(True, True, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Fills a fresh DataSetMain through the adapter for the named table and returns that table's
    ''' row count. Any name outside the five listed fills Transactions, which is how "Transactions"
    ''' is counted. The name must still match a table of DataSetMain for the lookup in the return.
    ''' </summary>
    Private Shared Function Count(table As String) As Integer
        Dim ds As New DataSetMain
        Select Case table
            Case "Products" : Call New ProductsTableAdapter().Fill(ds.Products)
            Case "Customers" : Call New CustomersTableAdapter().Fill(ds.Customers)
            Case "Categories" : Call New CategoriesTableAdapter().Fill(ds.Categories)
            Case "Freetext" : Call New FreetextTableAdapter().Fill(ds.Freetext)
            Case "Devices" : Call New DevicesTableAdapter().Fill(ds.Devices)
            Case Else : Call New TransactionsTableAdapter().Fill(ds.Transactions)
        End Select
        Return ds.Tables(table).Rows.Count
    End Function

    ''' <summary>
    ''' FormMain as the program opens it after the licence check: its default instance, the one the
    ''' other windows call back.
    ''' </summary>
    Private Shared Function OpenFormMain() As FormMain
        ' My.Forms gives the default instance. Show runs Load, and DoEvents lets the queued Shown
        ' handling run before the caller goes on.
        Dim main As FormMain = Global.PC_Trace.My.Forms.FormMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Strumenti > Impostazioni; the modal settings window is handed to act on once it is on screen.
    ''' </summary>
    Private Shared Sub RunSettings(main As FormMain, act As Action(Of FormImpostazioni))
        ' A modal dialog blocks PerformClick in its own message loop, so the work is done from a
        ' timer that ticks inside that loop. Every 100 ms it looks for a visible FormImpostazioni,
        ' then stops itself so that act runs only once.
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As FormImpostazioni = Application.OpenForms.OfType(Of FormImpostazioni)().FirstOrDefault()
                                   If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                   timer.Stop()
                                   ' An exception thrown inside the tick would reach the dialog's
                                   ' message loop instead of the test. It is kept, and the dialog
                                   ' is closed so that the modal call returns and the exception
                                   ' can be thrown on the test's own path.
                                   Try
                                       act(dialog)
                                   Catch ex As Exception
                                       failure = ex
                                       dialog.Close()
                                   End Try
                               End Sub
        timer.Start()
        main.SettingsToolStripMenuItem.PerformClick()
        timer.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>
    ''' Known starting values: serial mode, port 2101, master at index 0 and no memory expansion.
    ''' They are put back in Finally because every test shares the same My.Settings.
    ''' </summary>
    <Fact>
    Public Sub SettingsOkPutsTheNewDeviceAddressesAndConnectionInEffectAndSavesThem()
        Dim settings = Global.PC_Trace.My.Settings
        settings.ConnectionMode = 1
        settings.TcpPort = 2101
        settings.ScaleMaster = 0
        settings.MemoryExpansion = False
        Dim main As FormMain = OpenFormMain()
        Try
            RunSettings(main, Sub(dialog)
                                  ' FormMain fills the lists and the master; the window loads the rest.
                                  Assert.Equal(99, dialog.ColumnScaleCom.Items.Count)
                                  Assert.Equal(9, dialog.DgvScales.Rows.Count)
                                  Assert.Equal(4, dialog.DgvScanners.Rows.Count)
                                  ' ScaleMaster 0 marks the first scale row MASTER, and
                                  ' ConnectionMode 1 checks the serial button.
                                  Assert.Equal("MASTER", dialog.DgvScales.Rows(0).Cells(dialog.ColumnScaleMaster.Index).Value)
                                  Assert.True(dialog.RdbSerial.Checked)
                                  Assert.Equal(2101D, dialog.NumPort.Value)

                                  dialog.DgvScales.Rows(1).Cells(dialog.ColumnScaleNetwork.Index).Value = "127.0.0.12"
                                  dialog.DgvScales.Rows(1).Cells(dialog.ColumnScaleCom.Index).Value = "COM22"
                                  ' Marking row 2 MASTER demotes row 0 to SLAVE, so only one row
                                  ' is master at a time.
                                  dialog.DgvScales.Rows(2).Cells(dialog.ColumnScaleMaster.Index).Value = "MASTER"
                                  Assert.Equal("SLAVE", dialog.DgvScales.Rows(0).Cells(dialog.ColumnScaleMaster.Index).Value)
                                  ' Scanner row 3 is the fourth scanner. After the 9 scales that
                                  ' makes device row 9 + 3 = 12, the row checked after OK.
                                  dialog.DgvScanners.Rows(3).Cells(dialog.ColumnScannerMode.Index).Value = UtilityFunctions.UNLOAD
                                  dialog.RdbNetwork.Checked = True
                                  dialog.NumPort.Value = 2202
                                  dialog.RdbMemoryPresent.Checked = True
                                  dialog.BtnOk.PerformClick()
                              End Sub)

            ' In effect: FormMain's own copy of the devices, read back after OK.
            Dim scale2 As DataRow = main.DataSetMain.Devices.Rows(1)
            Assert.Equal("127.0.0.12", scale2("Network"))
            Assert.Equal("COM22", scale2("Serial"))
            Assert.Equal(UtilityFunctions.UNLOAD, main.DataSetMain.Devices.Rows(12)("Mode"))
            Assert.True(main.MemoryExpansion)
            ' The master is kept as the row index of the scale marked MASTER: row 2 gives 2. The
            ' network button is saved as ConnectionMode 2.
            Assert.Equal(2, main.MasterScale)
            ' Saved for the next start.
            Assert.Equal(2, settings.ConnectionMode)
            Assert.Equal(2202, settings.TcpPort)
            Assert.Equal(2, settings.ScaleMaster)
            Assert.True(settings.MemoryExpansion)
            ' A fresh fill from the database shows the rows were written, not only changed in
            ' FormMain's memory.
            Dim devices As New DataSetMain
            Call New DevicesTableAdapter().Fill(devices.Devices)
            Assert.Equal("127.0.0.12", devices.Devices.Rows(1)("Network"))
            Assert.Equal("COM22", devices.Devices.Rows(1)("Serial"))
        Finally
            main.Close()
            settings.ConnectionMode = 1
            settings.TcpPort = 2101
            settings.ScaleMaster = 0
            settings.MemoryExpansion = False
        End Try
    End Sub

    <Fact>
    Public Sub SettingsCancelChangesNothing()
        Dim settings = Global.PC_Trace.My.Settings
        settings.ConnectionMode = 1
        settings.TcpPort = 2101
        Dim main As FormMain = OpenFormMain()
        Try
            ' The value is taken from FormMain's copy before the dialog and compared with the
            ' database afterwards, so an edit written on Cancel would show.
            Dim before As String = CStr(main.DataSetMain.Devices.Rows(4)("Network"))
            RunSettings(main, Sub(dialog)
                                  dialog.DgvScales.Rows(4).Cells(dialog.ColumnScaleNetwork.Index).Value = "127.0.0.15"
                                  dialog.RdbNetwork.Checked = True
                                  dialog.NumPort.Value = 2303
                                  dialog.BtnCancel.PerformClick()
                              End Sub)

            Assert.Equal(1, settings.ConnectionMode)
            Assert.Equal(2101, settings.TcpPort)
            Dim devices As New DataSetMain
            Call New DevicesTableAdapter().Fill(devices.Devices)
            Assert.Equal(before, devices.Devices.Rows(4)("Network"))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetEmptiesTheFlaggedTablesAndInitializeGivesThemTheRowsTheProgramIndexes()
        ' Reset and then Initialize with every flag set brings the tables back to a new
        ' installation, whatever earlier tests left in them.
        Dim setEmptyDb As New SetEmptyDatabase
        setEmptyDb.Reset(True, True, True, True, True, True)
        setEmptyDb.Initialize(True, True, True, True, True, True)

        Dim ds As New DataSetMain
        Call New DevicesTableAdapter().Fill(ds.Devices)
        Call New FreetextTableAdapter().Fill(ds.Freetext)
        Call New ProductsTableAdapter().Fill(ds.Products)
        Call New CustomersTableAdapter().Fill(ds.Customers)
        Call New CategoriesTableAdapter().Fill(ds.Categories)
        ' 9 scales then 4 scanners, all off and free, as FormMain reads them by position.
        Assert.Equal(13, ds.Devices.Rows.Count)
        ' Scale names go through the translation manager, while the scanner rows 9 to 12 are named
        ' "Lettore 1" to "Lettore 4" as they stand. IDs start at 1, so row 12 has ID 13.
        Assert.Equal(MyTranslationManager.tr("Bilancia") & " 9", ds.Devices.Rows(8)("Name"))
        Assert.Equal("Lettore 1", ds.Devices.Rows(9)("Name"))
        Assert.Equal(13, ds.Devices.Rows(12)("ID"))
        Assert.True(ds.Devices.Rows.Cast(Of DataRow).All(Function(r) CStr(r("Status")) = "OFF" AndAlso CStr(r("User")) = UtilityFunctions.NESSUNO))
        Assert.Equal(Enumerable.Range(1, 10), ds.Freetext.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID"))))
        ' The placeholders sit at ID 0 and at the head of every product page.
        Assert.Equal(10000, ds.Products.Rows.Count)
        Assert.Equal(3000, ds.Products.Rows(3000)("ID"))
        Assert.Equal(UtilityFunctions.NESSUNO, ds.Products.Rows(3000)("Code"))
        Assert.Equal(String.Empty, ds.Products.Rows(3001)("Code"))
        Assert.Equal(1000, ds.Customers.Rows.Count)
        Assert.Equal(UtilityFunctions.NESSUNO, ds.Customers.Rows(0)("Name"))
        Assert.Equal(99, ds.Categories.Rows(99)("ID"))
        Assert.Equal(UtilityFunctions.NESSUNO, ds.Categories.Rows(0)("Name"))
        ' Initialize adds no weighings.
        Assert.Equal(0, Count("Transactions"))

        ' A weighing and the categories stay when only free texts and devices are flagged.
        Dim weighing As DataRow = ds.Transactions.NewRow()
        weighing("DateTime") = Now
        weighing("IdScale") = 1
        ds.Transactions.Rows.Add(weighing)
        Call New TransactionsTableAdapter().Update(ds.Transactions)
        ' With only the third and fifth flags set, free texts and devices are emptied, while the
        ' categories and the stored weighing remain.
        setEmptyDb.Reset(False, False, True, False, True, False)
        Assert.Equal(0, Count("Freetext"))
        Assert.Equal(0, Count("Devices"))
        Assert.Equal(100, Count("Categories"))
        Assert.Equal(1, Count("Transactions"))
        setEmptyDb.Initialize(False, False, True, False, True, False)
        Assert.Equal(10, Count("Freetext"))
        Assert.Equal(13, Count("Devices"))
        ' Customers stay at 1000 rather than doubling, so Initialize with the customers' flag
        ' clear leaves them as they are.
        Assert.Equal(1000, Count("Customers"))
    End Sub

End Class
