' Sets up the main window and its scale connections in two stages. The Load handler sets the menu
' and label texts, copies user settings into form fields, and hides every scale panel. It then
' prepares the database and fills the dataset tables. From the first 13 device rows it builds the
' per-device lists in deviceParameters and attaches the same three handlers to every serial and
' network port. If any of this fails, it logs the error and offers to fall back to the local
' database, restart or close. The Shown handler relies on deviceParameters already being filled:
' it opens the devices that are switched on and free, selects the master scale, filters
' transactions to today and opens FormPesate as an MDI child. The properties at the end expose
' some of this state to other code.
Imports System.ComponentModel
Imports System.Globalization.CultureInfo
Imports System.Globalization.DateTimeFormatInfo
Imports System.Globalization.NumberFormatInfo
Imports System.Management

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Constants"

#End Region

#Region "Variables"

#End Region

#Region "Controls"

#End Region

#Region "Initialization"

    Private Sub FormMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Tool strip > ArchivioBilancia
        ArchivioBilanciaToolStripMenuItem.Text = tr("Archivio Bilancia")
        ListaPesateToolStripMenuItem.Text = tr("Lista Pesate")
        DettagliProduzioneToolStripMenuItem.Text = tr("Dettagli Produzione")
        GiacenzaToolStripMenuItem.Text = tr("Carico/Scarico Merce")

        ' Tool strip > Options
        OptionsToolStripMenuItem.Text = "&" + tr("Opzioni")
        SettingsToolStripMenuItem.Text = tr("Impostazioni")

        '   Tool strip > Window
        NewWindowToolStripMenuItem.Text = "&" + tr("Nuova finestra")
        ' A leading "&" makes the first character of the text the menu item's keyboard access key.
        ' It is added outside tr, so the looked-up text never contains it.
        CascadeToolStripMenuItem.Text = "&" + tr("Sovrapponi")
        TileVerticalToolStripMenuItem.Text = tr("Affianca verticalmente")
        TileHorizontalToolStripMenuItem.Text = tr("Affianca orizzontalmente")
        CloseAllToolStripMenuItem.Text = "&" + tr("Chiudi tutte")
        ArrangeIconsToolStripMenuItem.Text = "&" + tr("Disponi icone")

        '   Tool strip > Scales
        ConnectScaleMenuStrip.Text = tr("Connetti Bilancia") + "..."

        ' Transaction area
        LblDescrCountRecord.Text = tr("Pesata")
        LblDescrNumRecords.Text = tr("di")
        LblDescrDate.Text = tr("il")
        ' The " :" suffix is added after tr, so only the bare label word goes through tr.
        LblDescrTare.Text = tr("Tara") & " :"
        LblDescrNet.Text = tr("Peso Netto") & " :"
        LblDescrUnitWeight.Text = tr("Peso Nomin.") & " :"
        LblDescrQuantity.Text = tr("Quantità") & " :"
        LblDescrCustomer.Text = tr("Cliente") & "/" & tr("Fornitore") & " :"
        LblDescrProduct.Text = tr("Prodotto") & " :"
        LblInOut.Text = tr("MERCE IN LAVORAZIONE")
        LblDescrPrice.Text = tr("Prezzo") & " :"
        LblDescrAmount.Text = tr("Importo") & " :"

        ' Scales area
        LblDescrNetScale.Text = tr("PESO NETTO")
        LblDescrTareScale.Text = tr("TARA")
        LblDescrProductScale.Text = tr("Prodotto")
        LblDescrCustomerScale.Text = tr("Cliente")
        LblDescrPriceScale.Text = tr("PREZZO")
        LblDescrAmountScale.Text = tr("IMPORTO")

        ' Status baner
        LblStatus.Text = tr("Pronto") & "..."

        ' Form captions
        Me.Text = APPLICATION_NAME & "  (" & My.Application.Info.Copyright & ")  -  " & My.User.Name

        ' Set default form size
        Me.Size = My.Settings.FormSize_Local

        ' Form variables init
        If My.Settings.MemoryExpansion = True Then
            ' The MemoryExpansion property infers its value from whether this field equals 28.
            ' Changing either row count here means changing the comparison in that property too.
            maxDescriptionRows = 28
        Else
            maxDescriptionRows = 12
        End If

        ' scanner continuous mode
        scannerProgressiveRange = My.Settings.RangeProgressive
        scannerRemoteValidation = My.Settings.RemoteValidation
        scannerValidationPort = My.Settings.RemoteValidationPort
        scannerValidationTimeout = My.Settings.RemoteValidationTimeout

        ' scanner terminal mode
        modeFromFreetext = My.Settings.ModeFromFreetext
        inputModeValue = My.Settings.InputModeValue
        outputModeValue = My.Settings.OutputModeValue
        freetextFromBarcode = My.Settings.FreetextFromBarcode
        barcodePrefix = My.Settings.BarcodePrefix
        startBarcode = My.Settings.StartBarcode
        lenBarcode = My.Settings.LenBarcode

        ' Automatic synchronization
        autoSyncMode = My.Settings.AutoSyncMode
        autoSyncMonthDay = My.Settings.AutoSyncMonthDay
        autoSyncWeekDay = My.Settings.AutoSyncWeekDay
        autoSyncTime = My.Settings.AutoSyncTime
        autoSyncFromMaster = My.Settings.AutoSyncFromMaster
        ' ReDim with upper bound 3 gives four flags, indexes 0 to 3: products, customers,
        ' categories and freetext, in that order.
        ReDim autoSyncArchives(3)
        autoSyncArchives(0) = My.Settings.AutoSyncProducts
        autoSyncArchives(1) = My.Settings.AutoSyncCustomers
        autoSyncArchives(2) = My.Settings.AutoSyncCategories
        autoSyncArchives(3) = My.Settings.AutoSyncFreetext
        holdAutoSync = False

        ' Decimal separator
        currentSeparator = CurrentCulture.NumberFormat.CurrencyDecimalSeparator

        'Network parameters
        connectionMode = My.Settings.ConnectionMode
        ' networkMode is not read from settings and always starts at 0 on load.
        networkMode = 0 ' (default NoAction)
        udpPort = My.Settings.TcpPort

        ' Insert here the current application user e.i. NOMEUTENTE
        adminUser = True
        ' Since adminUser is set True on the line above, the options and search menus end up
        ' enabled; the Else branch only matters if that assignment changes.
        If adminUser = True Then
            OptionsToolStripMenuItem.Enabled = True
            SearchToolStripMenuItem.Enabled = True
        Else
            OptionsToolStripMenuItem.Enabled = False
            SearchToolStripMenuItem.Enabled = False
        End If

        ' Local autoselected scale
        currentScale = -1

        ' Disable all controls not associated to database devices
        PnlScale1.Visible = False
        ' All nine scale panels and the current-scale and transaction panels start hidden; TlpMain
        ' is made visible again in FormMain_Shown.
        PnlScale2.Visible = False
        PnlScale3.Visible = False
        PnlScale4.Visible = False
        PnlScale5.Visible = False
        PnlScale6.Visible = False
        PnlScale7.Visible = False
        PnlScale8.Visible = False
        PnlScale9.Visible = False
        PnlCurrentScale.Visible = False
        TlpTransaction.Visible = False
        TlpMain.Visible = False

        ' Database connection
        Dim connectionString As String = ResolveConnectionString()
        ' The stored connection string is overwritten only when the resolved one differs from it.
        If Not My.Settings.DatabaseConnectionString = connectionString Then
            My.Settings("DatabaseConnectionString") = connectionString
        End If

        Dim databaseManager As New DatabaseManagement
        ' Substring takes a start and a length, and the length used here is the position of the
        ' first ";". For a string beginning "Data Source=.\SQLEXPRESS;..." the start is 0 and the
        ' result is "Data Source=.\SQLEXPRESS".
        Dim dateSource As String = connectionString.Substring(connectionString.IndexOf("Data Source"), connectionString.IndexOf(";"))
        ' These database calls run before the Try below, so exceptions they raise are not handled
        ' by its Catch.
        databaseManager.CreateDatabase(dateSource, My.Application.Info.DirectoryPath & "\IXDEZO_DB.mdf")
        databaseManager.CreateTables()
        databaseManager.VerifyDatabase()

        ' Populate data table from database and define database-based variables
        Try
            ' Fill the data tables
            Me.DevicesTableAdapter.Fill(Me.DataSetMain.Devices)
            ' All six tables are filled before ResolveAllRecords runs. Devices is filled first
            ' because the loop below reads it through DevicesBindingSource.
            Me.ProductsTableAdapter.Fill(Me.DataSetMain.Products)
            Me.CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
            Me.CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
            Me.FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
            Me.TransactionsTableAdapter.Fill(Me.DataSetMain.Transactions)

            ResolveAllRecords()

            ' Set global device parameters deviceParameters
            Try
                ' Create local vb variables to access database devices records 
                Dim deviceName As New List(Of String)
                Dim deviceSerial As New List(Of String)
                Dim deviceNetwork As New List(Of String)
                Dim deviceMode As New List(Of String)
                Dim deviceStatus As New List(Of String)
                Dim deviceUser As New List(Of String)
                Dim deviceConnection As New List(Of String)
                Dim scaleIndex As Integer
                Dim deviceRecord As DataRowView

                ' Reads exactly 13 device rows, indexes 0 to 12. With fewer rows the indexer
                ' throws, and the inner Catch passes it on to the outer handler, which reports
                ' and logs it.
                For scaleIndex = 0 To 12
                    ' Row position i becomes element i of every list, so a list index is the same
                    ' scale index used by serialPort, networkPort and OpenDevice.
                    deviceRecord = DevicesBindingSource(scaleIndex)
                    ' Get device information separating them by commas ","
                    deviceName.Add(deviceRecord("Name").ToString)
                    deviceSerial.Add(deviceRecord("Serial").ToString)
                    deviceNetwork.Add(deviceRecord("Network").ToString)
                    deviceMode.Add(deviceRecord("Mode").ToString)
                    deviceStatus.Add(deviceRecord("Status").ToString)
                    deviceUser.Add(deviceRecord("User").ToString)
                    deviceConnection.Add(deviceRecord("Connection").ToString)
                Next

                ' Define deviceParameters(0) to n vb variables
                ReDim deviceParameters(6)
                ' ReDim with upper bound 6 gives seven slots, each holding one 13-element list.
                ' For example, deviceParameters(DEVICE_STATUS)(4) is the Status column of device
                ' row 4.
                deviceParameters(DEVICE_NAME) = deviceName
                deviceParameters(DEVICE_SERIAL) = deviceSerial
                deviceParameters(DEVICE_NETWORK) = deviceNetwork
                deviceParameters(DEVICE_MODE) = deviceMode
                deviceParameters(DEVICE_STATUS) = deviceStatus
                deviceParameters(DEVICE_USER) = deviceUser
                deviceParameters(DEVICE_CONNECTION) = deviceConnection

                For scaleIndex = 0 To 12
                    ' Every serial and network port shares the same three handlers, so Receiving,
                    ' StatusChanging and ErrorReceiving all serve all 13 devices.
                    AddHandler serialPort(scaleIndex).DataReceived, AddressOf Receiving
                    AddHandler serialPort(scaleIndex).ConnectionChange, AddressOf StatusChanging
                    AddHandler serialPort(scaleIndex).ErrorMessage, AddressOf ErrorReceiving
                    AddHandler networkPort(scaleIndex).DataReceived, AddressOf Receiving
                    AddHandler networkPort(scaleIndex).ConnectionChange, AddressOf StatusChanging
                    AddHandler networkPort(scaleIndex).ErrorMessage, AddressOf ErrorReceiving
                Next

                ' Set scale parameters
                SetScaleProgramParameters(My.Settings.MasterProgram)
            Catch
                ' Device table is empty
                Throw
            End Try

        Catch ex As Exception
            ' Any failure from the table fills, the device loop or SetScaleProgramParameters ends
            ' up here. The rest of the device setup is skipped.
            MsgBox(tr("Impossibile accedere al database") & " !" & "    ", MsgBoxStyle.Information)
            Dim errMsg As String = Now.ToString() & "  -  " & "START APPLICATION Error !" & vbCrLf & _
                "******************************************************************************************" & vbCrLf & _
                ex.Message & vbCrLf & _
                ex.Source & vbCrLf & _
                ex.StackTrace & vbCrLf & _
                "******************************************************************************************" & vbCrLf & vbCrLf
            ' The append flag keeps earlier entries in OPCTrace.log, so each failed start adds one
            ' block framed by the asterisk lines.
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\OPCTrace.log", errMsg, True)
            If remoteDatabaseEnabled Then
                ' The database file is located on a external device (server) 
                If Not My.Computer.Network.IsAvailable Then
                    ' Network failed
                    MsgBox(tr("Connessione di rete non disponibile") & " .  " & tr("Attivare la connessione di rete prima di avviare l'applicazione") & " .    ", MsgBoxStyle.Information)
                Else
                    ' The database file is not accessible from the local network
                    MsgBox(tr("Assicurarsi che il database condiviso sia accessibile dalla rete locale prima di avviare l'applicazione") & " .    ", MsgBoxStyle.Information)
                End If
                ' The setting is saved before Application.Restart, so the new process starts with
                ' RemoteDatabaseEnabled set to False. Close runs after either answer.
                If MsgBox(tr("Si desidera riavviare l'applicazione utilizzando il database locale ?") & "    ", MsgBoxStyle.YesNo, tr("Database non disponibile")) = MsgBoxResult.Yes Then
                    My.Settings.RemoteDatabaseEnabled = False
                    My.Settings.Save()
                    ' Reboot application using the restart method:
                    Application.Restart()
                Else
                    MsgBox(tr("L'applicazione verra chiusa") & " .    ", MsgBoxStyle.Information)
                End If
                Close()
            Else
                ' The database file is located in the local directory
                If MsgBox(tr("Impossibile accedere al database locale") & " .  " & tr("Chiudere l'applicazione ?") & "    ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Answering No leaves the form open with its panels still hidden.
                    Close()
                End If
            End If
        End Try

        'more doing in FormMain_Shown ...

    End Sub

    ''' <summary>
    ''' Runs after Load. If the saved window state is Minimized, the form starts in Normal state
    ''' instead.
    ''' </summary>
    Private Sub FormMain_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Set the form state
        If Not My.Settings.FormState_Local = FormWindowState.Minimized Then
            Me.WindowState = My.Settings.FormState_Local
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        ' Visibility
        TlpMain.Visible = True

        ' Open all devices for remote connections
        Dim scaleIndex As Integer
        For scaleIndex = 0 To 12
            ' The loop counts up, but every index is 12 - scaleIndex, so devices are visited from
            ' 12 down to 0. The value read here comes from the DEVICE_USER list.
            Dim deviceConnection As String = deviceParameters(DEVICE_USER)(12 - scaleIndex)
            ' A device is opened only when its user is NESSUNO, empty or the current Windows user,
            ' and its status is DEVICE_ON. For example, a device whose user is another name is
            ' skipped even if it is on.
            If deviceConnection = NESSUNO Or deviceConnection = String.Empty Or deviceConnection = My.User.Name Then
                ' Assegna la connessione solo se la bilancia non e' in uso oppure all' utente 
                If deviceParameters(DEVICE_STATUS)(12 - scaleIndex) = DEVICE_ON Then
                    OpenDevice(12 - scaleIndex)
                End If
            End If
        Next

        ' If the scale (SetProgram register) is available then get measuring unit 
        scaleMaster = My.Settings.ScaleMaster
        ' AndAlso stops a negative scaleMaster, such as -1, from being used as a list index.
        If scaleMaster >= 0 AndAlso (deviceParameters(DEVICE_STATUS)(scaleMaster)) = DEVICE_ON Then
            ' Current scale register (location of the current active scale terminal)
            SetCurrentScale(scaleMaster)
        End If

        ' Set data filter (preload deleted filter)
        startDateTime = Now.Date
        ' startDateTime is today at midnight, so only today's transactions pass the filter. The
        ' date text comes from ToString in the current culture.
        TransactionsBindingSource.Filter = "DateTime >= '" + startDateTime.ToString + "'"
        ' MoveLast positions the binding source on the final row the filter lets through.
        TransactionsBindingSource.MoveLast()

        ' Create an istance of the transaction detail form 
        FormPesate.DateTimeTime.Value = startDateTime
        FormPesate.DateTimeDate.Value = startDateTime
        ' MaxDate set to today stops a future date from being picked in FormPesate.
        FormPesate.DateTimeDate.MaxDate = startDateTime.Date
        FormPesate.Saved = True
        FormPesate.FormState = FormWindowState.Maximized
        ' MdiParent is set before Show, so FormPesate opens inside this window as a child.
        FormPesate.MdiParent = Me
        FormPesate.Show()

        ' Advice the scale/s acquisition to remote programmer(s)
        ' Color the cell and send the clock syncronization to the remote terminals
        TimerApplication.Start()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Returns masterProgram, or the MasterProgram setting while masterProgram is still 0. For
    ''' example, with masterProgram = 0 and the setting at 3, it returns 3.
    ''' </summary>
    Public ReadOnly Property ScaleProgram As Integer
        Get
            Dim value As Integer = masterProgram
            If value = 0 Then value = My.Settings.MasterProgram
            Return value
        End Get
    End Property

    Public ReadOnly Property UserAdmin As Boolean
        Get
            Return adminUser
        End Get
    End Property

    ''' <summary>
    ''' The setter updates both the field and the setting but does not call Save, so the value is
    ''' persisted only when settings are saved elsewhere.
    ''' </summary>
    Public Property InOutFromFreetext As Integer
        Get
            Return modeFromFreetext
        End Get
        Set(ByVal value As Integer)
            modeFromFreetext = value
            My.Settings.ModeFromFreetext = modeFromFreetext
        End Set
    End Property

    Public ReadOnly Property MemoryExpansion As Boolean
        Get
            Dim value As Boolean
            ' Derived rather than stored: 28 rows means the MemoryExpansion setting was True at
            ' load, and any other value, such as 12, gives False.
            If maxDescriptionRows = 28 Then value = True Else value = False
            Return value
        End Get
    End Property

#End Region

End Class
