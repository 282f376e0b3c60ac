' Goods in and out (FormGiacenze, "Carico/Scarico Merce"), the products hidden from it
' (FormHideProducts) and the options (FormOpzioni), as FormMain opens them, on weighings from the
' scale stand-in and weighings added by hand in the list (see FormPesateTests.vb for the module).
Imports PC_Trace
Imports PC_Trace.DataSetMainTableAdapters

''' <summary>
''' Membership in the "SqlServer" collection serialises these tests with the other classes of that
''' collection and supplies the shared server. IClassFixture adds one scales object shared by every
''' test of this class.
''' </summary>
<Collection("SqlServer")>
Public Class FormGiacenzeTests
    Implements IClassFixture(Of ScalesStandIn)

    ''' <summary>
    ''' The scales object is kept for the tests that weigh or set free texts through it after
    ''' construction.
    ''' </summary>
    Private ReadOnly scales As ScalesStandIn

    ''' <summary>
    ''' This runs before every test and passes Prepare both shared objects and this class's name.
    ''' </summary>
    Public Sub New(server As SqlServerStandIn, scales As ScalesStandIn)
        Me.scales = scales
        Prepare(server, scales, "FormGiacenzeTests")
    End Sub

    ''' <summary>
    ''' The property is read afresh on every use, so after CloseAll a test reaches the new default
    ''' instance instead of a disposed form.
    ''' </summary>
    Private Shared ReadOnly Property Stock As FormGiacenze
        Get
            Return Global.PC_Trace.My.Forms.FormGiacenze
        End Get
    End Property

    ''' <summary>
    ''' The values of one column are returned in displayed row order, so the assertions check the
    ''' order as well as the contents.
    ''' </summary>
    Private Shared Function Values(grid As DataGridView, column As DataGridViewColumn) As Object()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) row.Cells(column.Index).Value).ToArray()
    End Function

    Private Shared Function Amounts(grid As DataGridView, column As DataGridViewColumn) As Decimal()
        ' CDec converts each cell, so every row must hold a number in that column or the
        ' conversion throws.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CDec(row.Cells(column.Index).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Today: Mele in from Rossi (scale 1, 12.5 kg), Pere out to Bianchi (scale 2, 4.25 kg) and,
    ''' by hand in the list, Pere out to Rossi (3 kg); then Visualizza > Carico/Scarico Merce.
    ''' </summary>
    Private Function OpenStock() As FormMain
        ' The main window is opened before weighing so the scale weighings reach the program. The
        ' hand-added row is saved, with its confirmation answered OK, before the stock window
        ' opens.
        Dim main = OpenMain()
        Weigh(scales, 1, 12.5D, 0.5D, 2D, 1, 1, "Mario")
        Weigh(scales, 2, 4.25D, 0.25D, 2D, 2, 2, "Luigi")
        EnableEdit()
        AddByHand()
        Answering(Sub() List.SaveToolStrip.PerformClick(), Reply(DialogResult.OK))
        main.GiacenzaToolStripMenuItem.PerformClick()
        Assert.True(main.ChildIsOpen(Stock))
        Return main
    End Function

    Private Shared Sub CloseAll()
        ' The prompts that CloseMain raises are answered No first, then OK.
        Answering(AddressOf CloseMain, Reply(DialogResult.No), Reply(DialogResult.OK))
    End Sub

    <Fact>
    Public Sub TheStockListsTheWeighingsInAndOutOfTheDatesAndMovesThroughThem()
        Try
            OpenStock()
            ' Index 0 lists single weighings without grouping. Mele 12.5 comes in, and out go the
            ' 4.25 scale weighing and then the 3 added by hand.
            Assert.Equal(0, Stock.CmbGroupRecords.SelectedIndex)
            Assert.Equal({"Mele"}, Values(Stock.DataGridInput, Stock.ColumnInputProductName))
            Assert.Equal({4.25D, 3D}, Amounts(Stock.DataGridOutput, Stock.ColumnOutputNet))
            Assert.Equal({"Bianchi", "Rossi"}, Values(Stock.DataGridOutput, Stock.ColumnOutputCustomerName))

            ' The arrows move the current row; the timer writes its number in the box.
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            Dim mouse = Function(name As String) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            mouse("OnMouseDown").Invoke(Stock.BtnDownOutput, {click})
            mouse("OnMouseUp").Invoke(Stock.BtnDownOutput, {click})
            Assert.Equal(1, Stock.OutputBindingSource.Position)
            ' The second row shows as "2", and WaitFor gives the timer time to write it.
            Assert.True(WaitFor(Function() Stock.TxbIdOutput.Text = "2"))

            ' A new weighing shows after Aggiorna.
            Weigh(scales, 1, 2D, 0D, 2D, 2, 1, "Mario")
            ' Aggiorna reloads both lists, after which the extra incoming weighing appears as Pere
            ' after Mele.
            Stock.BtnRefresh.PerformClick()
            Assert.Equal({"Mele", "Pere"}, Values(Stock.DataGridInput, Stock.ColumnInputProductName))

            ' Until yesterday: nothing.
            Dim yesterday As Date = Now.Date.AddDays(-1)
            ' Choosing yesterday through DateSelected fills TxbStartDate and refills the lists.
            ' Every weighing here is from today, so both grids end up empty.
            Stock.MonthCalendar2.SetDate(yesterday)
            GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(Stock.MonthCalendar2, {New DateRangeEventArgs(yesterday, yesterday)})
            Assert.Equal(yesterday.ToLongDateString(), Stock.TxbStartDate.Text)
            Assert.Equal(0, Stock.DataGridInput.RowCount + Stock.DataGridOutput.RowCount)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub GroupingGivesTheTotalsByCategoryProductOrCustomer()
        Try
            OpenStock()
            ' Category: what went out beside what came in, and below what is left.
            Stock.CmbGroupRecords.SelectedIndex = 1
            Assert.Equal({"Frutta", "Verdura"}, Values(Stock.DataGridInput, Stock.ColumnInputCategoryName))
            Assert.Equal({12.5D, 0D}, Amounts(Stock.DataGridInput, Stock.ColumnTotInputNet))
            Assert.Equal({0D, 7.25D}, Amounts(Stock.DataGridInput, Stock.ColumnInputNet))
            Assert.Equal({12.5D, -7.25D}, Amounts(Stock.DataGridOutput, Stock.ColumnOutputNet))
            ' Product.
            Stock.CmbGroupRecords.SelectedIndex = 2
            Assert.Equal({"Mele", "Pere"}, Values(Stock.DataGridOutput, Stock.ColumnOutputProductName))
            Assert.Equal({12.5D, -7.25D}, Amounts(Stock.DataGridOutput, Stock.ColumnOutputNet))
            Assert.Equal({1, -2}, Values(Stock.DataGridOutput, Stock.ColumnOutputQuantity).Select(Function(v) CInt(v)).ToArray())
            ' Customer: in and out per customer and product.
            Stock.CmbGroupRecords.SelectedIndex = 3
            Assert.Equal({"Rossi"}, Values(Stock.DataGridInput, Stock.ColumnInputCustomerName))
            Assert.Equal({"Bianchi", "Rossi"}, Values(Stock.DataGridOutput, Stock.ColumnOutputCustomerName))
            Assert.Equal({8.5D, 4.5D}, Amounts(Stock.DataGridOutput, Stock.ColumnOutputAmount))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub PreviewOfBothListsPrintsTheirRowsAndTotals()
        Assert.True(Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0, "Mono draws pages only for an installed printer")
        Try
            OpenStock()
            ' Grouping by customer before the preview gives both reports a subtotal for each
            ' customer.
            Stock.CmbGroupRecords.SelectedIndex = 3
            Dim titles As New List(Of String)
            Dim reports As New List(Of List(Of ReportManagement.ReportLine))
            ' The handler is passed twice because the button shows two modal previews in turn,
            ' input then output. Each preview is printed into report lines and closed.
            Dim preview = Function(window As Form)
                              Dim dialog = TryCast(window, PrintPreviewDialog)
                              If dialog Is Nothing Then Return False
                              titles.Add(dialog.Text)
                              reports.Add(Printed(dialog))
                              dialog.Close()
                              Return True
                          End Function
            Assert.Equal(0, Answering(Sub() Stock.BtnPreview.PerformClick(), preview, preview))
            ' No date was changed, so both titles end with today's long date.
            Dim day As String = " " & tr("del") & " " & Now.Date.ToLongDateString()
            Assert.Equal({tr("Anteprima di stampa") & " - " & Stock.LblTitleInput.Text & day,
                          tr("Anteprima di stampa") & " - " & Stock.LblTitleOutput.Text & day}, titles)
            ' Sorted by customer: each row, a subtotal for each customer, the total.
            Assert.Equal({1 + 1 + 1, 2 + 2 + 1}, reports.Select(Function(lines) lines.Count))
            Assert.Equal(tr("Totale") & " Bianchi", reports(1)(1).Label)
            Dim total = reports(1).Last()
            Assert.Equal(ReportManagement.LINE_TYPE.TOTAL, total.Kind)
            Dim shown = Function(column As DataGridViewColumn, value As Decimal) value.ToString(column.InheritedStyle.Format, column.InheritedStyle.FormatProvider)
            ' The output total covers both customers: net 4.25 + 3 = 7.25 and amount 8.5 + 4.5 =
            ' 13, each formatted as its grid column.
            Assert.Contains(shown(Stock.ColumnOutputNet, 7.25D), total.Texts)
            Assert.Contains(shown(Stock.ColumnOutputAmount, 13D), total.Texts)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub OnlyTheUnloadsOfTheBarcodeReaderAndTheirWeighingsGoTogether()
        ' Two weighings unloaded by the barcode reader, stored as FormMain stores them (see
        ' FormPesateTests): the second unloaded first.
        Dim adapter As New TransactionsTableAdapter
        ' The incoming weighings are at 1:00 and 3:00 and their unloads at 5:00 and 2:00. Each
        ' pair shares a progressive, and all four are stored with the last flag True.
        For Each pair In {New With {.Progressive = 261000001, .Hour = 1, .Out = 5}, New With {.Progressive = 261000002, .Hour = 3, .Out = 2}}
            adapter.Insert(Now.Date.AddHours(pair.Hour), UtilityFunctions.INPUT, 1, UtilityFunctions.PESO, 1, 10, 0, 1, 10, "Frutta", "A1", "Mele",
                           "", "", "", "", "", "", "", "", "", "", "C1", "Rossi", "Mario", pair.Progressive, True)
            adapter.Insert(Now.Date.AddHours(pair.Out), UtilityFunctions.OUTPUT, 10, UtilityFunctions.PESO, 1, 10, 0, 1, 10, "Frutta", "A1", "Mele",
                           "", "", "", "", "", "", "", "", "", "", "C1", "Rossi", "Mario", pair.Progressive, True)
        Next
        Try
            OpenStock()
            ' With the box ticked, only these four rows are listed and OpenStock's weighings are
            ' left out. Both grids run in time order: inputs …001 then …002, unloads …002 then
            ' …001.
            Stock.ChbOnlyManagedTransactions.Checked = True
            Assert.Equal({261000001, 261000002}, Values(Stock.DataGridInput, Stock.ColumnInputProgressive).Select(Function(v) CInt(v)).ToArray())
            Assert.Equal({261000002, 261000001}, Values(Stock.DataGridOutput, Stock.ColumnOutputProgressive).Select(Function(v) CInt(v)).ToArray())
            ' The unload of the current weighing becomes current too.
            Stock.InputBindingSource.Position = 1
            Assert.Equal(0, Stock.OutputBindingSource.Position)
            Stock.InputBindingSource.Position = 0
            Assert.Equal(1, Stock.OutputBindingSource.Position)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub HiddenProductsAreSavedAndLeaveTheStock()
        Try
            OpenStock()
            Assert.Equal(0, Answering(Sub() Stock.BtnHideProducts.PerformClick(),
                                      Function(window)
                                          Dim dialog = TryCast(window, FormHideProducts)
                                          If dialog Is Nothing Then Return False
                                          Dim grid = dialog.DataGridProducts
                                          ' Pere found with the search box, ticked as a click does, and the window closed at once.
                                          dialog.ActiveControl = dialog.TxbSearchProduct
                                          dialog.TxbSearchProduct.Text = "Pere"
                                          ' After the search, row 0 is Pere. OnContentClick is
                                          ' protected and raises CellContentClick as a click on
                                          ' the box would, with the cell made current first.
                                          Dim tick = grid(dialog.HideInStockDataGridViewCheckBoxColumn.Index, 0)
                                          grid.CurrentCell = tick
                                          GetType(DataGridViewCell).GetMethod("OnContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tick, {New DataGridViewCellEventArgs(tick.ColumnIndex, 0)})
                                          dialog.BtnClose.PerformClick()
                                          Return True
                                      End Function))
            Dim products As New DataSetMain
            Call New ProductsTableAdapter().Fill(products.Products)
            ' Only product ID 2 is stored with HideInStock, so the search found Pere alone and
            ' closing the window saved the tick.
            Assert.Equal({2}, products.Products.Select("HideInStock = True").Select(Function(row) CInt(row("ID"))))
            Assert.Equal({"Mele"}, Values(Stock.DataGridInput, Stock.ColumnInputProductName))
            ' Both outgoing weighings were Pere, so the output grid is empty while Mele stays
            ' among the inputs.
            Assert.Equal(0, Stock.DataGridOutput.RowCount)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub OptionsAreSavedAndTheModeOfAScaleWeighingComesFromItsFreeText()
        ' Scale 1 has no mode of its own; free text 3 is "Movimento".
        Dim ds As New DataSetMain
        Dim devices As New DevicesTableAdapter
        devices.Fill(ds.Devices)
        ' These rows are written through the adapters before the main window opens, so the program
        ' reads them when it starts.
        ds.Devices.Select("ID = 1")(0)("Mode") = UtilityFunctions.NESSUNO
        devices.Update(ds.Devices)
        Dim freetext As New FreetextTableAdapter
        freetext.Fill(ds.Freetext)
        ds.Freetext.Select("ID = 2")(0)("Head") = "Lotto"
        ds.Freetext.Select("ID = 3")(0)("Head") = "Movimento"
        freetext.Update(ds.Freetext)
        Try
            Dim main = OpenMain()
            Assert.Equal(1, Answering(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                                      Function(window)
                                          Dim options = TryCast(window, FormOpzioni)
                                          If options Is Nothing Then Return False
                                          options.ChbInOutFromFreetext.Checked = True
                                          options.NumFreetextInOut.Value = 3
                                          options.TxbFreetextInput.Text = " CARICO "
                                          options.TxbFreetextOutput.Text = "SCARICO"
                                          options.ChbFreetextFromBarcode.Checked = True
                                          options.NumFreetextBarcode.Value = 2
                                          options.TxbBarcodePrefix.Text = "BC"
                                          options.ChbAutoSync.Checked = True
                                          options.ActiveControl = options.RdbEveryWeek
                                          options.RdbEveryWeek.Checked = True
                                          options.CmbStrDayOfWeek.SelectedIndex = 2
                                          options.BtnOk.PerformClick()
                                          Return True
                                      End Function, Reply(DialogResult.OK)))
            Dim settings = Global.PC_Trace.My.Settings
            ' The saved choices are compared as numbers, and the texts come back trimmed: " CARICO
            ' " is stored as "CARICO".
            Assert.Equal({2, 1, 2, 3}, {settings.ModeFromFreetext, settings.FreetextFromBarcode, settings.AutoSyncMode, settings.AutoSyncWeekDay})
            Assert.Equal({"CARICO", "SCARICO", "BC"}, {settings.InputModeValue, settings.OutputModeValue, settings.BarcodePrefix})

            ' The scale reports free text 2 as "L7" and free text 3 as "scarico". The lower-case
            ' value still yields an outgoing weighing, and free text 3 is stored empty while free
            ' text 2 keeps L7.
            scales.Run("set", "1", "V.2=L7", "V.3=scarico")
            Weigh(scales, 1, 1.5D, 0D, 2D, 1, 1, "Mario")
            Dim row = Stored().Single()
            Assert.Equal({UtilityFunctions.OUTPUT, "L7", ""}, {row("Mode"), row("Freetext02"), row("Freetext03")})

            ' Heading 3 is emptied later on: from the next start the scale is no longer asked for free text 3,
            ' and the weighing is stored without a mode.
            ds.Freetext.Select("ID = 3")(0)("Head") = ""
            freetext.Update(ds.Freetext)
            ' Restarting the main window makes it read the emptied heading. The second weighing
            ' then has mode NESSUNO, after the first one's OUTPUT.
            CloseMain()
            OpenMain()
            Weigh(scales, 1, 2.5D, 0D, 2D, 1, 1, "Mario")
            Assert.Equal({UtilityFunctions.OUTPUT, UtilityFunctions.NESSUNO}, Stored().Select(Function(r) r("Mode")))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub OptionsAskForTheIncomingValueWhenItIsMissing()
        Try
            Dim main = OpenMain()
            Dim said As New List(Of String)
            Assert.Equal(0, Answering(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                                      Function(window)
                                          Dim options = TryCast(window, FormOpzioni)
                                          If options Is Nothing Then Return False
                                          Assert.False(options.ChbInOutFromFreetext.Checked)
                                          ' An empty incoming value makes OK show a message even
                                          ' with the free-text mode box off; Reply answers it and
                                          ' records its text. The window stays open, and Cancel
                                          ' leaves it, so the stored value remains "IN".
                                          options.TxbFreetextInput.Text = ""
                                          Answering(Sub() options.BtnOk.PerformClick(), Reply(DialogResult.OK, said))
                                          Assert.True(options.Visible)
                                          options.BtnCancel.PerformClick()
                                          Return True
                                      End Function))
            Assert.Equal({tr("Inserire il valore per pesate in  INGRESSO .")}, said)
            Assert.Equal("IN", Global.PC_Trace.My.Settings.InputModeValue)
        Finally
            CloseAll()
        End Try
    End Sub

End Class
