' Holds part of the main MDI form: the options dialog that loads and saves barcode, free-text and
' scheduled synchronization settings; the clock check that starts an archive synchronization; the
' product page filters; and a routine that brings the database tables to fixed row counts. Option
' values go from form fields into the dialog, back into the fields on OK, and then into
' My.Settings. AutoSyncControl compares the clock with the schedule on each call and uses
' holdAutoSync so that StartAutoSync fires once per scheduled minute. StartAutoSync shows
' FormArchivio before asking it to transfer the chosen archives. ResolveAllRecords converts tables
' found in other layouts, pads or trims every table, saves each one through its table adapter and
' finishes with ResolveDatabaseLanguage.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'AutoSync variables

    Public Enum supported_AI As Integer
        AI_LOT = 0
        AI_QUANTITY = 21
        AI_WEIGHT = 22
        AI_PRICE = 43
    End Enum

    ''' <summary>
    ''' Plain holder of an id, code, name and timestamp for a product and for a customer; every
    ''' property reads or writes its own backing field, with no checks and no change notification.
    ''' </summary>
    Private Class LastBarcodeClass
        Private last_IdProduct As Integer
        Private last_CodeProduct As String
        Private last_NameProduct As String
        Private last_IdCustomer As Integer
        Private last_CodeCustomer As String
        Private last_NameCustomer As String
        Private last_TimeProduct As DateTime
        Private last_TimeCustomer As DateTime
        Public Sub New()
        End Sub

        Public Property IdProduct() As Integer
            Get
                Return last_IdProduct
            End Get
            Set(ByVal value As Integer)
                last_IdProduct = value
            End Set
        End Property

        Public Property CodeProduct() As String
            Get
                Return last_CodeProduct
            End Get
            Set(ByVal value As String)
                last_CodeProduct = value
            End Set
        End Property

        Public Property NameProduct() As String
            Get
                Return last_NameProduct
            End Get
            Set(ByVal value As String)
                last_NameProduct = value
            End Set
        End Property

        Public Property IdCustomer() As Integer
            Get
                Return last_IdCustomer
            End Get
            Set(ByVal value As Integer)
                last_IdCustomer = value
            End Set
        End Property

        Public Property CodeCustomer() As String
            Get
                Return last_CodeCustomer
            End Get
            Set(ByVal value As String)
                last_CodeCustomer = value
            End Set
        End Property

        Public Property NameCustomer() As String
            Get
                Return last_NameCustomer
            End Get
            Set(ByVal value As String)
                last_NameCustomer = value
            End Set
        End Property

        Public Property TimeProduct() As DateTime
            Get
                Return last_TimeProduct
            End Get
            Set(ByVal value As DateTime)
                last_TimeProduct = value
            End Set
        End Property

        Public Property TimeCustomer() As DateTime
            Get
                Return last_TimeCustomer
            End Get
            Set(ByVal value As DateTime)
                last_TimeCustomer = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Delegate signatures that pair a device name with an integer connection value, with received
    ''' text, or with an error message.
    ''' </summary>
    Private Delegate Sub StatusChangingDelegate(ByVal device As String, ByVal connection As Integer)
    Private Delegate Sub ReceivingDelegate(ByVal device As String, ByVal data As String)
    Private Delegate Sub ErrorReceivingDelegate(ByVal device As String, ByVal message As String)

    ''' <summary>
    ''' Copies the current option fields into a new options dialog and shows it modally. On OK it
    ''' copies every value back into the fields and persists them with My.Settings.Save. On any
    ''' other result the fields and stored settings stay unchanged.
    ''' </summary>
    Friend Sub OptionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim opz = New FormOpzioni

        opz.InOutFreetext = modeFromFreetext
        opz.TxbBarcodePrefix.Text = barcodePrefix
        opz.TxbFreetextInput.Text = inputModeValue
        opz.TxbFreetextOutput.Text = outputModeValue
        opz.BarcodeFreetext = freetextFromBarcode
        opz.NumStartBarcode.Value = startBarcode
        opz.NumLenBarcode.Value = lenBarcode

        'AutoSync configuration
        opz.AutoSync = autoSyncMode
        opz.NumDayOfMonth.Value = autoSyncMonthDay
        ' The stored week day is a DayOfWeek number, where 0 is Sunday. The combo puts Sunday
        ' last, so stored values 1 to 6 map to indexes 0 to 5, and 0 maps to index 6.
        If autoSyncWeekDay > 0 Then
            opz.CmbStrDayOfWeek.SelectedIndex = autoSyncWeekDay - 1
        Else
            opz.CmbStrDayOfWeek.SelectedIndex = 6
        End If
        ' autoSyncTime is a time of day held as an offset from midnight. Adding it to today's date
        ' gives a DateTime the picker can show, and only its TimeOfDay is read back on OK.
        opz.DateTimeAutoSync.Value = Now.Date.Add(autoSyncTime)
        opz.ChbReadFromMaster.Checked = autoSyncFromMaster
        ' The archive flag positions must match the order of the four arguments passed to the
        ' FormArchivio sync calls in StartAutoSync.
        opz.ChbProducts.Checked = autoSyncArchives(0) 'Products
        opz.ChbCustomers.Checked = autoSyncArchives(1) 'Customers
        opz.ChbCategories.Checked = autoSyncArchives(2) 'Categories
        opz.ChbFreetext.Checked = autoSyncArchives(3) 'Freetext

        ' ShowDialog blocks until the dialog closes, so DialogResult and the control values are
        ' read only after the user is done.
        opz.ShowDialog()

        If opz.DialogResult = Windows.Forms.DialogResult.OK Then
            modeFromFreetext = opz.InOutFreetext
            barcodePrefix = opz.TxbBarcodePrefix.Text
            inputModeValue = opz.TxbFreetextInput.Text
            outputModeValue = opz.TxbFreetextOutput.Text
            freetextFromBarcode = opz.BarcodeFreetext
            ' NumericUpDown.Value is a Decimal, so it is converted before being stored in the
            ' Integer fields.
            startBarcode = Convert.ToInt32(opz.NumStartBarcode.Value)
            lenBarcode = Convert.ToInt32(opz.NumLenBarcode.Value)
            autoSyncMode = opz.AutoSync
            autoSyncMonthDay = Convert.ToInt32(opz.NumDayOfMonth.Value)
            ' This is the inverse of the load mapping. Index 0 to 5 become 1 to 6, and index 6
            ' becomes 7, which the next line folds to 0 so it equals Sunday in DayOfWeek.
            autoSyncWeekDay = opz.CmbStrDayOfWeek.SelectedIndex + 1
            If autoSyncWeekDay > 6 Then autoSyncWeekDay = 0
            autoSyncTime = opz.DateTimeAutoSync.Value.TimeOfDay
            autoSyncFromMaster = opz.ChbReadFromMaster.Checked
            autoSyncArchives(0) = opz.ChbProducts.Checked       'Products
            autoSyncArchives(1) = opz.ChbCustomers.Checked      'Customers
            autoSyncArchives(2) = opz.ChbCategories.Checked     'Categories
            autoSyncArchives(3) = opz.ChbFreetext.Checked       'Freetext
            ' The fields are updated first and then written to My.Settings, so the running values
            ' and the persisted ones match once Save runs.
            My.Settings.ModeFromFreetext = modeFromFreetext
            My.Settings.BarcodePrefix = barcodePrefix
            My.Settings.InputModeValue = inputModeValue
            My.Settings.OutputModeValue = outputModeValue
            My.Settings.FreetextFromBarcode = freetextFromBarcode
            My.Settings.StartBarcode = startBarcode
            My.Settings.LenBarcode = lenBarcode
            'Settaggi per F.Archivio
            'AUTOSYNC settings
            My.Settings.AutoSyncMode = autoSyncMode
            My.Settings.AutoSyncMonthDay = autoSyncMonthDay
            My.Settings.AutoSyncWeekDay = autoSyncWeekDay
            My.Settings.AutoSyncTime = autoSyncTime
            My.Settings.AutoSyncFromMaster = autoSyncFromMaster
            My.Settings.AutoSyncProducts = autoSyncArchives(0)    'Products
            My.Settings.AutoSyncCustomers = autoSyncArchives(1)   'Customers
            My.Settings.AutoSyncCategories = autoSyncArchives(2)  'Categories
            My.Settings.AutoSyncFreetext = autoSyncArchives(3)    'Freetext
            'End of F.Archivio
            My.Settings.Save()
        End If
        ' Runs on OK and on cancel, after every value has been read from the dialog.
        opz.Dispose()

    End Sub


    'AutoSync
    Private Sub AutoSyncControl()
        ' Mode 0 or below means scheduling is off. No sync is started while DataTransfer is True,
        ' whatever the time.
        If (autoSyncMode <= 0) OrElse Me.DataTransfer Then
            Exit Sub
        End If
        ' Modes 1, 2 and 3 differ only in the day test. Mode 1 checks every day, mode 2 checks the
        ' matching week day and mode 3 checks the matching day of the month. Each one fires inside
        ' the one-minute window that opens at autoSyncTime.
        If autoSyncMode = 1 Then
            ' Example with autoSyncTime 08:00. A call at 08:00:30 with no hold starts the sync,
            ' which sets holdAutoSync. Later calls up to 08:01:00 then do nothing. The first call
            ' after 08:01:00 clears the hold, so the next scheduled window can fire.
            Dim todayAutoSync As Boolean = (Not holdAutoSync) AndAlso (Now >= Now.Date.Add(autoSyncTime)) 'Final condition
            If todayAutoSync And (Now <= Now.Date.Add(autoSyncTime).AddMinutes(1)) Then
                StartAutoSync()
            ElseIf holdAutoSync AndAlso (Now > Now.Date.Add(autoSyncTime).AddMinutes(1)) Then
                holdAutoSync = False
            End If
        ElseIf autoSyncMode = 2 Then
            ' DayOfWeek is compared by its integer value, 0 for Sunday through 6 for Saturday,
            ' which is the numbering the options dialog stores. On other days neither the window
            ' nor the hold is touched.
            If Now.DayOfWeek = autoSyncWeekDay Then
                Dim todayAutoSync As Boolean = Not holdAutoSync AndAlso (Now >= Now.Date.Add(autoSyncTime)) 'Final condition
                If todayAutoSync And (Now <= (Now.Date.Add(autoSyncTime).AddMinutes(1))) Then
                    StartAutoSync()
                ElseIf holdAutoSync AndAlso (Now > Now.Date.Add(autoSyncTime).AddMinutes(1)) Then
                    holdAutoSync = False
                End If
            End If
        ElseIf autoSyncMode = 3 Then
            ' Compares today's calendar day with the stored day of the month. Only on that day is
            ' the window tested or the hold cleared.
            If Now.Date.Day = autoSyncMonthDay Then
                Dim todayAutoSync As Boolean = Not holdAutoSync AndAlso (Now >= Now.Date.Add(autoSyncTime)) 'Final condition
                If todayAutoSync And (Now <= (Now.Date.Add(autoSyncTime).AddMinutes(1))) Then
                    StartAutoSync()
                ElseIf holdAutoSync AndAlso (Now > Now.Date.Add(autoSyncTime).AddMinutes(1)) Then
                    holdAutoSync = False
                End If
            End If
        Else 'Out of range corrected
            ' Any other mode value turns scheduling off in memory and in My.Settings. No Save call
            ' follows here.
            autoSyncMode = 0
            My.Settings.AutoSyncMode = autoSyncMode
        End If
    End Sub

    ''' <summary>
    ''' Shows FormArchivio maximized as a child of this form, with the current product filters
    ''' applied, and then starts the archive transfer selected by autoSyncFromMaster.
    ''' </summary>
    Private Sub StartAutoSync()
        ' The hold is set before anything else. Calls to AutoSyncControl made while DoEvents pumps
        ' messages below will see it and will not start a second sync in the same window.
        holdAutoSync = True
        'Prepare form archivio
        FormArchivio.decimals = GetApplicationDecimals()
        FormArchivio.FormState = FormWindowState.Maximized
        FormArchivio.MdiParent = Me
        ' Reapplies the product filters, including the FormArchivio slice for productPage, before
        ' the form appears.
        SetProductsFilter()
        FormArchivio.Show()
        ' Pumps pending window messages until the form reports itself visible, so the sync calls
        ' below run against a form already on screen.
        While Not FormArchivio.Visible
            Application.DoEvents()
        End While
        'Start AutoSync
        If autoSyncFromMaster Then
            ' When reading from the master is enabled, the combined read and write call is used;
            ' otherwise only the write call runs. Both get the four archive flags in the same
            ' order.
            FormArchivio.ReadWriteAutoSync(autoSyncArchives(0), autoSyncArchives(1), autoSyncArchives(2), autoSyncArchives(3))
        Else
            FormArchivio.WriteAutoSync(autoSyncArchives(0), autoSyncArchives(1), autoSyncArchives(2), autoSyncArchives(3))
        End If
    End Sub

    ''' <summary>
    ''' Tests by reference identity whether the given form is one of this form's current MDI
    ''' children. Nothing, or a form with another parent, gives False.
    ''' </summary>
    Public Function ChildIsOpen(ByVal child As Form) As Boolean
        Dim result As Boolean = False
        For Each f As Form In Me.MdiChildren
            If f Is child Then
                result = True
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' The page index that SetProductsFilter multiplies by 1000 to build the FormArchivio ID range.
    ''' </summary>
    Public ReadOnly Property CurrentPageProduct() As Integer
        Get
            Return productPage
        End Get
    End Property


    ''' <summary>
    ''' Changes the page and reapplies the filters only when the value actually differs. Without
    ''' MemoryExpansion every request is forced to page 0. The FormArchivio page combo is set on
    ''' every call, so its selection follows the resulting page.
    ''' </summary>
    Public Sub SetProductPage(ByVal page As Integer)
        If MemoryExpansion Then
            If productPage <> page Then
                productPage = page
                SetProductsFilter()
            End If
        Else
            If productPage <> 0 Then
                productPage = 0
                SetProductsFilter()
            End If
        End If
        FormArchivio.CmbProductPage.SelectedIndex = productPage
    End Sub

    ''' <summary>
    ''' Without MemoryExpansion the main product list shows only IDs below 1000; with it, the filter
    ''' is removed. FormArchivio always gets a 1000-ID slice: page 2 builds "(ID &gt; 2000) And (ID
    ''' &lt; 3000)". FormPesate then reapplies its own filter.
    ''' </summary>
    Private Sub SetProductsFilter()
        If MemoryExpansion Then
            ProductsBindingSource.RemoveFilter()
        Else
            ProductsBindingSource.Filter = "(ID < 1000)"
        End If
        FormArchivio.ProductsBindingSource.Filter = "(ID > " & 1000 * productPage & ") And (ID < " & 1000 * productPage + 1000 & ")"
        FormPesate.SetProductsFilter()
    End Sub

    ''' <summary>
    ''' Runs a fixed sequence. First it copies rows from a Scales table into Devices and converts a
    ''' PerUnit product column. Then it sets Devices to 13 rows, Products to 10000, Freetext to 10,
    ''' Customers to 1000 and Categories to 100, saving each changed table. Both conversion blocks
    ''' swallow any exception, so a missing table or column just skips that step.
    ''' </summary>
    Private Sub ResolveAllRecords()

        Try
            ' Copies only into an empty Devices table. Column 0 of each source row is not copied,
            ' and the remaining columns are copied by position, so both tables must share their
            ' column order from index 1 on.
            If DevicesBindingSource.Count = 0 Then
                Dim cn As New System.Data.SqlClient.SqlConnection
                Dim sql As String
                cn.ConnectionString = My.Settings.DatabaseConnectionString
                sql = "Select * FROM Scales"
                Dim da As New System.Data.SqlClient.SqlDataAdapter
                da.SelectCommand = New System.Data.SqlClient.SqlCommand(sql, cn)
                Dim dt As New DataTable
                ' Fill opens and closes a closed connection by itself. The explicit Open is needed
                ' only for the DROP command that follows.
                da.Fill(dt)
                cn.Open()
                If dt.Rows.Count > 0 Then
                    'Si richiede la copia della tabella bilance
                    For Each row As DataRow In dt.Rows
                        Dim viewOriginal = DirectCast(DevicesBindingSource.AddNew(), DataRowView)
                        For i As Integer = 1 To dt.Columns.Count - 1
                            viewOriginal(i) = row(i)
                        Next
                    Next
                    DevicesBindingSource.EndEdit()
                    DevicesTableAdapter.Update(DataSetMain.Devices)
                End If
                ' After its rows are copied, the source table is dropped. On a later run with an
                ' empty Devices table, Fill fails and the Catch skips the block.
                sql = "DROP TABLE [Scales]"
                Dim cmd As New System.Data.SqlClient.SqlCommand(sql, cn)
                Dim dr As System.Data.SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.KeyInfo)
                dr.Close()

                cn.Close()
            End If
        Catch
            'Non è necessario proseguire ulteriormente
        End Try

        Try
            ' Runs only when Products holds exactly 1000 rows and the PerUnit column is present.
            If ProductsBindingSource.Count = 1000 Then 'Version 2.0
                Dim cn As New System.Data.SqlClient.SqlConnection
                Dim sql As String
                cn.ConnectionString = My.Settings.DatabaseConnectionString
                sql = "Select * FROM Products"
                Dim da As New System.Data.SqlClient.SqlDataAdapter
                da.SelectCommand = New System.Data.SqlClient.SqlCommand(sql, cn)
                Dim dt As New DataTable
                cn.Open()
                da.Fill(dt)
                If dt.Columns.IndexOf("PerUnit") > 0 Then
                    Dim cmd As New System.Data.SqlClient.SqlCommand
                    For Each row As DataRow In dt.Rows
                        Dim index As Integer = dt.Columns.IndexOf("PerUnit")
                        Dim cod As String = row(index).ToString
                        Dim newValue As Integer = 0
                        ' The old value is uppercased before it is compared with
                        ' UtilityFunctions.PESO. A match gives Mode 0, and any other value,
                        ' including an empty or null cell, gives 1.
                        If cod.ToUpper <> UtilityFunctions.PESO Then newValue = 1 'Conversion from previous versions
                        Dim idProduct As Integer = row("ID")
                        sql = "UPDATE [Products] Set [Mode] = " & newValue & " WHERE [ID] = " & idProduct
                        cmd = New System.Data.SqlClient.SqlCommand(sql, cn)
                        Dim drUpdate As System.Data.SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.KeyInfo)
                        drUpdate.Close()
                    Next
                    ' The column is dropped only after every row has its Mode set. The typed
                    ' Products table is then refilled so it reflects the changed schema and
                    ' values.
                    sql = "ALTER TABLE [Products] DROP COLUMN [PerUnit]"
                    cmd = New System.Data.SqlClient.SqlCommand(sql, cn)
                    Dim dr As System.Data.SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.KeyInfo)
                    dr.Close()
                    ProductsTableAdapter.Fill(DataSetMain.Products)
                End If
                cn.Close()
            End If
        Catch
            'Non è necessario proseguire ulteriormente
        End Try

        ' Devices must end with 13 rows. A count of exactly 10 takes a path that moves existing
        ' rows; any other count is padded with freshly numbered default rows.
        If DevicesBindingSource.Count = 13 Then
            'OK
        ElseIf DevicesBindingSource.Count = 10 Then
            'Version 3.2, add others devices
            While DevicesBindingSource.Count < 13
                ' The added rows are blank at this point and get their values from the copy loop
                ' below.
                DevicesBindingSource.AddNew()
            End While
            DevicesBindingSource.EndEdit()

            ' Copies rows 9, 8, 7 and 6 into rows 12, 11, 10 and 9, in that order. Working from
            ' the top down means row 9 reaches row 12 before row 6 overwrites it. Rows 6 to 8 are
            ' then free for new devices.
            For i As Integer = 1 To 4
                Dim newView As DataRowView = DirectCast(DevicesBindingSource.Item(13 - i), DataRowView)
                Dim startView As DataRowView = DirectCast(DevicesBindingSource.Item(10 - i), DataRowView)
                newView.Item("Name") = startView("Name")
                newView.Item("Serial") = startView("Serial")
                newView.Item("Network") = startView("Network")
                newView.Item("Mode") = startView("Mode")
                newView.Item("Status") = startView("Status")
                newView.Item("User") = startView("User")
                newView.Item("Connection") = startView("Connection")
            Next
            DevicesBindingSource.EndEdit()

            ' Each freed row takes the first name, serial port and network value not already in
            ' use, starting the counter at its index plus one. For row 6 the search starts at 7;
            ' if a name ending in 7 exists, it tries 8, and so on.
            For i As Integer = 6 To 8
                Dim viewOriginal As DataRowView = DirectCast(DevicesBindingSource.Item(i), DataRowView)
                Dim progressive As Integer = i + 1 'progressivo sequenziale
                While DevicesBindingSource.Find("Name", MyTranslationManager.tr("Bilancia") & " " & progressive) >= 0
                    progressive += 1
                End While
                viewOriginal.Item("Name") = MyTranslationManager.tr("Bilancia") & " " & progressive

                progressive = i + 1 'progressivo sequenziale
                While DevicesBindingSource.Find("Serial", "COM" & progressive) >= 0
                    progressive += 1
                End While
                viewOriginal.Item("Serial") = "COM" & progressive

                progressive = i + 1 'progressivo sequenziale
                ' The network value ends in 100 plus the counter, so counter 7 gives an ending of
                ' 107.
                While DevicesBindingSource.Find("Network", "192.168.1." & 100 + progressive) >= 0
                    progressive += 1
                End While
                viewOriginal.Item("Network") = "192.168.1." & 100 + progressive

                ' Reset rows get UtilityFunctions.NESSUNO for Mode and User, DEVICE_OFF as Status,
                ' and Connection 1.
                viewOriginal.Item("Mode") = UtilityFunctions.NESSUNO
                viewOriginal.Item("Status") = DEVICE_OFF
                viewOriginal.Item("User") = UtilityFunctions.NESSUNO
                viewOriginal.Item("Connection") = 1
            Next
        Else
            'Standard version 3.1, new user
            While DevicesBindingSource.Count < 13
                ' When the count is already above 8, the new row will sit at index 9 or higher and
                ' is tagged "Lettore". Earlier rows use the translated "Bilancia" word. Every
                ' counter starts at 1, so each field takes the lowest free number: with COM1 and
                ' COM2 in use, the next row gets COM3.
                Dim tag As String = MyTranslationManager.tr("Bilancia") & " "
                If DevicesBindingSource.Count > 8 Then tag = "Lettore "
                Dim newView As DataRowView = DirectCast(DevicesBindingSource.AddNew(), DataRowView)
                Dim progressive As Integer = 1 'Progressivo sequenziale
                While DevicesBindingSource.Find("Name", tag & progressive) >= 0
                    progressive += 1
                End While
                newView.Item("Name") = tag & progressive

                progressive = 1 'progressivo sequenziale
                While DevicesBindingSource.Find("Serial", "COM" & progressive) >= 0
                    progressive += 1
                End While
                newView.Item("Serial") = "COM" & progressive

                progressive = 1 'progressivo sequenziale
                While DevicesBindingSource.Find("Network", "192.168.1." & 100 + progressive) >= 0
                    progressive += 1
                End While
                newView.Item("Network") = "192.168.1." & 100 + progressive

                newView.Item("Mode") = UtilityFunctions.NESSUNO
                newView.Item("Status") = DEVICE_OFF
                newView.Item("User") = UtilityFunctions.NESSUNO
                newView.Item("Connection") = 1
            End While
        End If
        ' Rows beyond 13 are removed from the end, so the first 13 are kept.
        While DevicesBindingSource.Count > 13
            DevicesBindingSource.RemoveAt(DevicesBindingSource.Count - 1)
        End While
        ' EndEdit commits only the current row: the last one, added last (Mono's AddNew does not move
        ' the position to the row it adds), here and below.
        DevicesBindingSource.MoveLast()
        DevicesBindingSource.EndEdit()
        DevicesTableAdapter.Update(DataSetMain.Devices)

        ' Count already includes the row just added, so counts 1, 1001, ... 9001 mean indexes 0,
        ' 1000, ... 9000. These are the first rows of each 1000-product page, and they get the
        ' NESSUNO placeholder in Code and Name. All other rows get empty text and zero values.
        If ProductsBindingSource.Count <> 10000 Then
            While ProductsBindingSource.Count < 10000
                Dim row As System.Data.DataRowView = DirectCast(ProductsBindingSource.AddNew(), System.Data.DataRowView)
                If ProductsBindingSource.Count = 1 Or ProductsBindingSource.Count = 1001 Or
                        ProductsBindingSource.Count = 2001 Or ProductsBindingSource.Count = 3001 Or
                        ProductsBindingSource.Count = 4001 Or ProductsBindingSource.Count = 5001 Or
                        ProductsBindingSource.Count = 6001 Or ProductsBindingSource.Count = 7001 Or
                        ProductsBindingSource.Count = 8001 Or ProductsBindingSource.Count = 9001 Then
                    row.Item("Code") = UtilityFunctions.NESSUNO
                    row.Item("Name") = UtilityFunctions.NESSUNO
                Else
                    row.Item("Code") = String.Empty
                    row.Item("Name") = String.Empty
                End If
                row.Item("Tare") = 0
                row.Item("Price") = 0
                row.Item("Expiry") = 0
                row.Item("Mode") = 0
                row.Item("UnitWeight") = 0
                row.Item("Ean") = 0
                row.Item("PrintFormat") = "Std"
                row.Item("CategoryId") = 0
                row.Item("CustomerId") = 0
                row.Item("Descriptions") = String.Empty
            End While
            While ProductsBindingSource.Count > 10000
                Me.ProductsBindingSource.RemoveAt(ProductsBindingSource.Count - 1)
            End While
            Me.ProductsBindingSource.MoveLast()
            Me.ProductsBindingSource.EndEdit()
            Me.ProductsTableAdapter.Update(Me.DataSetMain.Products)
        End If

        ' Free text is fixed at 10 entries, and any new entry has an empty Head and Text.
        If FreetextBindingSource.Count <> 10 Then
            While FreetextBindingSource.Count < 10
                Dim row As System.Data.DataRowView = DirectCast(FreetextBindingSource.AddNew(), System.Data.DataRowView)
                row.Item("Head") = String.Empty
                row.Item("Text") = String.Empty
            End While
            While FreetextBindingSource.Count > 10
                Me.FreetextBindingSource.RemoveAt(FreetextBindingSource.Count - 1)
            End While
            Me.FreetextBindingSource.MoveLast()
            Me.FreetextBindingSource.EndEdit()
            Me.FreetextTableAdapter.Update(Me.DataSetMain.Freetext)
        End If

        ' Customers are fixed at 1000 rows. Only the row at index 0 gets the NESSUNO placeholder,
        ' which ResolveDatabaseLanguage reads at that index.
        If CustomersBindingSource.Count <> 1000 Then
            While CustomersBindingSource.Count < 1000
                Dim row As System.Data.DataRowView = DirectCast(CustomersBindingSource.AddNew(), System.Data.DataRowView)
                If CustomersBindingSource.Count = 1 Then
                    row.Item("Code") = UtilityFunctions.NESSUNO
                    row.Item("Name") = UtilityFunctions.NESSUNO
                Else
                    row.Item("Code") = String.Empty
                    row.Item("Name") = String.Empty
                End If
                row.Item("Address") = String.Empty
                row.Item("City") = String.Empty
                row.Item("Iva") = String.Empty
            End While
            While CustomersBindingSource.Count > 1000
                Me.CustomersBindingSource.RemoveAt(CustomersBindingSource.Count - 1)
            End While
            Me.CustomersBindingSource.MoveLast()
            Me.CustomersBindingSource.EndEdit()
            Me.CustomersTableAdapter.Update(Me.DataSetMain.Customers)
        End If

        ' Categories are fixed at 100 rows, and again only index 0 carries the placeholder name.
        If CategoriesBindingSource.Count <> 100 Then
            While CategoriesBindingSource.Count < 100
                Dim row As System.Data.DataRowView = DirectCast(CategoriesBindingSource.AddNew(), System.Data.DataRowView)
                If CategoriesBindingSource.Count = 1 Then
                    row.Item("Name") = UtilityFunctions.NESSUNO
                Else
                    row.Item("Name") = String.Empty
                End If
            End While
            While CategoriesBindingSource.Count > 100
                Me.CategoriesBindingSource.RemoveAt(CategoriesBindingSource.Count - 1)
            End While
            Me.CategoriesBindingSource.MoveLast()
            Me.CategoriesBindingSource.EndEdit()
            Me.CategoriesTableAdapter.Update(Me.DataSetMain.Categories)
        End If

        ' Called last because it indexes Products rows 0 to 9000 and row 0 of Customers and
        ' Categories. Those rows exist once the padding above has run.
        ResolveDatabaseLanguage()

    End Sub

    ''' <summary>
    ''' Finds the placeholder rows: Products at 0, 1000, ... 9000, and index 0 of Customers and
    ''' Categories. Where the Code, or Name for categories, equals UtilityFunctions.NESSUNO, it
    ''' assigns that value again and notes the match. Only when some row matched are all three
    ''' tables committed and saved.
    ''' </summary>
    Private Sub ResolveDatabaseLanguage()
        Dim cambiate = False
        ' A step of 1000 visits the first row of each product page. The Count check skips pages
        ' past the last loaded row.
        For i As Integer = 0 To 9000 Step 1000
            If (ProductsBindingSource.Count > i) Then
                Dim rowProduct = DirectCast(ProductsBindingSource.Item(i), DataRowView)
                If rowProduct("Code").ToString = UtilityFunctions.NESSUNO Then
                    rowProduct("Code") = UtilityFunctions.NESSUNO
                    rowProduct("Name") = UtilityFunctions.NESSUNO
                    cambiate = True
                End If
            End If
        Next

        ' Customers and Categories are read at index 0 without a count check, so each must already
        ' hold at least one row.
        Dim rowCustomer = DirectCast(CustomersBindingSource.Item(0), DataRowView)
        If rowCustomer("Code").ToString = UtilityFunctions.NESSUNO Then
            rowCustomer("Code") = UtilityFunctions.NESSUNO
            rowCustomer("Name") = UtilityFunctions.NESSUNO
            cambiate = True
        End If

        Dim rowCategory = DirectCast(CategoriesBindingSource.Item(0), DataRowView)
        If rowCategory("Name").ToString = UtilityFunctions.NESSUNO Then
            rowCategory("Name") = UtilityFunctions.NESSUNO
            cambiate = True
        End If

        ' cambiate gates the save: when no placeholder matched, no EndEdit or adapter Update is
        ' issued.
        If cambiate Then
            ProductsBindingSource.EndEdit()
            CustomersBindingSource.EndEdit()
            CategoriesBindingSource.EndEdit()
            ProductsTableAdapter.Update(Me.DataSetMain.Products)
            CustomersTableAdapter.Update(Me.DataSetMain.Customers)
            CategoriesTableAdapter.Update(Me.DataSetMain.Categories)
        End If
    End Sub

End Class
