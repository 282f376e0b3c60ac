' FormArchivio (Visualizza > Archivio Bilancia) against the SQL Server stand-in (SqlServerStandIn.vb)
' and, for the transfers, the device stand-in (stubs/devices-standin.sh). FormMain is started as the
' program shows it after the licence check, each test on a database of its own, and the archive is
' opened from its menu; every job goes through the window's own handlers. The modal windows on the
' way (message boxes, search, descriptions, preview) are answered by a timer.
Imports System.IO
Imports System.Reflection
Imports PC_Trace
Imports PC_Trace.DataSetMainTableAdapters

''' <summary>
''' The SqlServer collection shares the SQL Server fixture with the other classes in it, and the
''' ScalesStandIn fixture runs two scales for the whole class. xUnit runs the constructor before
''' each test, so every test starts with its own database and the settings below.
''' </summary>
<Collection("SqlServer")>
Public Class FormArchivioTests
    Implements IClassFixture(Of ScalesStandIn)

    ''' <summary>
    ''' Reaches protected and private instance members. Raise, Key and StartScales use it to call
    ''' event methods and ProcessCmdKey and to read FormMain's deviceStatus field.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private ReadOnly devices As ScalesStandIn

    Public Sub New(server As SqlServerStandIn, scales As ScalesStandIn)
        devices = scales
        ' Eight hex characters of a GUID keep each test's database name distinct from the others.
        Dim name As String = "FormArchivio" & Guid.NewGuid().ToString("N").Substring(0, 8)
        server.UseNewDatabase(name)
        ' My.Settings is shared by the whole process, so each test writes these values again
        ' before FormMain reads them at its start.
        Dim settings = Global.PC_Trace.My.Settings
        settings.MemoryExpansion = False
        settings.MasterProgram = 0
        settings.DescriptionsEnabled = False
        settings.ScaleMaster = 0
        settings.ConnectionMode = 2
        ' Room for the archive's grids (no window manager maximizes here).
        settings.FormState_Local = FormWindowState.Normal
        settings.FormSize_Local = New Size(1280, 1000)
        ' FormMain_Load skips CreateDatabase (integrated security on master) when the file it names is there.
        File.WriteAllText(Global.PC_Trace.My.Application.Info.DirectoryPath & "\IXDEZO_DB.mdf", "")
    End Sub

#Region "Helpers"

    ''' <summary>FormMain's default instance shown, as after the licence check: it pads the new database.</summary>
    Private Shared Function StartMain() As FormMain
        ' The My.Forms default instance is the same object until it is closed and disposed; after
        ' CloseAll the next call creates a new FormMain, which the restart in EditsAreSaved relies
        ' on.
        Dim main As FormMain = Global.PC_Trace.My.Forms.FormMain
        main.Show()
        ' Lets Load and the Shown handlers run, padding the database, before the test goes on.
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Visualizza > Archivio Bilancia.</summary>
    Private Shared Function OpenArchive(main As FormMain) As FormArchivio
        ' PerformClick runs the menu handler. ChildIsOpen then confirms that the archive opened as
        ' a child of this FormMain.
        main.ArchivioBilanciaToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim archive As FormArchivio = Global.PC_Trace.My.Forms.FormArchivio
        Assert.True(main.ChildIsOpen(archive))
        Return archive
    End Function

    ''' <summary>
    ''' Closes FormMain and so the archive; a save prompt left by a failed test is answered No, and
    ''' Yes if it comes back (an undo that fails to reload asks again at every close).
    ''' </summary>
    Private Shared Sub CloseAll()
        ' The replies go to the dialogs in the order they appear: No to the first save prompt, Yes
        ' to a second one.
        Answering(Sub() Global.PC_Trace.My.Forms.FormMain.Close(), Reply(DialogResult.No), Reply(DialogResult.Yes))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Pumps the message loop every 5 ms until the time is up or done returns True. It returns
    ''' silently at the deadline, so callers assert afterwards. For example, Wait(1000, cond)
    ''' returns as soon as cond holds and after one second at the latest; Wait(100) always spends
    ''' 100 ms.
    ''' </summary>
    Private Shared Sub Wait(milliseconds As Integer, Optional done As Func(Of Boolean) = Nothing)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Raises a protected Control event method (OnClick, OnMouseDown ...) as the user's action does.</summary>
    Private Shared Sub Raise(target As Object, method As String, args As EventArgs)
        ' The method is looked up by the exact runtime type of args. A MouseEventArgs finds
        ' OnMouseDown(MouseEventArgs), and invoking it raises the event and so runs the form's
        ' handlers.
        target.GetType().GetMethod(method, Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Private Shared Sub Click(control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
        ' Lets the work the click starts, such as layout or a timer tick, run before the test
        ' reads the form.
        Wait(100)
    End Sub

    Private Shared Sub Press(panel As Control)
        ' A left button press at (5, 5) inside the panel, sent as down then up, the same as a
        ' user's single click.
        Dim mouse As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        Raise(panel, "OnMouseDown", mouse)
        Raise(panel, "OnMouseUp", mouse)
    End Sub

    Private Shared Sub Key(form As Form, keyData As Keys)
        Dim msg As New Message
        ' ProcessCmdKey is looked up on FormArchivio so that the form's override gets the key. The
        ' empty Message is passed only to fill its parameter.
        GetType(FormArchivio).GetMethod("ProcessCmdKey", Instance).Invoke(form, {msg, keyData})
        ' The table shown is laid out before anything is done in it.
        Wait(100)
    End Sub

    ''' <summary>Types value into a grid cell and presses Enter.</summary>
    Private Shared Sub Type(grid As DataGridView, row As Integer, column As String, value As String)
        ' BeginEdit(True) selects the cell's text. Setting the editing control's text then
        ' replaces it as typing would, the Wait lets the text-change handlers run, and EndEdit
        ' commits the value to the cell.
        grid.CurrentCell = grid(column, row)
        Assert.True(grid.BeginEdit(True))
        grid.EditingControl.Text = value
        Wait(50)
        Assert.True(grid.EndEdit())
    End Sub

    ''' <summary>The four archives as they are in the database: filled through new adapters.</summary>
    Private Shared Function Stored() As DataSetMain
        ' New adapters read straight from the database, so the result shows what was stored and
        ' not what the archive's grids hold.
        Dim data As New DataSetMain
        Call New ProductsTableAdapter().Fill(data.Products)
        Call New CustomersTableAdapter().Fill(data.Customers)
        Call New CategoriesTableAdapter().Fill(data.Categories)
        Call New FreetextTableAdapter().Fill(data.Freetext)
        Return data
    End Function

    ''' <summary>The row of a table with that ID.</summary>
    Private Shared Function Row(table As DataTable, id As Integer) As DataRow
        ' Single fails when the ID is missing or duplicated. Store and Stored therefore need the
        ' rows already made, by FormMain's start or by SetEmptyDatabase.Initialize.
        Return table.Select("ID = " & id).Single()
    End Function

    ''' <summary>Changes rows in the database through new adapters, as another session would.</summary>
    Private Shared Sub Store(change As Action(Of DataSetMain))
        ' Reads all four tables, applies the change, and writes them back; each Update sends only
        ' the rows the change touched.
        Dim data As DataSetMain = Stored()
        change(data)
        Call New ProductsTableAdapter().Update(data.Products)
        Call New CustomersTableAdapter().Update(data.Customers)
        Call New CategoriesTableAdapter().Update(data.Categories)
        Call New FreetextTableAdapter().Update(data.Freetext)
    End Sub

#End Region

    <Fact>
    Public Sub TheArchiveOpensFilledAndItsTabsKeysAndArrowsMoveThroughTheFourLists()
        Dim main As FormMain = StartMain()
        Try
            Store(Sub(d)
                      Row(d.Products, 1)("Name") = "Mele"
                      Row(d.Customers, 3)("Name") = "Rossi"
                      Row(d.Categories, 99)("Name") = "Frutta"
                      Row(d.Freetext, 10)("Head") = "Lotto"
                  End Sub)
            Dim archive As FormArchivio = OpenArchive(main)
            Assert.Same(main, archive.MdiParent)
            ' The archive opens maximized inside FormMain even though the settings leave
            ' FormMain's own window Normal.
            Assert.Equal(FormWindowState.Maximized, archive.WindowState)
            ' Page 0 of the products, without the NESSUNO placeholder.
            Assert.Equal(999, archive.DataGridProducts.RowCount)
            Assert.Equal("Mele", archive.DataGridProducts("ColumnProductName", 0).Value)
            ' Lets the archive's pending work run before Saved and the Save button are checked; a
            ' freshly opened archive has nothing to save.
            Wait(100)
            Assert.True(archive.Saved)
            Assert.False(archive.SaveToolStrip.Enabled)

            Key(archive, Keys.F6)
            Assert.True(archive.GrbCustomers.Visible AndAlso Not archive.GrbProducts.Visible)
            ' The list shown fills the panel as the products' did.
            Assert.Equal(archive.GrbProducts.Bounds, archive.GrbCustomers.Bounds)
            Assert.Equal(999, archive.DataGridCustomers.RowCount)
            ' Grid rows are zero-based and the IDs shown start at 1, so ID 3 is grid row 2.
            ' Likewise category 99 is row 98 and free text 10 is row 9.
            Assert.Equal("Rossi", archive.DataGridCustomers("ColumnCustomerName", 2).Value)
            ' Starting from position 0, the presses go 0 → 1 → 2 → 1 → 2, giving position 2.
            Press(archive.BtnDownCustomer)
            Press(archive.BtnDownCustomer)
            Press(archive.BtnUpCustomer)
            Press(archive.BtnDownCustomer)
            Assert.Equal(2, archive.CustomersBindingSource.Position)
            ' The ID box follows the position a little later, so the test waits for it to show the
            ' ID of position 2, which is 3.
            Wait(1000, Function() archive.TxbIdCustomer.Text = "3")
            Assert.Equal("3", archive.TxbIdCustomer.Text)
            ' A number typed in the box moves to that row.
            archive.ActiveControl = archive.TxbIdCustomer
            ' Typing 25 moves to position 24, the row whose ID is 25.
            archive.TxbIdCustomer.Text = "25"
            Assert.Equal(24, archive.CustomersBindingSource.Position)
            Assert.Equal(25, archive.DataGridCustomers.CurrentRow.Cells("ColumnCustomerId").Value)

            ' Clicking the label shows the categories just as F7 does later; F8 shows the free
            ' texts.
            Click(archive.LblCategoriesButton)
            Assert.True(archive.GrbCategories.Visible AndAlso Not archive.GrbCustomers.Visible)
            Assert.Equal("Frutta", archive.DataGridCategories("ColumnCategoryName", 98).Value)
            Key(archive, Keys.F8)
            Assert.True(archive.GrbFreetext.Visible)
            Assert.Equal("Lotto", archive.DataGridFreetext("ColumnFreetextHead", 9).Value)
        Finally
            ' CloseAll runs even when an assertion fails, so the next test's StartMain gets a
            ' fresh FormMain.
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub EditsAreSavedUndoneOrSavedOnCloseAndAreThereAtTheNextStart()
        Dim main As FormMain = StartMain()
        Try
            Dim archive As FormArchivio = OpenArchive(main)
            Type(archive.DataGridProducts, 0, "ColumnProductName", "Mele")
            ' Saved turns False only after the edit's handlers run, so the test waits for it
            ' instead of reading it at once.
            Wait(1000, Function() Not archive.Saved)
            Assert.False(archive.Saved)
            archive.SaveToolStrip.PerformClick()
            Assert.True(archive.Saved)
            ' Grid row 0 is product ID 1, so the saved name is read back from that row in the
            ' database.
            Assert.Equal("Mele", Row(Stored().Products, 1)("Name"))

            ' Undo, confirmed: the unsaved edit is gone from the grid and never reaches the database.
            Type(archive.DataGridProducts, 1, "ColumnProductName", "Pere")
            Wait(1000, Function() archive.UndoToolStrip.Enabled)
            Assert.Equal(0, Answering(Sub() archive.UndoToolStrip.PerformClick(), Reply(DialogResult.Yes)))
            ' Grid row 1 is product ID 2. After a confirmed undo, its empty name is back both in
            ' the grid and in the database.
            Assert.Equal("", archive.DataGridProducts("ColumnProductName", 1).Value)
            Assert.Equal("", Row(Stored().Products, 2)("Name"))

            ' Closing with an unsaved edit asks; Yes saves it.
            Key(archive, Keys.F6)
            ' Grid row 4 is customer ID 5, which the database check further down reads.
            Type(archive.DataGridCustomers, 4, "ColumnCustomerName", "Rossi")
            Wait(1000, Function() Not archive.Saved)
            Dim asked As New List(Of String)
            ' Reply records the text of each prompt in asked, so the test can check that exactly
            ' one prompt came and what it asked.
            Assert.Equal(0, Answering(Sub() archive.Close(), Reply(DialogResult.Yes, asked)))
            Assert.Contains(tr("Salvare le modifiche?"), asked.Single())
            Assert.True(archive.IsDisposed)
            ' The closed window's timer is gone with it.
            Wait(100)
            Assert.Equal("Rossi", Row(Stored().Customers, 5)("Name"))

            ' Restarts FormMain and reopens the archive, so the grids are read from the database
            ' and both saved edits must show there.
            CloseAll()
            main = StartMain()
            archive = OpenArchive(main)
            Assert.Equal("Mele", archive.DataGridProducts("ColumnProductName", 0).Value)
            Key(archive, Keys.F6)
            Assert.Equal("Rossi", archive.DataGridCustomers("ColumnCustomerName", 4).Value)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub SearchFindsACustomerByNameAndTheArchiveMovesToIt()
        Dim main As FormMain = StartMain()
        Try
            Store(Sub(d)
                      ' IDs 7 and 8 sit at binding positions 6 and 7.
                      Row(d.Customers, 7)("Name") = "Rossi Mario"
                      Row(d.Customers, 8)("Name") = "Bianchi"
                  End Sub)
            Dim archive As FormArchivio = OpenArchive(main)
            Key(archive, Keys.F6)
            Assert.Equal(0, Answering(Sub() Click(archive.BtnSearchCustomer),
                                      Showing(Of FormRicerca)(Sub(search)
                                                                  ' The search window runs inside the modal dialog, so
                                                                  ' Showing applies these steps to it while it is
                                                                  ' open. LinkLabel1 sets the field searched.
                                                                  Click(search.LinkLabel1)
                                                                  search.ActiveControl = search.TxbSearchCustomer
                                                                  ' "ross" finds "Rossi Mario" but not "Bianchi", so
                                                                  ' the name search ignores case.
                                                                  search.TxbSearchCustomer.Text = "ross"
                                                                  Assert.Equal(1, search.DataGridCustomers.RowCount)
                                                                  ' Double-clicking row 0 picks the found customer,
                                                                  ' and the archive moves to position 6, ID 7.
                                                                  Raise(search.DataGridCustomers, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
                                                              End Sub)))
            Assert.Equal(6, archive.CustomersBindingSource.Position)
            Assert.Equal("Rossi Mario", archive.DataGridCustomers.CurrentRow.Cells("ColumnCustomerName").Value)
            ' The close button cancels: the archive stays where it was.
            Assert.Equal(0, Answering(Sub() Click(archive.BtnSearchCustomer),
                                      Showing(Of FormRicerca)(Sub(search)
                                                                  search.ActiveControl = search.TxbSearchCustomer
                                                                  search.TxbSearchCustomer.Text = "bian"
                                                                  Assert.Equal(1, search.DataGridCustomers.RowCount)
                                                                  ' Bianchi, ID 8 at position 7, was found, but
                                                                  ' closing without a choice leaves the archive at
                                                                  ' position 6.
                                                                  search.BtnClose.PerformClick()
                                                              End Sub)))
            Assert.Equal(6, archive.CustomersBindingSource.Position)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ProductSearchStartsOnTheNameItMarksAndByBodyOrWeightUsesTheModeAndShowsTheColumnOfTheChosenField()
        Dim main As FormMain = StartMain()
        Try
            Store(Sub(d)
                      Row(d.Products, 2)("Name") = "Pane"
                      Row(d.Products, 2)("Mode") = FormArchivio.MODE_PERUNIT_OR_PCS
                      Row(d.Products, 3)("Ean") = 123456
                      Row(d.Products, 4)("Name") = "Yogurt 10%"
                      Row(d.Products, 5)("Name") = "Latte 100"
                  End Sub)
            Dim archive As FormArchivio = OpenArchive(main)
            Assert.Equal(0, Answering(Sub() Click(archive.BtnSearchProduct),
                                      Showing(Of FormRicerca)(Sub(search)
                                                                  ' No field clicked: the one marked and named is the one searched.
                                                                  Assert.Equal(search.LinkLabel1.Text & " :", search.LblSearchParameter.Text)
                                                                  ' LinkLabel1 is bold and LinkLabel0 is not: the
                                                                  ' field already selected when the search opens.
                                                                  Assert.Equal({False, True}, {search.LinkLabel0.Font.Bold, search.LinkLabel1.Font.Bold})
                                                                  search.ActiveControl = search.TxbSearchProduct
                                                                  search.TxbSearchProduct.Text = "Pane"
                                                                  Assert.Equal(1, search.DataGridProducts.RowCount)
                                                                  ' A percent sign is searched as it is written.
                                                                  search.TxbSearchProduct.Text = "10%"
                                                                  Assert.Equal({"Yogurt 10%"}, search.DataGridProducts.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ColumnProductName").Value))
                                                                  Click(search.LinkLabel5)
                                                                  search.ActiveControl = search.TxbSearchProduct
                                                                  ' With LinkLabel5, "c" finds only Pane (ID 2, the
                                                                  ' one product given the other mode), while "p" finds
                                                                  ' the other 998 of the 999 products.
                                                                  search.TxbSearchProduct.Text = "c"
                                                                  Assert.Equal(1, search.DataGridProducts.RowCount)
                                                                  Assert.Equal("Pane", search.DataGridProducts("ColumnProductName", 0).Value)
                                                                  search.TxbSearchProduct.Text = "p"
                                                                  Assert.Equal(998, search.DataGridProducts.RowCount)
                                                                  ' Codice EAN: the EAN column is the one shown beside code and name.
                                                                  Click(search.LinkLabel7)
                                                                  search.ActiveControl = search.TxbSearchProduct
                                                                  search.TxbSearchProduct.Text = "123456"
                                                                  Assert.Equal(1, search.DataGridProducts.RowCount)
                                                                  ' Only ID, code, name and the chosen field's column
                                                                  ' are visible; the other product columns are hidden.
                                                                  Assert.Equal({"ColumnProductId", "ColumnProductCode", "ColumnProductName", "ColumnProductEan"},
                                                                               search.DataGridProducts.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name))
                                                                  ' Picks the EAN match, product ID 3, so the archive
                                                                  ' ends at position 2.
                                                                  Raise(search.DataGridProducts, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
                                                              End Sub)))
            Assert.Equal(2, archive.ProductsBindingSource.Position)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub TheDescriptionsEditorGivesTheProductItsLinesAndTheyAreSaved()
        Dim main As FormMain = StartMain()
        Try
            Store(Sub(d) Row(d.Products, 1)("Name") = "Mele")
            Dim archive As FormArchivio = OpenArchive(main)
            Dim grid As DataGridView = archive.DataGridProducts
            ' Abilita Descrizioni Aggiuntive: the column opens to editing at the next tick.
            Click(archive.LblDescriptionsEnabled)
            ' The column stays read-only until the archive's timer reacts to the setting, so the
            ' test waits for that before editing.
            Wait(1000, Function() Not grid.Columns("ColumnProductDescriptions").ReadOnly)
            Assert.True(Global.PC_Trace.My.Settings.DescriptionsEnabled)

            Dim shown As String = Nothing
            Dim joined As String = Nothing
            Dim backspace As New KeyEventArgs(Keys.Back)
            ' Beginning an edit in the descriptions cell opens the FormDescrizioni editor as a
            ' modal window instead of an inline editor, so the steps on the editor run inside
            ' Showing.
            Assert.Equal(0, Answering(Sub()
                                          grid.CurrentCell = grid("ColumnProductDescriptions", 0)
                                          grid.BeginEdit(True)
                                      End Sub,
                                      Showing(Of FormDescrizioni)(Sub(editor)
                                                                      shown = editor.LblProduct.Text
                                                                      ' Delete before a line break and Backspace after it join the lines and keep every letter.
                                                                      For Each keyAndCaret In {(New KeyEventArgs(Keys.Delete), 6), (backspace, 7)}
                                                                          ' "Golden" has six letters, so caret 6 is just
                                                                          ' before the line feed, where Delete removes it, and
                                                                          ' caret 7 is just after it, where Backspace removes
                                                                          ' it.
                                                                          editor.TxbDescriptions.Text = "Golden" & vbLf & "Delicious"
                                                                          editor.TxbDescriptions.SelectionStart = keyAndCaret.Item2
                                                                          Raise(editor.TxbDescriptions, "OnKeyDown", keyAndCaret.Item1)
                                                                          joined &= editor.TxbDescriptions.Text & "|"
                                                                      Next
                                                                      ' A 70-character second line, which closing the
                                                                      ' editor must split as the assertion further down
                                                                      ' expects.
                                                                      editor.TxbDescriptions.Text = "Golden" & vbLf & New String("x"c, 70)
                                                                      editor.BtnClose.PerformClick()
                                                                  End Sub)))
            Assert.Equal("Mele", shown)
            Assert.Equal("GoldenDelicious|GoldenDelicious|", joined)
            ' The box deletes on Backspace's key press too: the editor keeps it from taking one more letter.
            Assert.True(backspace.SuppressKeyPress)
            ' Lines longer than 60 characters go on as a new line.
            Dim lines As String = "Golden" & vbLf & New String("x"c, 60) & vbLf & New String("x"c, 10)
            Assert.Equal(lines, grid("ColumnProductDescriptions", 0).Value)
            ' The editor's text reaches the cell and clears Saved, which must happen before Save
            ' has anything to store.
            Wait(1000, Function() Not archive.Saved)
            archive.SaveToolStrip.PerformClick()
            Assert.Equal(lines, Row(Stored().Products, 1)("Descriptions"))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub CellsAreCopiedPastedCutAndAllSelected()
        Dim main As FormMain = StartMain()
        Try
            Store(Sub(d)
                      Row(d.Products, 1)("Code") = "A1"
                      Row(d.Products, 1)("Name") = "Mele"
                  End Sub)
            Dim archive As FormArchivio = OpenArchive(main)
            Dim grid As DataGridView = archive.DataGridProducts
            ' Selects only the code and name cells of one row, so copy, paste and cut work on
            ' those two cells.
            Dim pick = Sub(row As Integer)
                           grid.ClearSelection()
                           grid("ColumnProductCode", row).Selected = True
                           grid("ColumnProductName", row).Selected = True
                       End Sub
            pick(0)
            archive.CopyToolStrip.PerformClick()
            ' Contains only requires this sequence somewhere in the clipboard text, not the whole
            ' of it.
            Assert.Contains(vbCrLf & "A1" & vbTab & "Mele" & vbTab & "<null>", Clipboard.GetText())
            pick(4)
            archive.PasteToolStrip.PerformClick()
            Assert.Equal("A1", grid("ColumnProductCode", 4).Value)
            Assert.Equal("Mele", grid("ColumnProductName", 4).Value)
            ' The Tare cell's formatted value is trimmed of zeros, commas and dots. Whatever
            ' number format it is shown in, such as "0,000" or "0.00", a tare left at zero trims
            ' to "", so pasting did not write into it.
            Assert.Equal("", grid("ColumnProductTare", 4).FormattedValue.ToString().Trim("0"c, ","c, "."c))
            pick(0)
            archive.CutToolStrip.PerformClick()
            Assert.Equal("", grid("ColumnProductCode", 0).Value)
            Assert.Equal("", grid("ColumnProductName", 0).Value)
            Assert.Contains("A1" & vbTab & "Mele", Clipboard.GetText())

            archive.SelectAllContextMenu.PerformClick()
            ' Select all takes every cell of the current grid, rows times columns.
            Assert.Equal(grid.RowCount * grid.ColumnCount, grid.SelectedCells.Count)

            Wait(1000, Function() Not archive.Saved)
            archive.SaveToolStrip.PerformClick()
            Dim products = Stored().Products
            ' Grid row 0 is ID 1, emptied by the cut; grid row 4 is ID 5, which holds the pasted
            ' code and name.
            Assert.Equal({"", ""}, {Row(products, 1)("Code"), Row(products, 1)("Name")})
            Assert.Equal({"A1", "Mele"}, {Row(products, 5)("Code"), Row(products, 5)("Name")})
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ANameStillBeingTypedEnablesSaveIsStoredAndIsAskedForOnClose()
        Dim main As FormMain = StartMain()
        Try
            Dim archive As FormArchivio = OpenArchive(main)
            Dim grid As DataGridView = archive.DataGridProducts
            ' The first edit since the archive opened: Save is clicked while the cell is still being edited.
            grid.CurrentCell = grid("ColumnProductName", 0)
            Assert.True(grid.BeginEdit(True))
            grid.EditingControl.Text = "Mele"
            Wait(1000, Function() archive.SaveToolStrip.Enabled)
            Assert.True(archive.SaveToolStrip.Enabled)
            archive.SaveToolStrip.PerformClick()
            Assert.Equal("Mele", Row(Stored().Products, 1)("Name"))
            ' Once the save has been handled, Save is disabled again.
            Wait(300)
            Assert.False(archive.SaveToolStrip.Enabled)

            ' Undone while still in its cell: the reload puts the stored name back.
            grid.CurrentCell = grid("ColumnProductName", 1)
            Assert.True(grid.BeginEdit(True))
            grid.EditingControl.Text = "Uva"
            Wait(1000, Function() archive.UndoToolStrip.Enabled)
            Assert.Equal(0, Answering(Sub() archive.UndoToolStrip.PerformClick(), Reply(DialogResult.Yes)))
            ' The confirmed undo ends the cell's edit mode and reloads the stored empty name into
            ' grid row 1, ID 2.
            Assert.False(grid.IsCurrentCellInEditMode)
            Assert.Equal("", grid("ColumnProductName", 1).Value)

            ' The first edit since the undo, still in its cell when the archive closes: Yes saves it.
            grid.CurrentCell = grid("ColumnProductName", 1)
            Assert.True(grid.BeginEdit(True))
            grid.EditingControl.Text = "Pere"
            Wait(1000, Function() Not archive.Saved)
            ' The archive is closed while the cell is still being edited; Yes at the prompt stores
            ' "Pere" for ID 2.
            Assert.Equal(0, Answering(Sub() archive.Close(), Reply(DialogResult.Yes)))
            Assert.Equal("Pere", Row(Stored().Products, 2)("Name"))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AProductTakesItsCategoryCustomerAndTypeChosenByName()
        Dim main As FormMain = StartMain()
        Try
            ' Two Store calls make two separate read-and-update rounds on the database.
            Store(Sub(d) Row(d.Categories, 2)("Name") = "Verdura")
            Store(Sub(d) Row(d.Customers, 3)("Name") = "Rossi")
            Dim archive As FormArchivio = OpenArchive(main)
            Dim grid As DataGridView = archive.DataGridProducts
            ' The type of a new product is shown by name, and so is each item chosen.
            Assert.Equal(UtilityFunctions.PESO, grid("ColumnProductMode", 0).FormattedValue)
            ' Each drop-down column is edited through its ComboBox. FindStringExact picks the item
            ' by the text shown, EndEdit commits it, and the cell's formatted value must then show
            ' that same text.
            For Each chosen In {Tuple.Create("ColumnProductCategoryIdName", "Verdura"), Tuple.Create("ColumnProductCustomerIdName", "Rossi"), Tuple.Create("ColumnProductMode", UtilityFunctions.CORPO)}
                grid.CurrentCell = grid(chosen.Item1, 0)
                Assert.True(grid.BeginEdit(False))
                Dim combo = CType(grid.EditingControl, ComboBox)
                combo.SelectedIndex = combo.FindStringExact(chosen.Item2)
                grid.EndEdit()
                Assert.False(grid.IsCurrentCellInEditMode)
                Assert.Equal(chosen.Item2, grid(chosen.Item1, 0).FormattedValue)
            Next
            ' The next product's type, opened and left without a choice, keeps its own.
            grid.CurrentCell = grid("ColumnProductMode", 1)
            ' Opening the type's drop-down and ending the edit with nothing picked leaves the
            ' default type in place.
            Assert.True(grid.BeginEdit(False))
            grid.EndEdit()
            Assert.Equal(UtilityFunctions.PESO, grid("ColumnProductMode", 1).FormattedValue)
            archive.SaveToolStrip.PerformClick()
            Dim product = Row(Stored().Products, 1)
            ' The choices made by name are stored as values: category ID 2, customer ID 3 and the
            ' mode constant.
            Assert.Equal({2, 3, FormArchivio.MODE_PERUNIT_OR_PCS}, {CInt(product("CategoryId")), CInt(product("CustomerId")), CInt(product("Mode"))})
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub RowsSelectedByTheirHeadersAreCopiedPastedAndCutInProductsAndCustomers()
        Dim main As FormMain = StartMain()
        Try
            Dim archive As FormArchivio = OpenArchive(main)
            For Each grid In {archive.DataGridProducts, archive.DataGridCustomers}
                ' The customers grid is shown with F6 before it is used.
                If grid Is archive.DataGridCustomers Then Key(archive, Keys.F6)
                ' The name of the first row goes to the fifth and leaves the first.
                grid(2, 0).Value = "Rossi"
                ' Whole rows are selected through their headers: copy row 0, paste into row 4,
                ' then cut row 0.
                For Each job In {Tuple.Create(0, archive.CopyToolStrip), Tuple.Create(4, archive.PasteToolStrip), Tuple.Create(0, archive.CutToolStrip)}
                    grid.ClearSelection()
                    grid.Rows(job.Item1).Selected = True
                    job.Item2.PerformClick()
                Next
                Assert.Equal({"", "Rossi"}, {grid(2, 0).Value, grid(2, 4).Value})
            Next
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>
    ''' Rows drawn on the pages of a print job: PreviewPrintController draws each page as an image,
    ''' and every row (and the column header) is underlined across the whole page width.
    ''' </summary>
    Private Shared Function RowsDrawn(pages As Printing.PreviewPrintController) As Integer
        ' Scans each pixel row of each page and counts the dark pixels, brightness under 0.5, in
        ' the middle 80% of the width. A pixel row counts as a line when it has more dark pixels
        ' than 70% of the full width. Only the first pixel row of each run is counted, so a thick
        ' line counts once. One is taken off per page for the header line; for example, a page
        ' with a header and three rows gives 4 lines and so 3 rows.
        Dim rows As Integer = 0
        For Each page In pages.GetPreviewPageInfo()
            Using image As New Bitmap(page.Image)
                Dim inLine As Boolean = False
                For y As Integer = 0 To image.Height - 1
                    Dim dark As Integer = 0
                    For x As Integer = image.Width \ 10 To image.Width * 9 \ 10
                        If image.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
                    Next
                    Dim line As Boolean = dark > image.Width * 7 \ 10
                    If line And Not inLine Then rows += 1
                    inLine = line
                Next
            End Using
            rows -= 1
        Next
        Return rows
    End Function

    <Fact>
    Public Sub PrintAndPreviewHoldEveryRowOfTheShownTableTheLastToo()
        ' The test fails at once with this message when no printer is installed.
        Assert.True(Printing.PrinterSettings.InstalledPrinters.Count > 0, "Mono draws pages only for an installed printer")
        Dim main As FormMain = StartMain()
        Try
            Store(Sub(d)
                      ' Only three products and three categories get names, the last IDs among
                      ' them, and three rows are expected on the pages.
                      For Each id In {1, 500, 999}
                          Row(d.Products, id)("Name") = "Prodotto " & id
                      Next
                      For Each id In {1, 50, 99}
                          Row(d.Categories, id)("Name") = "Categoria " & id
                      Next
                  End Sub)
            Dim archive As FormArchivio = OpenArchive(main)
            ' Stampa archivio selezionato, on the products: straight to the printer, here to a preview controller.
            Dim pages As New Printing.PreviewPrintController
            ' With this controller, the print handler draws the pages as images for RowsDrawn
            ' instead of sending them to a printer.
            archive.PrintProducts.PrintController = pages
            archive.PrintToolStrip.PerformClick()
            Dim page As Rectangle = archive.PrintProducts.DefaultPageSettings.Bounds
            ' Landscape: the page is wider than it is tall.
            Assert.True(page.Width > page.Height)
            Assert.Equal(3, RowsDrawn(pages))

            ' Anteprima di stampa, on the categories.
            Key(archive, Keys.F7)
            Dim previewed As Printing.PrintDocument = Nothing
            Assert.Equal(0, Answering(Sub() archive.PrintPreviewToolStrip.PerformClick(),
                                      Showing(Of PrintPreviewDialog)(Sub(dialog)
                                                                         previewed = dialog.Document
                                                                         pages = New Printing.PreviewPrintController
                                                                         previewed.PrintController = pages
                                                                         previewed.Print()
                                                                     End Sub)))
            Assert.Same(archive.PrintCategories, previewed)
            Assert.Equal(3, RowsDrawn(pages))

            ' Stampa after the preview: the job reaches the printer, not what the preview left on the document.
            Assert.Contains("Categoria 99", PrintedPdf(Sub() archive.PrintToolStrip.PerformClick(), "Categoria 1"))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub PrintedProductsAndCustomersHoldEveryRowAndColumnOnEveryPage()
        Dim main As FormMain = StartMain()
        Try
            Store(Sub(d)
                      ' 300 products and 40 customers are named, enough to run over several
                      ' printed pages.
                      For id As Integer = 1 To 300
                          Row(d.Products, id)("Name") = "Prodotto " & id
                      Next
                      For id As Integer = 1 To 40
                          Row(d.Customers, id)("Name") = "Cliente " & id
                      Next
                  End Sub)
            Dim archive As FormArchivio = OpenArchive(main)
            ' Counts the distinct numbers after the name in the printed text, so a row printed
            ' twice still counts once, and 300 means every named product appears.
            Dim numbers = Function(printed As String, name As String) Text.RegularExpressions.Regex.Matches(printed, name & " (\d+)").Cast(Of Text.RegularExpressions.Match)().Select(Function(found) CInt(found.Groups(1).Value)).Distinct().Count()
            ' Splits the printed text at form feeds and drops blank pages.
            Dim pages = Function(printed As String) printed.Split({ControlChars.FormFeed}, StringSplitOptions.RemoveEmptyEntries).Where(Function(page) page.Trim() <> "").ToArray()

            Dim products As String = PrintedPdf(Sub() archive.PrintToolStrip.PerformClick(), tr("Archivio Prodotti"))
            Assert.Equal(300, numbers(products, "Prodotto"))
            ' Every page must carry the last product column's header, so no columns spill onto
            ' pages of their own.
            Assert.All(pages(products), Sub(page) Assert.Contains(archive.ColumnProductCustomerIdName.HeaderText, page))

            Key(archive, Keys.F6)
            Dim customers As String = PrintedPdf(Sub() archive.PrintToolStrip.PerformClick(), tr("Archivio Clienti"))
            Assert.Equal(40, numbers(customers, "Cliente"))
            Assert.All(pages(customers), Sub(page) Assert.Contains(archive.ColumnCustomerIva.HeaderText, page))
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>Scales 1 (the master) and 2 switched on, on the network at the stand-in's addresses, and FormMain started with them connected.</summary>
    Private Function StartScales() As FormMain
        Global.PC_Trace.My.Settings.TcpPort = devices.Port
        Dim table As New DataSetMain.DevicesDataTable
        Dim adapter As New DevicesTableAdapter
        adapter.Fill(table)
        For Each device As DataRow In table.Rows
            device("Network") = "127.0.0." & device("ID").ToString()
            If CInt(device("ID")) <= 2 Then device("Status") = "ON"
        Next
        adapter.Update(table)
        Dim main As FormMain = StartMain()
        ' The array is read once by reflection and then polled while FormMain updates it. The test
        ' waits up to 20 seconds for the entries of scales 1 and 2 to go above 2.
        Dim status = CType(GetType(FormMain).GetField("deviceStatus", Instance).GetValue(main), Integer())
        Wait(20000, Function() status(0) > 2 AndAlso status(1) > 2)
        Return main
    End Function

    <Fact>
    Public Sub SelectedProductsGoToEveryScaleAndComeBackFromTheMaster()
        ' The products as FormMain reads them at its start, then the two scales.
        Call New SetEmptyDatabase().Initialize(True, True, True, True, True, False)
        ' Sets or clears the code, name and descriptions of product 1 and the name of product 999,
        ' so the same rows can be filled before transmitting and emptied before importing.
        Dim products = Sub(d As DataSetMain, named As Boolean)
                           Row(d.Products, 1)("Code") = If(named, "A1", "")
                           Row(d.Products, 1)("Name") = If(named, "Mele", "")
                           Row(d.Products, 1)("Descriptions") = If(named, "Riga uno" & vbLf & "Riga due", "")
                           Row(d.Products, 999)("Name") = If(named, "Ultimo", "")
                       End Sub
        Store(Sub(d) products(d, True))
        ' With the descriptions, each product goes with its lines.
        Global.PC_Trace.My.Settings.DescriptionsEnabled = True
        Dim main As FormMain = StartScales()
        Try
            Dim archive As FormArchivio = OpenArchive(main)
            ' The rows picked by their headers, as with Ctrl+click.
            Dim pick = Sub()
                           archive.DataGridProducts.ClearSelection()
                           archive.DataGridProducts.Rows(0).Selected = True
                           archive.DataGridProducts.Rows(998).Selected = True
                       End Sub

            ' Trasmissione... > Trasmetti Prodotti Selezionati: both scales get them, one after the other.
            pick()
            archive.WriteRecordToolStrip.PerformClick()
            ' DataTransfer stays True while FormMain sends; the test waits for it to clear before
            ' checking the scales.
            Wait(10000, Function() Not main.DataTransfer)
            For Each scale In {"1", "2"}
                Dim shown As String = devices.Run("show", scale)
                ' Each scale must hold products 1 and 999 and the second description line of
                ' product 1, but nothing for product 2, which was not selected.
                Assert.Contains("A.1=A1|Mele|", shown)
                Assert.Contains("A.999=|Ultimo|", shown)
                Assert.Contains("D.1.2=Riga due", shown)
                Assert.DoesNotContain("A.2=", shown)
            Next

            ' Importazione... > Importa Prodotti Selezionati, into rows emptied meanwhile: the
            ' master's records come back and are saved.
            archive.Close()
            Store(Sub(d) products(d, False))
            archive = OpenArchive(main)
            pick()
            archive.ReadRecordToolStrip.PerformClick()
            Wait(10000, Function() Not main.DataTransfer)
            ' The imported records change the grid without storing them, so the test waits for
            ' Saved to turn False and then saves.
            Wait(1000, Function() Not archive.Saved)
            archive.SaveToolStrip.PerformClick()
            Dim back = Stored().Products
            Assert.Equal({"A1", "Mele", "Riga uno" & vbLf & "Riga due", "Ultimo"},
                         {Row(back, 1)("Code"), Row(back, 1)("Name"), Row(back, 1)("Descriptions"), Row(back, 999)("Name")})
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub WholeArchivesGoToEveryScaleAndComeBackFromTheMaster()
        ' The last free text and the last category named.
        Call New SetEmptyDatabase().Initialize(True, True, True, True, True, False)
        Dim named = Sub(d As DataSetMain, value As String)
                        Row(d.Freetext, 10)("Head") = value
                        Row(d.Categories, 99)("Name") = value
                    End Sub
        Store(Sub(d) named(d, "Ultimo"))
        Dim main As FormMain = StartScales()
        Try
            Dim archive As FormArchivio = OpenArchive(main)
            ' Trasmissione... > Testi liberi, then > Categorie: every row, to both scales.
            archive.WriteFreetextToolStrip.PerformClick()
            Wait(10000, Function() Not main.DataTransfer)
            archive.WriteCategoriesToolStrip.PerformClick()
            Wait(30000, Function() Not main.DataTransfer)
            For Each scale In {"1", "2"}
                Dim shown As String = devices.Run("show", scale)
                Assert.Contains("T.10=Ultimo|", shown)
                Assert.Contains("G.99=Ultimo", shown)
            Next

            ' Importazione... > Testi liberi, then > Categorie, into archives emptied meanwhile:
            ' every row comes back from the master and is saved.
            archive.Close()
            ' Free text 10 and category 99 are emptied in the database before the archive is
            ' reopened.
            Store(Sub(d) named(d, ""))
            archive = OpenArchive(main)
            archive.ReadFreetextToolStrip.PerformClick()
            Wait(10000, Function() Not main.DataTransfer)
            ' The free texts read are saved at the prompt before the next read.
            Assert.Equal(0, Answering(Sub() archive.ReadCategoriesToolStrip.PerformClick(), Reply(DialogResult.Yes)))
            Wait(30000, Function() Not main.DataTransfer)
            ' The categories read last are stored only by this Save.
            archive.SaveToolStrip.PerformClick()
            Dim back = Stored()
            Assert.Equal({"Ultimo", "Ultimo"}, {Row(back.Freetext, 10)("Head"), Row(back.Categories, 99)("Name")})
        Finally
            CloseAll()
        End Try
    End Sub

End Class
