' Sends record requests and record data between the archive grids and the scales, shows a modal
' progress dialog while a transfer runs, and applies the settings dialog. The per-record methods
' take a 1-based starting row, skip forward to the next selected grid row, build a short command
' string, set that scale's deviceStatus to a sending or getting state, store the row in
' idForTimeOut and call Send; when no selected row remains they push RecordCounter past
' MaxRecords, set WEIGHT_GOT and call GetWeight. The list methods start a transfer at row 1 and
' then open FormTrasmissione with OpenDataTransfer, and CloseDataTransfer returns scales still in
' a transfer state to weight reading. The settings handler closes the scales this user may hold,
' saves the new options, reloads the Devices table, resets per-scale state and reopens devices
' with the application timer stopped meanwhile.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " COSTANTS DECLARATION "

#End Region

#Region " VARIABLES DECLARATION "

#End Region

#Region " FORM CONTROLS DECLARATION "

#End Region

#Region " FREETEXT COMMANDS "

    ''' <summary>
    ''' Starts an output transfer on every scale whose status is DEVICE_ON, each from row 1, then
    ''' opens the dialog sized for the number of selected freetext rows.
    ''' </summary>
    Public Sub WriteFreetextList()
        ' Only indices 0 to 8 are scales here; the device lists rebuilt in the settings handler
        ' also hold entries 9 to 12, which never receive freetext.
        For scale As Integer = 0 To 8
            If deviceParameters(DEVICE_STATUS)(scale) = DEVICE_ON Then WriteFreetext(scale, 1)
        Next

        ' The first record has already been sent to each scale before the dialog opens; ShowDialog
        ' inside OpenDataTransfer then blocks until the dialog closes.
        OpenDataTransfer(UtilityFunctions.OUTPUT, FormArchivio.DataGridFreetext.SelectedRows.Count)
    End Sub

    ''' <summary>
    ''' idRecord is a 1-based position in FreetextBindingSource, so the matching grid row is
    ''' idRecord - 1.
    ''' </summary>
    Private Sub WriteFreetext(scale As Integer, idRecord As Integer)
        ' OrElse stops before indexing Rows once idRecord passes Count. With 5 rows and only row 3
        ' selected, a start at 1 stops at 3, while a start at 4 runs to 6 and falls to the end
        ' branch.
        Do Until idRecord > FreetextBindingSource.Count OrElse FormArchivio.DataGridFreetext.Rows(idRecord - 1).Selected
            idRecord += 1
        Loop

        If idRecord <= FreetextBindingSource.Count Then 'send a record
            Dim st As String = "WT"
            Dim dr As DataRowView = CType(FreetextBindingSource.Item(idRecord - 1), DataRowView)

            ' The ID field is 4 digits with memory expansion and 3 without, so ID 7 becomes "0007"
            ' or "007".
            If MemoryExpansion Then
                st = st + dr.Item("ID").ToString.PadLeft(4, "0"c) + vbTab
            Else
                st = st + dr.Item("ID").ToString.PadLeft(3, "0"c) + vbTab
            End If

            ' Frame layout is "WT", padded ID, Head and Text, with a tab after every field
            ' including the last.
            st = st + dr.Item("Head").ToString + vbTab
            st = st + dr.Item("Text").ToString + vbTab

            ' Records on this scale which kind of transfer is running; CloseDataTransfer treats
            ' any state above WEIGHT_GOT as a transfer still in progress.
            deviceStatus(scale) = FREETXT_SENDING
            Send(scale, st, True)

            ' The progress text always pads the ID to 3 digits whatever MemoryExpansion says, so
            ' ID 12 shows "012" and ID 1234 shows "1234".
            FormTrasmissione.TextRecord(scale) = MyTranslationManager.tr("Testo libero") + "  " +
                                                 dr.Item("ID").ToString.PadLeft(3, "0"c) + "  " +
                                                 dr.Item("Head").ToString +
                                                 "  (" + MyTranslationManager.tr("dati") + ")   " + MyTranslationManager.tr("trasmissione")
            FormTrasmissione.SubRecordCounter(scale) = 0

            ' Counts the selected rows that come before the current one. With rows 1 and 4
            ' selected and idRecord 4, rows 0 to 2 are checked, only row 0 is selected, and rc is
            ' 1.
            Dim rc As Integer = 0
            For row As Integer = 0 To FreetextBindingSource.Count - 1
                If row >= idRecord - 1 Then Exit For
                If FormArchivio.DataGridFreetext.Rows(row).Selected Then rc += 1
            Next

            FormTrasmissione.RecordCounter(scale) = rc
            ' Holds the 1-based row just sent for this scale.
            idForTimeOut(scale) = idRecord
        Else 'no other records to be selected
            ' One past MaxRecords is beyond any real count and serves as this scale's end marker.
            FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
            deviceStatus(scale) = WEIGHT_GOT

            ' With no records left the scale goes back to weight reading.
            GetWeight(scale)
        End If
    End Sub

#End Region

#Region " PRODUCT COMMANDS "

    ''' <summary>
    ''' Input transfers use only the master scale, and only when it is on and its state is above
    ''' CONNECTED; otherwise the grid is refreshed and the user is told the master is not connected.
    ''' </summary>
    Public Sub GetProductList()
        If deviceParameters(DEVICE_STATUS)(scaleMaster) = DEVICE_ON And deviceStatus(scaleMaster) > CONNECTED Then
            GetProduct(scaleMaster, 1)
            Dim s As Integer = 1
            ' When descriptions are requested each product counts maxDescriptionRows sub-records,
            ' which the settings handler sets to 28 with memory expansion or 12 without.
            If FormArchivio.Descriptions Then s = maxDescriptionRows
            OpenDataTransfer(UtilityFunctions.INPUT, FormArchivio.DataGridProducts.SelectedRows.Count, s)
        Else
            'Reload last data view updated
            Dim currentRow As Integer = FormArchivio.DataGridProducts.CurrentRow.Index
            ' Refilling reloads the table from the database and resets the position, so the row
            ' index is taken first and restored afterwards; it is restored by index, not by key.
            FormArchivio.ProductsTableAdapter.Fill(FormArchivio.DataSetMain.Products)
            FormArchivio.ProductsBindingSource.Position = currentRow 'load last row selected (no change)

            ' The status label and the message box show the same text built from the master's
            ' name.
            LblStatus.Text = deviceParameters(DEVICE_NAME)(scaleMaster) + " ( Master )  " + MyTranslationManager.tr("non connessa") + "..."
            MsgBox(LblStatus.Text, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' idRecord may arrive with the page offset added, as stored in idForTimeOut, so whole
    ''' thousands are stripped to recover the grid row: 2005 becomes 5.
    ''' </summary>
    Private Sub GetProduct(scale As Integer, idRecord As Integer)
        Do While idRecord >= 1000
            idRecord = idRecord - 1000
        Loop

        ' A row of 0, as left by 1000 or 2000, skips the search and reaches the end branch.
        If idRecord > 0 Then
            Do Until idRecord > FormArchivio.ProductsBindingSource.Count OrElse FormArchivio.DataGridProducts.Rows(idRecord - 1).Selected
                idRecord = idRecord + 1
            Loop
        End If

        ' And here evaluates both sides, which is harmless because neither side indexes the grid.
        If idRecord > 0 And idRecord <= FormArchivio.ProductsBindingSource.Count Then 'send a record
            Dim st As String = "RA"
            ' The page offset is added back, so productPage 2 and row 5 send "RA2005"; PadLeft
            ' never shortens, so a 4-digit value stays 4 digits even without memory expansion.
            idRecord = idRecord + 1000 * productPage

            If MemoryExpansion Then
                st += idRecord.ToString.PadLeft(4, "0"c)
            Else
                st += idRecord.ToString.PadLeft(3, "0"c)
            End If

            deviceStatus(scale) = PRODUCT_GETTING
            Send(scale, st, True)

            ' The value with the page offset is stored, which is why the loop at the top strips
            ' thousands.
            idForTimeOut(scale) = idRecord
        Else 'no other records to be selected
            FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
            deviceStatus(scale) = WEIGHT_GOT

            GetWeight(scale)
        End If
    End Sub

    ''' <summary>
    ''' Builds "RD", the padded product number, "T" and a 2-digit row; descriptionRow is 0-based, so
    ''' product 12 and row 4 without memory expansion give "RD012T05".
    ''' </summary>
    Private Sub GetDescription(scale As Integer, idProduct As Integer, descriptionRow As Integer)
        Dim st As String = "RD"

        If MemoryExpansion Then
            st = st + idProduct.ToString.PadLeft(4, "0"c)
        Else
            st = st + idProduct.ToString.PadLeft(3, "0"c)
        End If

        st = st + "T" + (descriptionRow + 1).ToString.PadLeft(2, "0"c)

        deviceStatus(scale) = DESCRIPTION_GETTING
        Send(scale, st, True)
    End Sub

#End Region

#Region " CUSTOMER COMMANDS "

    ''' <summary>
    ''' Same master-only flow as products, with one sub-record per customer.
    ''' </summary>
    Public Sub GetCustomerList()
        If deviceParameters(DEVICE_STATUS)(scaleMaster) = DEVICE_ON And deviceStatus(scaleMaster) > CONNECTED Then
            GetCustomer(scaleMaster, 1)
            OpenDataTransfer(UtilityFunctions.INPUT, FormArchivio.DataGridCustomers.SelectedRows.Count)
        Else
            'Reload last data view updated
            Dim currentRow As Integer = FormArchivio.DataGridCustomers.CurrentRow.Index
            FormArchivio.CustomersTableAdapter.Fill(FormArchivio.DataSetMain.Customers)
            FormArchivio.CustomersBindingSource.Position = currentRow 'load last row selected (no change)

            LblStatus.Text = deviceParameters(DEVICE_NAME)(scaleMaster) + " ( Master )  " + MyTranslationManager.tr("non connessa") + "..."
            MsgBox(LblStatus.Text, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' The number sent is the grid row, not an ID column. The loop and the send test both compare
    ''' with a strict less-than against Count, so with 5 rows the highest row that can be sent is 4.
    ''' </summary>
    Private Sub GetCustomer(scale As Integer, idRecord As Integer)
        ' AndAlso indexes Rows only while idRecord is below Count.
        Do While idRecord < CustomersBindingSource.Count AndAlso Not FormArchivio.DataGridCustomers.Rows(idRecord - 1).Selected
            idRecord = idRecord + 1
        Loop

        If idRecord < CustomersBindingSource.Count Then 'send a record
            Dim st As String = "RC"

            If MemoryExpansion Then
                st += idRecord.ToString.PadLeft(4, "0"c)
            Else
                st += idRecord.ToString.PadLeft(3, "0"c)
            End If

            deviceStatus(scale) = CUSTOMER_GETTING
            Send(scale, st, True)

            idForTimeOut(scale) = idRecord
        Else 'no other records to be selected
            FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
            deviceStatus(scale) = WEIGHT_GOT

            GetWeight(scale)
        End If
    End Sub

#End Region

#Region " CATEGORY COMMANDS "

    ''' <summary>
    ''' Same master-only flow as customers, applied to categories.
    ''' </summary>
    Public Sub GetCategoryList()
        If deviceParameters(DEVICE_STATUS)(scaleMaster) = DEVICE_ON And deviceStatus(scaleMaster) > CONNECTED Then
            GetCategory(scaleMaster, 1)
            OpenDataTransfer(UtilityFunctions.INPUT, FormArchivio.DataGridCategories.SelectedRows.Count)
        Else
            'Reload last data view updated
            Dim currentRow = FormArchivio.DataGridCategories.CurrentRow.Index
            FormArchivio.CategoriesTableAdapter.Fill(FormArchivio.DataSetMain.Categories)
            FormArchivio.CategoriesBindingSource.Position = currentRow 'load last row selected (no change)

            LblStatus.Text = deviceParameters(DEVICE_NAME)(scaleMaster) + " ( Master )  " + MyTranslationManager.tr("non connessa") + "..."
            MsgBox(LblStatus.Text, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same strict less-than against Count as GetCustomer: with 5 rows, row 5 goes to the
    ''' end branch instead of being sent.
    ''' </summary>
    Private Sub GetCategory(scale As Integer, idRecord As Integer)
        Do While idRecord < CategoriesBindingSource.Count AndAlso Not FormArchivio.DataGridCategories.Rows(idRecord - 1).Selected
            idRecord = idRecord + 1
        Loop

        If idRecord < CategoriesBindingSource.Count Then 'send a record
            Dim st As String = "RG"

            If MemoryExpansion Then
                st += idRecord.ToString.PadLeft(4, "0"c)
            Else
                st += idRecord.ToString.PadLeft(3, "0"c)
            End If

            deviceStatus(scale) = CATEGORY_GETTING
            Send(scale, st, True)

            idForTimeOut(scale) = idRecord
        Else 'no other records to be selected
            FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
            deviceStatus(scale) = WEIGHT_GOT

            GetWeight(scale)
        End If
    End Sub

#End Region

#Region " FREETEXT COMMANDS "

    ''' <summary>
    ''' Same master-only flow, applied to freetext records.
    ''' </summary>
    Public Sub GetFreetextList()
        If deviceParameters(DEVICE_STATUS)(scaleMaster) = DEVICE_ON And deviceStatus(scaleMaster) > CONNECTED Then
            GetFreetext(scaleMaster, 1)
            OpenDataTransfer(UtilityFunctions.INPUT, FormArchivio.DataGridFreetext.SelectedRows.Count)
        Else
            'Reload last data view updated
            Dim currentRow = FormArchivio.DataGridFreetext.CurrentRow.Index
            FormArchivio.FreetextTableAdapter.Fill(FormArchivio.DataSetMain.Freetext)
            FormArchivio.FreetextBindingSource.Position = currentRow 'load last row selected (no change)

            LblStatus.Text = deviceParameters(DEVICE_NAME)(scaleMaster) + " ( Master )  " + MyTranslationManager.tr("non connessa") + "..."
            MsgBox(LblStatus.Text, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Unlike WriteFreetext, which sends the ID column, the request carries the grid row number;
    ''' the bound uses less-than-or-equal, so the last row can be sent.
    ''' </summary>
    Private Sub GetFreetext(scale As Integer, idRecord As Integer)
        Do Until idRecord > FreetextBindingSource.Count OrElse FormArchivio.DataGridFreetext.Rows(idRecord - 1).Selected
            idRecord = idRecord + 1
        Loop

        If idRecord <= FreetextBindingSource.Count Then 'send a record
            Dim st As String = "RT"

            If MemoryExpansion Then
                st += idRecord.ToString.PadLeft(4, "0"c)
            Else
                st += idRecord.ToString.PadLeft(3, "0"c)
            End If

            deviceStatus(scale) = FREETXT_GETTING
            Send(scale, st, True)

            idForTimeOut(scale) = idRecord
        Else 'no other records to be selected
            FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
            deviceStatus(scale) = WEIGHT_GOT

            GetWeight(scale)
        End If
    End Sub

#End Region

#Region " FORM DATA TRANSFER "

    ''' <summary>
    ''' The setter writes My.Settings.ScaleMaster but does not call Save, so the value persists only
    ''' when settings are saved elsewhere, as in the settings handler.
    ''' </summary>
    Public Property MasterScale As Integer
        Get
            Return scaleMaster
        End Get
        Set(value As Integer)
            scaleMaster = value
            My.Settings.ScaleMaster = scaleMaster
        End Set
    End Property

    ''' <summary>
    ''' OpenDataTransfer and CloseDataTransfer read this flag to decide whether the dialog needs
    ''' closing.
    ''' </summary>
    Public Property DataTransfer As Boolean
        Get
            Return formTransmissionStatus
        End Get
        Set(value As Boolean)
            formTransmissionStatus = value
        End Set
    End Property

    ''' <summary>
    ''' In OUTPUT mode every scale that is on gets a visible panel; in INPUT mode only the master
    ''' does, labelled "( Master )".
    ''' </summary>
    Private Sub OpenDataTransfer(mode As String, numRecords As Integer, Optional numSubRecords As Integer = 1)
        ' Any dialog already shown is closed before the panels are reconfigured.
        If DataTransfer Then FormTrasmissione.Close()

        Dim activeDevicesCounting As Integer = 0
        For scale As Integer = 0 To 8
            ' Panels are found by the keys "PnlScale1" to "PnlScale9"; a missing key gives -1 and
            ' that scale is skipped.
            Dim index As Integer = FormTrasmissione.FlpMain.Controls.IndexOfKey("PnlScale" + (scale + 1).ToString)
            If index >= 0 Then
                Dim panel As Panel = CType(FormTrasmissione.FlpMain.Controls(index), Panel)
                ' And and Or do not short-circuit, so every comparison runs for each scale.
                If (mode = UtilityFunctions.OUTPUT And deviceParameters(DEVICE_STATUS)(scale) = DEVICE_ON) Or
                   (mode = UtilityFunctions.INPUT And scale = scaleMaster) Then
                    panel.Visible = True

                    Dim lblScale As Label
                    ' Searches nested controls and takes the first match; an empty result would
                    ' throw at index 0.
                    lblScale = CType(panel.Controls.Find("LblScaleName" + (scale + 1).ToString, True)(0), Label)
                    lblScale.Text = deviceParameters(DEVICE_NAME)(scale)
                    If mode = UtilityFunctions.INPUT Then lblScale.Text += "  ( Master )"

                    activeDevicesCounting += 1
                Else
                    panel.Visible = False
                End If
            End If
        Next

        ' With no active scale the dialog is never shown and MaxRecords, MaxSubRecords and
        ' StartTime keep their old values.
        If activeDevicesCounting > 0 Then
            ' The list height is split evenly, e.g. 450 px over 3 active scales gives 150 each;
            ' CInt rounds to the nearest integer, and every found panel gets this height, hidden
            ' ones included.
            Dim panelSize As Integer = CInt(FormTrasmissione.FlpMain.Height / activeDevicesCounting)

            For scale As Integer = 0 To 8
                Dim index As Integer = FormTrasmissione.FlpMain.Controls.IndexOfKey("PnlScale" + (scale + 1).ToString)
                If index >= 0 Then
                    Dim panel As Panel = CType(FormTrasmissione.FlpMain.Controls(index), Panel)
                    panel.Height = panelSize
                End If
            Next

            FormTrasmissione.MaxRecords = numRecords
            FormTrasmissione.MaxSubRecords = numSubRecords
            FormTrasmissione.StartTime = Now

            ' The dialog takes the main form's inner height and width and is placed at the menu
            ' strip's top-left corner in screen coordinates.
            FormTrasmissione.Height = PnlBorderLeft.Height
            FormTrasmissione.Width = PnlBorderBottom.Width

            Dim app As Point = New Point(0, 0)
            Dim scr As Point = MenuStrip.PointToScreen(app)
            FormTrasmissione.Location = scr

            FormTrasmissione.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' For each scale that is on and still in a state above WEIGHT_GOT, the state returns to
    ''' WEIGHT_GETTING and weight polling restarts; the counters are then zeroed, the dialog closed
    ''' and pending edits in the four archive binding sources committed.
    ''' </summary>
    Public Sub CloseDataTransfer()
        If DataTransfer Then
            For scale As Integer = 0 To 8
                If deviceParameters(DEVICE_STATUS)(scale) = DEVICE_ON Then
                    If deviceStatus(scale) > WEIGHT_GOT Then
                        deviceStatus(scale) = WEIGHT_GETTING

                        GetWeight(scale)
                    End If
                End If
            Next

            FormTrasmissione.MaxRecords = 0
            FormTrasmissione.MaxSubRecords = 0
            FormTrasmissione.Close()

            FormArchivio.ProductsBindingSource.EndEdit()
            FormArchivio.CustomersBindingSource.EndEdit()
            FormArchivio.CategoriesBindingSource.EndEdit()
            FormArchivio.FreetextBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Handles MouseDown for all ten close buttons, swapping in the normal white close image on the
    ''' button pressed.
    ''' </summary>
    Private Sub BtnCloseScale_MouseDown(sender As Object, e As MouseEventArgs) Handles BtnCloseScale.MouseDown, BtnCloseScale9.MouseDown, BtnCloseScale8.MouseDown, BtnCloseScale7.MouseDown, BtnCloseScale6.MouseDown, BtnCloseScale5.MouseDown, BtnCloseScale4.MouseDown, BtnCloseScale3.MouseDown, BtnCloseScale2.MouseDown, BtnCloseScale1.MouseDown
        Dim button As Button = CType(sender, Button)
        button.BackgroundImage = My.Resources.WhiteCloseButton_normal
    End Sub

#End Region

#Region " SETTINGS "

    ''' <summary>
    ''' Refreshes each scale's parameters, fills the dialog from settings, and applies changes only
    ''' when it returns OK; the dialog is disposed in either case.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        For scale As Integer = 0 To 8
            UpdateDeviceParameters(scale)
        Next

        Dim frmSettings As New FormImpostazioni
        frmSettings.ColumnScaleCom.Items.Clear()
        frmSettings.ColumnScannerCom.Items.Clear()
        frmSettings.CmbRemoteValidationPort.Items.Clear()
        ' COM1 to COM99 are always listed, whether or not those ports exist.
        For port As Integer = 1 To 99
            frmSettings.ColumnScaleCom.Items.Add("COM" & port)
            frmSettings.ColumnScannerCom.Items.Add("COM" & port)
            frmSettings.CmbRemoteValidationPort.Items.Add("COM" & port)
        Next

        frmSettings.ColumnScaleMaster.Items.Clear()
        frmSettings.ColumnScaleMaster.Items.Add("MASTER")
        frmSettings.ColumnScaleMaster.Items.Add("SLAVE")
        frmSettings.MasterScale = scaleMaster

        frmSettings.RemoteDatabase = My.Settings.RemoteDatabaseEnabled
        frmSettings.Server = My.Settings.RemoteServerSQL
        frmSettings.Database = My.Settings.RemoteDatabaseName
        frmSettings.TxbDatabaseUser.Text = My.Settings.RemoteDatabaseUser
        frmSettings.TxbDatabasePassword.Text = My.Settings.RemoteDatabasePassword

        ' A stored 1 selects the yearly range; any other value selects monthly.
        If My.Settings.RangeProgressive = 1 Then
            frmSettings.RdbRangeMonth.Checked = False
            frmSettings.RdbRangeYear.Checked = True
        Else
            frmSettings.RdbRangeYear.Checked = False
            frmSettings.RdbRangeMonth.Checked = True
        End If

        frmSettings.CmbRemoteValidation.Items.Clear()
        frmSettings.CmbRemoteValidation.Items.Add(MyTranslationManager.tr("NESSUNA CONFERMA DI LETTURA"))
        frmSettings.CmbRemoteValidation.Items.Add(MyTranslationManager.tr("CONFERMA DI LETTURA DIRETTA"))
        frmSettings.CmbRemoteValidation.Items.Add(MyTranslationManager.tr("CONFERMA DI LETTURA LUMINOSA"))
        ' The stored value indexes the three options just added, so it must be 0, 1 or 2.
        frmSettings.CmbRemoteValidation.SelectedIndex = My.Settings.RemoteValidation
        frmSettings.CmbRemoteValidationPort.SelectedItem = My.Settings.RemoteValidationPort
        frmSettings.NumRemoteValidationTimeout.Value = My.Settings.RemoteValidationTimeout

        frmSettings.ChbUseSqlExpressInstance.Checked = My.Settings.UseSqlExpressInstance

        frmSettings.CmbPrinterReport.Items.Clear()
        frmSettings.CmbPrinterReport.Items.Add("<" & MyTranslationManager.tr("predefinita") & ">")
        For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            frmSettings.CmbPrinterReport.Items.Add(printer)
        Next

        ' The saved printer is matched by name; if it is no longer installed, entry 0, the default
        ' placeholder, is selected.
        Dim printerIndex As Integer = frmSettings.CmbPrinterReport.Items.IndexOf(My.Settings.PrinterReport_Local)
        If printerIndex >= 0 Then
            frmSettings.CmbPrinterReport.SelectedIndex = printerIndex
        Else
            frmSettings.CmbPrinterReport.SelectedIndex = 0
        End If

        frmSettings.ShowDialog()

        If frmSettings.DialogResult = DialogResult.OK Then
            Dim restartRequired As Boolean = False

            Me.Cursor = Cursors.WaitCursor
            ' The timer is stopped while devices are closed and reopened, and restarted near the
            ' end.
            TimerApplication.Stop()

            Dim newMode As Integer
            If frmSettings.RdbNetwork.Checked Then
                ' Network connection is stored as mode 2 and anything else as mode 1.
                newMode = 2
            Else
                newMode = 1
            End If

            If frmSettings.RdbMemoryPresent.Checked Then
                ' Memory expansion allows 28 description rows against 12, and also switches IDs to
                ' 4 digits.
                maxDescriptionRows = 28
                My.Settings.MemoryExpansion = True
            Else
                maxDescriptionRows = 12
                My.Settings.MemoryExpansion = False
            End If

            ' The product page and filter are reapplied after the memory change, and the archive
            ' controls refresh only if that form is open.
            SetProductPage(productPage)
            SetProductsFilter()
            If ChildIsOpen(FormArchivio) Then FormArchivio.SetControls()

            udpPort = CInt(frmSettings.NumPort.Value)
            scaleMaster = frmSettings.MasterScale

            My.Settings.ConnectionMode = newMode
            My.Settings.TcpPort = udpPort
            My.Settings.ScaleMaster = scaleMaster

            If frmSettings.RdbRangeMonth.Checked Then
                My.Settings.RangeProgressive = 0
                scannerProgressiveRange = 0
            Else
                My.Settings.RangeProgressive = 1
                scannerProgressiveRange = 1
            End If

            My.Settings.RemoteValidation = frmSettings.CmbRemoteValidation.SelectedIndex
            scannerRemoteValidation = frmSettings.CmbRemoteValidation.SelectedIndex
            My.Settings.RemoteValidationPort = frmSettings.CmbRemoteValidationPort.SelectedItem.ToString
            scannerValidationPort = frmSettings.CmbRemoteValidationPort.SelectedItem.ToString
            My.Settings.RemoteValidationTimeout = CInt(frmSettings.NumRemoteValidationTimeout.Value)
            scannerValidationTimeout = CInt(frmSettings.NumRemoteValidationTimeout.Value)

            Dim server As String = frmSettings.Server
            Dim database As String = frmSettings.Database
            Dim user As String = frmSettings.TxbDatabaseUser.Text
            Dim password As String = frmSettings.TxbDatabasePassword.Text

            ' Credentials are written only when the remote database is enabled; turning it off
            ' clears the flag and keeps the old remote values.
            If frmSettings.RemoteDatabase Then
                My.Settings.RemoteDatabaseEnabled = True
                My.Settings.RemoteServerSQL = server
                My.Settings.RemoteDatabaseName = database
                My.Settings.RemoteDatabaseUser = user
                My.Settings.RemoteDatabasePassword = password
                My.Settings.UseSqlExpressInstance = frmSettings.ChbUseSqlExpressInstance.Checked
            Else
                My.Settings.RemoteDatabaseEnabled = False
            End If

            ' A connection string different from the stored one means a restart is needed; the new
            ' string is not stored here.
            Dim connectionString As String = ResolveConnectionString()
            If My.Settings.DatabaseConnectionString <> connectionString Then restartRequired = True

            My.Settings.PrinterReport_Local = frmSettings.CmbPrinterReport.SelectedItem.ToString
            My.Settings.Save()

            Dim deviceNames As New List(Of String)
            Dim deviceSerials As New List(Of String)
            Dim deviceNetworks As New List(Of String)
            Dim deviceModes As New List(Of String)
            Dim deviceStatuses As New List(Of String)
            Dim deviceUsers As New List(Of String)
            Dim deviceConnections As New List(Of String)

            ' Scales that are free, unassigned or owned by the current user are recorded as ON if
            ' they were on and then closed; scales owned by another user are recorded as OFF. This
            ' adds 9 statuses, and entries 9 to 12 come from the table below.
            For scale As Integer = 0 To 8
                Dim deviceUser As String = deviceParameters(DEVICE_USER)(scale)
                If deviceUser = UtilityFunctions.NESSUNO Or deviceUser = String.Empty Or deviceUser = My.User.Name Then
                    If deviceParameters(DEVICE_STATUS)(scale) = DEVICE_ON Then
                        deviceStatuses.Add(DEVICE_ON)
                        CloseDevice(scale)
                    Else
                        deviceStatuses.Add(DEVICE_OFF)
                    End If
                Else
                    deviceStatuses.Add(DEVICE_OFF)
                End If
            Next
            ' The scales were closed on the ports of the mode they were opened in; they reopen below in the new one.
            connectionMode = newMode

            ' Reloads device definitions so the rebuilt lists reflect the saved configuration.
            DevicesTableAdapter.Fill(Me.DataSetMain.Devices)

            ' Reads the first 13 rows in binding order, so the Devices table must hold at least 13
            ' rows in device order.
            For device As Integer = 0 To 12
                Dim dr As DataRowView = CType(DevicesBindingSource.Item(device), DataRowView)
                deviceNames.Add(dr.Item("Name").ToString)
                deviceSerials.Add(dr.Item("Serial").ToString)
                deviceNetworks.Add(dr.Item("Network").ToString)
                deviceModes.Add(dr.Item("Mode").ToString)
                deviceUsers.Add(dr.Item("User").ToString)
                deviceConnections.Add(dr.Item("Connection").ToString)
                ' Devices 9 to 12 take their status from the database; scales 0 to 8 keep the
                ' values recorded in the first pass.
                If device >= 9 Then deviceStatuses.Add(dr.Item("Status").ToString)

                ' Every device, scales and others, starts disconnected before reopening.
                deviceStatus(device) = DISCONNECTED

                ' Measurement state is reset only for the nine scales: progressives to -1, values
                ' to 0, 3 decimals, empty receive buffer and no pending timeout.
                If device <= 8 Then
                    scaleProgressive(device) = -1
                    newProgressive(device) = -1
                    scaleNet(device) = 0
                    scaleTare(device) = 0
                    scaleQuantity(device) = 0
                    scalePrice(device) = 0
                    scaleAmount(device) = 0
                    scaleIdProduct(device) = 0
                    scaleIdCustomer(device) = 0
                    scaleStable(device) = False
                    scaleDecimals(device) = 3
                    rxBuffer(device) = String.Empty
                    readTimeout(device) = -1
                    idForTimeOut(device) = -1
                End If
            Next

            ' Each parameter list is replaced whole, so the index of a device matches its row
            ' position above.
            deviceParameters(DEVICE_NAME) = deviceNames
            deviceParameters(DEVICE_SERIAL) = deviceSerials
            deviceParameters(DEVICE_NETWORK) = deviceNetworks
            deviceParameters(DEVICE_MODE) = deviceModes
            deviceParameters(DEVICE_STATUS) = deviceStatuses
            deviceParameters(DEVICE_USER) = deviceUsers
            deviceParameters(DEVICE_CONNECTION) = deviceConnections

            ' Opens in reverse order, 12 down to 0, so devices 9 to 12 open before the scales.
            For index As Integer = 0 To 12
                Dim deviceUser As String = deviceParameters(DEVICE_USER)(12 - index)
                If (deviceUser = UtilityFunctions.NESSUNO Or deviceUser = String.Empty Or deviceUser = My.User.Name) AndAlso deviceParameters(DEVICE_STATUS)(12 - index) = DEVICE_ON Then
                    OpenDevice(12 - index)
                End If
            Next

            ' A negative scaleMaster skips selecting a current scale; AndAlso keeps it from
            ' indexing the list.
            If scaleMaster >= 0 AndAlso deviceParameters(DEVICE_STATUS)(scaleMaster) = DEVICE_ON Then SetCurrentScale(scaleMaster)

            ' The restart happens only if the user answers Yes; otherwise the application
            ' continues on the current connection.
            If restartRequired AndAlso MsgBox(MyTranslationManager.tr("La connessione al database è stata modificata") & " ,  " &
                                              MyTranslationManager.tr("per rendere attive le nuove impostazioni l'applicazione dovrà essere riavviata") & " .   " & vbCrLf & vbCrLf &
                                              MyTranslationManager.tr("Riavviare ora l'applicazione") & " ?    ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Application.Restart()
            End If

            ' The database language is resolved again once the new settings are saved.
            ResolveDatabaseLanguage()

            TimerApplication.Start()
            Me.Cursor = Cursors.Default
        End If

        ' Disposed after both OK and cancel, since the dialog was created with New for this call.
        frmSettings.Dispose()
    End Sub

#End Region

End Class
