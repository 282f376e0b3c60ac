<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImpostazioni
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageDevices = New System.Windows.Forms.TabPage
        Me.LblDescrScales = New System.Windows.Forms.Label
        Me.DgvScales = New System.Windows.Forms.DataGridView
        Me.ColumnScaleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnScaleCom = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnScaleNetwork = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnScaleMaster = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnScaleUser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScalesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain
        Me.LblDescrScanners = New System.Windows.Forms.Label
        Me.DgvScanners = New System.Windows.Forms.DataGridView
        Me.ColumnScannerName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnScannerCom = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnScannerNetwork = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnScannerMode = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnScannerStatus = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ScannersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPageConnection = New System.Windows.Forms.TabPage
        Me.GrbConnection = New System.Windows.Forms.GroupBox
        Me.RdbSerial = New System.Windows.Forms.RadioButton
        Me.RdbNetwork = New System.Windows.Forms.RadioButton
        Me.LblDescrPort = New System.Windows.Forms.Label
        Me.NumPort = New System.Windows.Forms.NumericUpDown
        Me.GrbMemory = New System.Windows.Forms.GroupBox
        Me.RdbMemoryAbsent = New System.Windows.Forms.RadioButton
        Me.RdbMemoryPresent = New System.Windows.Forms.RadioButton
        Me.TabPageScanners = New System.Windows.Forms.TabPage
        Me.GrbRemoteValidation = New System.Windows.Forms.GroupBox
        Me.LblDescrRemoteValidation = New System.Windows.Forms.Label
        Me.CmbRemoteValidation = New System.Windows.Forms.ComboBox
        Me.LblDescrRemoteValidationPort = New System.Windows.Forms.Label
        Me.CmbRemoteValidationPort = New System.Windows.Forms.ComboBox
        Me.LblDescrRemoteValidationTimeout = New System.Windows.Forms.Label
        Me.NumRemoteValidationTimeout = New System.Windows.Forms.NumericUpDown
        Me.GrbRange = New System.Windows.Forms.GroupBox
        Me.RdbRangeMonth = New System.Windows.Forms.RadioButton
        Me.RdbRangeYear = New System.Windows.Forms.RadioButton
        Me.TabPageDatabase = New System.Windows.Forms.TabPage
        Me.ChbRemoteDatabase = New System.Windows.Forms.CheckBox
        Me.GrbRemoteDatabase = New System.Windows.Forms.GroupBox
        Me.LblDescrServer = New System.Windows.Forms.Label
        Me.CmbServer = New System.Windows.Forms.ComboBox
        Me.LblDescrDatabase = New System.Windows.Forms.Label
        Me.TxbDatabase = New System.Windows.Forms.TextBox
        Me.LblDescrDatabaseUser = New System.Windows.Forms.Label
        Me.TxbDatabaseUser = New System.Windows.Forms.TextBox
        Me.LblDatabaseUserNote = New System.Windows.Forms.Label
        Me.LblDescrDatabasePassword = New System.Windows.Forms.Label
        Me.TxbDatabasePassword = New System.Windows.Forms.TextBox
        Me.ChbUseSqlExpressInstance = New System.Windows.Forms.CheckBox
        Me.TabPagePrinter = New System.Windows.Forms.TabPage
        Me.LblDescrPrinterReport = New System.Windows.Forms.Label
        Me.CmbPrinterReport = New System.Windows.Forms.ComboBox
        Me.DevicesTableAdapter = New PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
        Me.TabControl1.SuspendLayout()
        Me.TabPageDevices.SuspendLayout()
        CType(Me.DgvScales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScalesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvScanners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScannersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageConnection.SuspendLayout()
        Me.GrbConnection.SuspendLayout()
        CType(Me.NumPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbMemory.SuspendLayout()
        Me.TabPageScanners.SuspendLayout()
        Me.GrbRemoteValidation.SuspendLayout()
        CType(Me.NumRemoteValidationTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbRange.SuspendLayout()
        Me.TabPageDatabase.SuspendLayout()
        Me.GrbRemoteDatabase.SuspendLayout()
        Me.TabPagePrinter.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(424, 437)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(82, 25)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(512, 437)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(82, 25)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageDevices)
        Me.TabControl1.Controls.Add(Me.TabPageConnection)
        Me.TabControl1.Controls.Add(Me.TabPageScanners)
        Me.TabControl1.Controls.Add(Me.TabPageDatabase)
        Me.TabControl1.Controls.Add(Me.TabPagePrinter)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(588, 425)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageDevices
        '
        Me.TabPageDevices.Controls.Add(Me.LblDescrScales)
        Me.TabPageDevices.Controls.Add(Me.DgvScales)
        Me.TabPageDevices.Controls.Add(Me.LblDescrScanners)
        Me.TabPageDevices.Controls.Add(Me.DgvScanners)
        Me.TabPageDevices.Location = New System.Drawing.Point(4, 24)
        Me.TabPageDevices.Name = "TabPageDevices"
        Me.TabPageDevices.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDevices.Size = New System.Drawing.Size(580, 397)
        Me.TabPageDevices.TabIndex = 0
        Me.TabPageDevices.Text = "Dispositivi"
        Me.TabPageDevices.UseVisualStyleBackColor = True
        '
        'LblDescrScales
        '
        Me.LblDescrScales.AutoSize = True
        Me.LblDescrScales.Location = New System.Drawing.Point(6, 6)
        Me.LblDescrScales.Name = "LblDescrScales"
        Me.LblDescrScales.Size = New System.Drawing.Size(52, 15)
        Me.LblDescrScales.TabIndex = 0
        Me.LblDescrScales.Text = "Bilance :"
        '
        'DgvScales
        '
        Me.DgvScales.AllowUserToAddRows = False
        Me.DgvScales.AllowUserToDeleteRows = False
        Me.DgvScales.AllowUserToResizeRows = False
        Me.DgvScales.AutoGenerateColumns = False
        Me.DgvScales.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DgvScales.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvScales.ColumnHeadersHeight = 24
        Me.DgvScales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvScales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnScaleName, Me.ColumnScaleCom, Me.ColumnScaleNetwork, Me.ColumnScaleMaster, Me.ColumnScaleUser})
        Me.DgvScales.DataSource = Me.ScalesBindingSource
        Me.DgvScales.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DgvScales.EnableHeadersVisualStyles = False
        Me.DgvScales.Location = New System.Drawing.Point(6, 24)
        Me.DgvScales.MultiSelect = False
        Me.DgvScales.Name = "DgvScales"
        Me.DgvScales.RowHeadersVisible = False
        Me.DgvScales.RowTemplate.Height = 22
        Me.DgvScales.Size = New System.Drawing.Size(566, 225)
        Me.DgvScales.TabIndex = 1
        '
        'ColumnScaleName
        '
        Me.ColumnScaleName.DataPropertyName = "Name"
        Me.ColumnScaleName.HeaderText = "Nome"
        Me.ColumnScaleName.MaxInputLength = 20
        Me.ColumnScaleName.Name = "ColumnScaleName"
        Me.ColumnScaleName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnScaleName.Width = 140
        '
        'ColumnScaleCom
        '
        Me.ColumnScaleCom.DataPropertyName = "Serial"
        Me.ColumnScaleCom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnScaleCom.HeaderText = "Porta seriale"
        Me.ColumnScaleCom.MaxDropDownItems = 12
        Me.ColumnScaleCom.Name = "ColumnScaleCom"
        Me.ColumnScaleCom.Width = 90
        '
        'ColumnScaleNetwork
        '
        Me.ColumnScaleNetwork.DataPropertyName = "Network"
        Me.ColumnScaleNetwork.HeaderText = "Indirizzo IP"
        Me.ColumnScaleNetwork.MaxInputLength = 15
        Me.ColumnScaleNetwork.Name = "ColumnScaleNetwork"
        Me.ColumnScaleNetwork.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnScaleNetwork.Width = 120
        '
        'ColumnScaleMaster
        '
        Me.ColumnScaleMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnScaleMaster.HeaderText = "Master"
        Me.ColumnScaleMaster.Name = "ColumnScaleMaster"
        Me.ColumnScaleMaster.Width = 80
        '
        'ColumnScaleUser
        '
        Me.ColumnScaleUser.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnScaleUser.DataPropertyName = "User"
        Me.ColumnScaleUser.HeaderText = "In uso da"
        Me.ColumnScaleUser.Name = "ColumnScaleUser"
        Me.ColumnScaleUser.ReadOnly = True
        Me.ColumnScaleUser.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ScalesBindingSource
        '
        Me.ScalesBindingSource.DataMember = "Devices"
        Me.ScalesBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LblDescrScanners
        '
        Me.LblDescrScanners.AutoSize = True
        Me.LblDescrScanners.Location = New System.Drawing.Point(6, 256)
        Me.LblDescrScanners.Name = "LblDescrScanners"
        Me.LblDescrScanners.Size = New System.Drawing.Size(150, 15)
        Me.LblDescrScanners.TabIndex = 2
        Me.LblDescrScanners.Text = "Lettori di codici a barre :"
        '
        'DgvScanners
        '
        Me.DgvScanners.AllowUserToAddRows = False
        Me.DgvScanners.AllowUserToDeleteRows = False
        Me.DgvScanners.AllowUserToResizeRows = False
        Me.DgvScanners.AutoGenerateColumns = False
        Me.DgvScanners.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        Me.DgvScanners.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvScanners.ColumnHeadersHeight = 24
        Me.DgvScanners.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvScanners.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnScannerName, Me.ColumnScannerCom, Me.ColumnScannerNetwork, Me.ColumnScannerMode, Me.ColumnScannerStatus})
        Me.DgvScanners.DataSource = Me.ScannersBindingSource
        Me.DgvScanners.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DgvScanners.EnableHeadersVisualStyles = False
        Me.DgvScanners.Location = New System.Drawing.Point(6, 274)
        Me.DgvScanners.MultiSelect = False
        Me.DgvScanners.Name = "DgvScanners"
        Me.DgvScanners.RowHeadersVisible = False
        Me.DgvScanners.RowTemplate.Height = 22
        Me.DgvScanners.Size = New System.Drawing.Size(566, 115)
        Me.DgvScanners.TabIndex = 3
        '
        'ColumnScannerName
        '
        Me.ColumnScannerName.DataPropertyName = "Name"
        Me.ColumnScannerName.HeaderText = "Nome"
        Me.ColumnScannerName.MaxInputLength = 20
        Me.ColumnScannerName.Name = "ColumnScannerName"
        Me.ColumnScannerName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnScannerName.Width = 140
        '
        'ColumnScannerCom
        '
        Me.ColumnScannerCom.DataPropertyName = "Serial"
        Me.ColumnScannerCom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnScannerCom.HeaderText = "Porta seriale"
        Me.ColumnScannerCom.MaxDropDownItems = 12
        Me.ColumnScannerCom.Name = "ColumnScannerCom"
        Me.ColumnScannerCom.Width = 90
        '
        'ColumnScannerNetwork
        '
        Me.ColumnScannerNetwork.DataPropertyName = "Network"
        Me.ColumnScannerNetwork.HeaderText = "Indirizzo IP"
        Me.ColumnScannerNetwork.MaxInputLength = 15
        Me.ColumnScannerNetwork.Name = "ColumnScannerNetwork"
        Me.ColumnScannerNetwork.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnScannerNetwork.Width = 120
        '
        'ColumnScannerMode
        '
        Me.ColumnScannerMode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnScannerMode.DataPropertyName = "Mode"
        Me.ColumnScannerMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnScannerMode.HeaderText = "Modalità"
        Me.ColumnScannerMode.Name = "ColumnScannerMode"
        '
        'ColumnScannerStatus
        '
        Me.ColumnScannerStatus.DataPropertyName = "Status"
        Me.ColumnScannerStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnScannerStatus.HeaderText = "Stato"
        Me.ColumnScannerStatus.Items.AddRange(New Object() {"ON", "OFF"})
        Me.ColumnScannerStatus.Name = "ColumnScannerStatus"
        Me.ColumnScannerStatus.Width = 70
        '
        'ScannersBindingSource
        '
        Me.ScannersBindingSource.DataMember = "Devices"
        Me.ScannersBindingSource.DataSource = Me.DataSetMain
        '
        'TabPageConnection
        '
        Me.TabPageConnection.Controls.Add(Me.GrbConnection)
        Me.TabPageConnection.Controls.Add(Me.GrbMemory)
        Me.TabPageConnection.Controls.Add(Me.GrbRange)
        Me.TabPageConnection.Location = New System.Drawing.Point(4, 24)
        Me.TabPageConnection.Name = "TabPageConnection"
        Me.TabPageConnection.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConnection.Size = New System.Drawing.Size(580, 397)
        Me.TabPageConnection.TabIndex = 1
        Me.TabPageConnection.Text = "Connessione"
        Me.TabPageConnection.UseVisualStyleBackColor = True
        '
        'GrbConnection
        '
        Me.GrbConnection.Controls.Add(Me.RdbSerial)
        Me.GrbConnection.Controls.Add(Me.RdbNetwork)
        Me.GrbConnection.Controls.Add(Me.LblDescrPort)
        Me.GrbConnection.Controls.Add(Me.NumPort)
        Me.GrbConnection.Location = New System.Drawing.Point(8, 8)
        Me.GrbConnection.Name = "GrbConnection"
        Me.GrbConnection.Size = New System.Drawing.Size(564, 88)
        Me.GrbConnection.TabIndex = 0
        Me.GrbConnection.TabStop = False
        Me.GrbConnection.Text = "Collegamento dei dispositivi"
        '
        'RdbSerial
        '
        Me.RdbSerial.AutoSize = True
        Me.RdbSerial.Checked = True
        Me.RdbSerial.Location = New System.Drawing.Point(16, 24)
        Me.RdbSerial.Name = "RdbSerial"
        Me.RdbSerial.Size = New System.Drawing.Size(126, 19)
        Me.RdbSerial.TabIndex = 0
        Me.RdbSerial.TabStop = True
        Me.RdbSerial.Text = "Seriale (porte COM)"
        Me.RdbSerial.UseVisualStyleBackColor = True
        '
        'RdbNetwork
        '
        Me.RdbNetwork.AutoSize = True
        Me.RdbNetwork.Location = New System.Drawing.Point(16, 54)
        Me.RdbNetwork.Name = "RdbNetwork"
        Me.RdbNetwork.Size = New System.Drawing.Size(92, 19)
        Me.RdbNetwork.TabIndex = 1
        Me.RdbNetwork.Text = "Rete TCP/IP"
        Me.RdbNetwork.UseVisualStyleBackColor = True
        '
        'LblDescrPort
        '
        Me.LblDescrPort.Location = New System.Drawing.Point(180, 54)
        Me.LblDescrPort.Name = "LblDescrPort"
        Me.LblDescrPort.Size = New System.Drawing.Size(110, 19)
        Me.LblDescrPort.TabIndex = 2
        Me.LblDescrPort.Text = "Porta TCP :"
        Me.LblDescrPort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumPort
        '
        Me.NumPort.Location = New System.Drawing.Point(296, 53)
        Me.NumPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumPort.Name = "NumPort"
        Me.NumPort.Size = New System.Drawing.Size(80, 21)
        Me.NumPort.TabIndex = 3
        Me.NumPort.Value = New Decimal(New Integer() {2101, 0, 0, 0})
        '
        'GrbMemory
        '
        Me.GrbMemory.Controls.Add(Me.RdbMemoryAbsent)
        Me.GrbMemory.Controls.Add(Me.RdbMemoryPresent)
        Me.GrbMemory.Location = New System.Drawing.Point(8, 104)
        Me.GrbMemory.Name = "GrbMemory"
        Me.GrbMemory.Size = New System.Drawing.Size(564, 88)
        Me.GrbMemory.TabIndex = 1
        Me.GrbMemory.TabStop = False
        Me.GrbMemory.Text = "Espansione di memoria delle bilance"
        '
        'RdbMemoryAbsent
        '
        Me.RdbMemoryAbsent.AutoSize = True
        Me.RdbMemoryAbsent.Checked = True
        Me.RdbMemoryAbsent.Location = New System.Drawing.Point(16, 24)
        Me.RdbMemoryAbsent.Name = "RdbMemoryAbsent"
        Me.RdbMemoryAbsent.Size = New System.Drawing.Size(240, 19)
        Me.RdbMemoryAbsent.TabIndex = 0
        Me.RdbMemoryAbsent.TabStop = True
        Me.RdbMemoryAbsent.Text = "Non presente (12 righe di descrizione)"
        Me.RdbMemoryAbsent.UseVisualStyleBackColor = True
        '
        'RdbMemoryPresent
        '
        Me.RdbMemoryPresent.AutoSize = True
        Me.RdbMemoryPresent.Location = New System.Drawing.Point(16, 54)
        Me.RdbMemoryPresent.Name = "RdbMemoryPresent"
        Me.RdbMemoryPresent.Size = New System.Drawing.Size(330, 19)
        Me.RdbMemoryPresent.TabIndex = 1
        Me.RdbMemoryPresent.Text = "Presente (10 pagine prodotti, 28 righe di descrizione)"
        Me.RdbMemoryPresent.UseVisualStyleBackColor = True
        '
        'TabPageScanners
        '
        Me.TabPageScanners.Controls.Add(Me.GrbRemoteValidation)
        Me.TabPageScanners.Location = New System.Drawing.Point(4, 24)
        Me.TabPageScanners.Name = "TabPageScanners"
        Me.TabPageScanners.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageScanners.Size = New System.Drawing.Size(580, 397)
        Me.TabPageScanners.TabIndex = 2
        Me.TabPageScanners.Text = "Lettori"
        Me.TabPageScanners.UseVisualStyleBackColor = True
        '
        'GrbRemoteValidation
        '
        Me.GrbRemoteValidation.Controls.Add(Me.LblDescrRemoteValidation)
        Me.GrbRemoteValidation.Controls.Add(Me.CmbRemoteValidation)
        Me.GrbRemoteValidation.Controls.Add(Me.LblDescrRemoteValidationPort)
        Me.GrbRemoteValidation.Controls.Add(Me.CmbRemoteValidationPort)
        Me.GrbRemoteValidation.Controls.Add(Me.LblDescrRemoteValidationTimeout)
        Me.GrbRemoteValidation.Controls.Add(Me.NumRemoteValidationTimeout)
        Me.GrbRemoteValidation.Location = New System.Drawing.Point(8, 8)
        Me.GrbRemoteValidation.Name = "GrbRemoteValidation"
        Me.GrbRemoteValidation.Size = New System.Drawing.Size(564, 120)
        Me.GrbRemoteValidation.TabIndex = 0
        Me.GrbRemoteValidation.TabStop = False
        Me.GrbRemoteValidation.Text = "Conferma di lettura"
        '
        'LblDescrRemoteValidation
        '
        Me.LblDescrRemoteValidation.Location = New System.Drawing.Point(16, 26)
        Me.LblDescrRemoteValidation.Name = "LblDescrRemoteValidation"
        Me.LblDescrRemoteValidation.Size = New System.Drawing.Size(180, 21)
        Me.LblDescrRemoteValidation.TabIndex = 0
        Me.LblDescrRemoteValidation.Text = "Modalità :"
        Me.LblDescrRemoteValidation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbRemoteValidation
        '
        Me.CmbRemoteValidation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRemoteValidation.FormattingEnabled = True
        Me.CmbRemoteValidation.Location = New System.Drawing.Point(200, 26)
        Me.CmbRemoteValidation.Name = "CmbRemoteValidation"
        Me.CmbRemoteValidation.Size = New System.Drawing.Size(340, 23)
        Me.CmbRemoteValidation.TabIndex = 1
        '
        'LblDescrRemoteValidationPort
        '
        Me.LblDescrRemoteValidationPort.Location = New System.Drawing.Point(16, 56)
        Me.LblDescrRemoteValidationPort.Name = "LblDescrRemoteValidationPort"
        Me.LblDescrRemoteValidationPort.Size = New System.Drawing.Size(180, 21)
        Me.LblDescrRemoteValidationPort.TabIndex = 2
        Me.LblDescrRemoteValidationPort.Text = "Porta seriale :"
        Me.LblDescrRemoteValidationPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbRemoteValidationPort
        '
        Me.CmbRemoteValidationPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRemoteValidationPort.FormattingEnabled = True
        Me.CmbRemoteValidationPort.Location = New System.Drawing.Point(200, 56)
        Me.CmbRemoteValidationPort.MaxDropDownItems = 12
        Me.CmbRemoteValidationPort.Name = "CmbRemoteValidationPort"
        Me.CmbRemoteValidationPort.Size = New System.Drawing.Size(100, 23)
        Me.CmbRemoteValidationPort.TabIndex = 3
        '
        'LblDescrRemoteValidationTimeout
        '
        Me.LblDescrRemoteValidationTimeout.Location = New System.Drawing.Point(16, 86)
        Me.LblDescrRemoteValidationTimeout.Name = "LblDescrRemoteValidationTimeout"
        Me.LblDescrRemoteValidationTimeout.Size = New System.Drawing.Size(180, 21)
        Me.LblDescrRemoteValidationTimeout.TabIndex = 4
        Me.LblDescrRemoteValidationTimeout.Text = "Tempo di attesa (secondi) :"
        Me.LblDescrRemoteValidationTimeout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumRemoteValidationTimeout
        '
        Me.NumRemoteValidationTimeout.Location = New System.Drawing.Point(200, 86)
        Me.NumRemoteValidationTimeout.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumRemoteValidationTimeout.Name = "NumRemoteValidationTimeout"
        Me.NumRemoteValidationTimeout.Size = New System.Drawing.Size(60, 21)
        Me.NumRemoteValidationTimeout.TabIndex = 5
        Me.NumRemoteValidationTimeout.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'GrbRange
        '
        Me.GrbRange.Controls.Add(Me.RdbRangeMonth)
        Me.GrbRange.Controls.Add(Me.RdbRangeYear)
        Me.GrbRange.Location = New System.Drawing.Point(8, 200)
        Me.GrbRange.Name = "GrbRange"
        Me.GrbRange.Size = New System.Drawing.Size(564, 88)
        Me.GrbRange.TabIndex = 2
        Me.GrbRange.TabStop = False
        Me.GrbRange.Text = "Numerazione progressiva delle pesate"
        '
        'RdbRangeMonth
        '
        Me.RdbRangeMonth.AutoSize = True
        Me.RdbRangeMonth.Location = New System.Drawing.Point(16, 24)
        Me.RdbRangeMonth.Name = "RdbRangeMonth"
        Me.RdbRangeMonth.Size = New System.Drawing.Size(160, 19)
        Me.RdbRangeMonth.TabIndex = 0
        Me.RdbRangeMonth.Text = "Mensile"
        Me.RdbRangeMonth.UseVisualStyleBackColor = True
        '
        'RdbRangeYear
        '
        Me.RdbRangeYear.AutoSize = True
        Me.RdbRangeYear.Checked = True
        Me.RdbRangeYear.Location = New System.Drawing.Point(16, 54)
        Me.RdbRangeYear.Name = "RdbRangeYear"
        Me.RdbRangeYear.Size = New System.Drawing.Size(160, 19)
        Me.RdbRangeYear.TabIndex = 1
        Me.RdbRangeYear.TabStop = True
        Me.RdbRangeYear.Text = "Annuale"
        Me.RdbRangeYear.UseVisualStyleBackColor = True
        '
        'TabPageDatabase
        '
        Me.TabPageDatabase.Controls.Add(Me.ChbRemoteDatabase)
        Me.TabPageDatabase.Controls.Add(Me.GrbRemoteDatabase)
        Me.TabPageDatabase.Location = New System.Drawing.Point(4, 24)
        Me.TabPageDatabase.Name = "TabPageDatabase"
        Me.TabPageDatabase.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDatabase.Size = New System.Drawing.Size(580, 397)
        Me.TabPageDatabase.TabIndex = 3
        Me.TabPageDatabase.Text = "Database"
        Me.TabPageDatabase.UseVisualStyleBackColor = True
        '
        'ChbRemoteDatabase
        '
        Me.ChbRemoteDatabase.AutoSize = True
        Me.ChbRemoteDatabase.Location = New System.Drawing.Point(16, 12)
        Me.ChbRemoteDatabase.Name = "ChbRemoteDatabase"
        Me.ChbRemoteDatabase.Size = New System.Drawing.Size(260, 19)
        Me.ChbRemoteDatabase.TabIndex = 0
        Me.ChbRemoteDatabase.Text = "Utilizza un database remoto (SQL Server)"
        Me.ChbRemoteDatabase.UseVisualStyleBackColor = True
        '
        'GrbRemoteDatabase
        '
        Me.GrbRemoteDatabase.Controls.Add(Me.LblDescrServer)
        Me.GrbRemoteDatabase.Controls.Add(Me.CmbServer)
        Me.GrbRemoteDatabase.Controls.Add(Me.LblDescrDatabase)
        Me.GrbRemoteDatabase.Controls.Add(Me.TxbDatabase)
        Me.GrbRemoteDatabase.Controls.Add(Me.LblDescrDatabaseUser)
        Me.GrbRemoteDatabase.Controls.Add(Me.TxbDatabaseUser)
        Me.GrbRemoteDatabase.Controls.Add(Me.LblDatabaseUserNote)
        Me.GrbRemoteDatabase.Controls.Add(Me.LblDescrDatabasePassword)
        Me.GrbRemoteDatabase.Controls.Add(Me.TxbDatabasePassword)
        Me.GrbRemoteDatabase.Controls.Add(Me.ChbUseSqlExpressInstance)
        Me.GrbRemoteDatabase.Enabled = False
        Me.GrbRemoteDatabase.Location = New System.Drawing.Point(8, 40)
        Me.GrbRemoteDatabase.Name = "GrbRemoteDatabase"
        Me.GrbRemoteDatabase.Size = New System.Drawing.Size(564, 184)
        Me.GrbRemoteDatabase.TabIndex = 1
        Me.GrbRemoteDatabase.TabStop = False
        Me.GrbRemoteDatabase.Text = "Database remoto"
        '
        'LblDescrServer
        '
        Me.LblDescrServer.Location = New System.Drawing.Point(16, 26)
        Me.LblDescrServer.Name = "LblDescrServer"
        Me.LblDescrServer.Size = New System.Drawing.Size(130, 21)
        Me.LblDescrServer.TabIndex = 0
        Me.LblDescrServer.Text = "Server :"
        Me.LblDescrServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbServer
        '
        Me.CmbServer.FormattingEnabled = True
        Me.CmbServer.Location = New System.Drawing.Point(150, 26)
        Me.CmbServer.Name = "CmbServer"
        Me.CmbServer.Size = New System.Drawing.Size(390, 23)
        Me.CmbServer.TabIndex = 1
        '
        'LblDescrDatabase
        '
        Me.LblDescrDatabase.Location = New System.Drawing.Point(16, 56)
        Me.LblDescrDatabase.Name = "LblDescrDatabase"
        Me.LblDescrDatabase.Size = New System.Drawing.Size(130, 21)
        Me.LblDescrDatabase.TabIndex = 2
        Me.LblDescrDatabase.Text = "Database :"
        Me.LblDescrDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxbDatabase
        '
        Me.TxbDatabase.Location = New System.Drawing.Point(150, 56)
        Me.TxbDatabase.Name = "TxbDatabase"
        Me.TxbDatabase.Size = New System.Drawing.Size(390, 21)
        Me.TxbDatabase.TabIndex = 3
        '
        'LblDescrDatabaseUser
        '
        Me.LblDescrDatabaseUser.Location = New System.Drawing.Point(16, 86)
        Me.LblDescrDatabaseUser.Name = "LblDescrDatabaseUser"
        Me.LblDescrDatabaseUser.Size = New System.Drawing.Size(130, 21)
        Me.LblDescrDatabaseUser.TabIndex = 4
        Me.LblDescrDatabaseUser.Text = "Utente :"
        Me.LblDescrDatabaseUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxbDatabaseUser
        '
        Me.TxbDatabaseUser.Location = New System.Drawing.Point(150, 86)
        Me.TxbDatabaseUser.Name = "TxbDatabaseUser"
        Me.TxbDatabaseUser.Size = New System.Drawing.Size(180, 21)
        Me.TxbDatabaseUser.TabIndex = 5
        '
        'LblDatabaseUserNote
        '
        Me.LblDatabaseUserNote.ForeColor = System.Drawing.Color.SlateGray
        Me.LblDatabaseUserNote.Location = New System.Drawing.Point(336, 86)
        Me.LblDatabaseUserNote.Name = "LblDatabaseUserNote"
        Me.LblDatabaseUserNote.Size = New System.Drawing.Size(220, 21)
        Me.LblDatabaseUserNote.TabIndex = 6
        Me.LblDatabaseUserNote.Text = "(vuoto: autenticazione di Windows)"
        Me.LblDatabaseUserNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescrDatabasePassword
        '
        Me.LblDescrDatabasePassword.Location = New System.Drawing.Point(16, 116)
        Me.LblDescrDatabasePassword.Name = "LblDescrDatabasePassword"
        Me.LblDescrDatabasePassword.Size = New System.Drawing.Size(130, 21)
        Me.LblDescrDatabasePassword.TabIndex = 7
        Me.LblDescrDatabasePassword.Text = "Password :"
        Me.LblDescrDatabasePassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxbDatabasePassword
        '
        Me.TxbDatabasePassword.Location = New System.Drawing.Point(150, 116)
        Me.TxbDatabasePassword.Name = "TxbDatabasePassword"
        Me.TxbDatabasePassword.Size = New System.Drawing.Size(180, 21)
        Me.TxbDatabasePassword.TabIndex = 8
        Me.TxbDatabasePassword.UseSystemPasswordChar = True
        '
        'ChbUseSqlExpressInstance
        '
        Me.ChbUseSqlExpressInstance.AutoSize = True
        Me.ChbUseSqlExpressInstance.Location = New System.Drawing.Point(16, 150)
        Me.ChbUseSqlExpressInstance.Name = "ChbUseSqlExpressInstance"
        Me.ChbUseSqlExpressInstance.Size = New System.Drawing.Size(330, 19)
        Me.ChbUseSqlExpressInstance.TabIndex = 9
        Me.ChbUseSqlExpressInstance.Text = "Utilizza l'istanza locale di SQL Server Express"
        Me.ChbUseSqlExpressInstance.UseVisualStyleBackColor = True
        '
        'TabPagePrinter
        '
        Me.TabPagePrinter.Controls.Add(Me.LblDescrPrinterReport)
        Me.TabPagePrinter.Controls.Add(Me.CmbPrinterReport)
        Me.TabPagePrinter.Location = New System.Drawing.Point(4, 24)
        Me.TabPagePrinter.Name = "TabPagePrinter"
        Me.TabPagePrinter.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePrinter.Size = New System.Drawing.Size(580, 397)
        Me.TabPagePrinter.TabIndex = 4
        Me.TabPagePrinter.Text = "Stampa"
        Me.TabPagePrinter.UseVisualStyleBackColor = True
        '
        'LblDescrPrinterReport
        '
        Me.LblDescrPrinterReport.AutoSize = True
        Me.LblDescrPrinterReport.Location = New System.Drawing.Point(16, 16)
        Me.LblDescrPrinterReport.Name = "LblDescrPrinterReport"
        Me.LblDescrPrinterReport.Size = New System.Drawing.Size(150, 15)
        Me.LblDescrPrinterReport.TabIndex = 0
        Me.LblDescrPrinterReport.Text = "Stampante per i report :"
        '
        'CmbPrinterReport
        '
        Me.CmbPrinterReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrinterReport.FormattingEnabled = True
        Me.CmbPrinterReport.Location = New System.Drawing.Point(16, 36)
        Me.CmbPrinterReport.Name = "CmbPrinterReport"
        Me.CmbPrinterReport.Size = New System.Drawing.Size(420, 23)
        Me.CmbPrinterReport.TabIndex = 1
        '
        'DevicesTableAdapter
        '
        Me.DevicesTableAdapter.ClearBeforeFill = True
        '
        'FormImpostazioni
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(600, 470)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImpostazioni"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impostazioni"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageDevices.ResumeLayout(False)
        Me.TabPageDevices.PerformLayout()
        CType(Me.DgvScales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScalesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvScanners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScannersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageConnection.ResumeLayout(False)
        Me.GrbConnection.ResumeLayout(False)
        Me.GrbConnection.PerformLayout()
        CType(Me.NumPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbMemory.ResumeLayout(False)
        Me.GrbMemory.PerformLayout()
        Me.TabPageScanners.ResumeLayout(False)
        Me.GrbRemoteValidation.ResumeLayout(False)
        CType(Me.NumRemoteValidationTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbRange.ResumeLayout(False)
        Me.GrbRange.PerformLayout()
        Me.TabPageDatabase.ResumeLayout(False)
        Me.TabPageDatabase.PerformLayout()
        Me.GrbRemoteDatabase.ResumeLayout(False)
        Me.GrbRemoteDatabase.PerformLayout()
        Me.TabPagePrinter.ResumeLayout(False)
        Me.TabPagePrinter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageDevices As System.Windows.Forms.TabPage
    Friend WithEvents LblDescrScales As System.Windows.Forms.Label
    Friend WithEvents DgvScales As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnScaleName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnScaleCom As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnScaleNetwork As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnScaleMaster As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnScaleUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScalesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetMain As PC_Trace.DataSetMain
    Friend WithEvents LblDescrScanners As System.Windows.Forms.Label
    Friend WithEvents DgvScanners As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnScannerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnScannerCom As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnScannerNetwork As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnScannerMode As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnScannerStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ScannersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TabPageConnection As System.Windows.Forms.TabPage
    Friend WithEvents GrbConnection As System.Windows.Forms.GroupBox
    Friend WithEvents RdbSerial As System.Windows.Forms.RadioButton
    Friend WithEvents RdbNetwork As System.Windows.Forms.RadioButton
    Friend WithEvents LblDescrPort As System.Windows.Forms.Label
    Friend WithEvents NumPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrbMemory As System.Windows.Forms.GroupBox
    Friend WithEvents RdbMemoryAbsent As System.Windows.Forms.RadioButton
    Friend WithEvents RdbMemoryPresent As System.Windows.Forms.RadioButton
    Friend WithEvents TabPageScanners As System.Windows.Forms.TabPage
    Friend WithEvents GrbRemoteValidation As System.Windows.Forms.GroupBox
    Friend WithEvents LblDescrRemoteValidation As System.Windows.Forms.Label
    Friend WithEvents CmbRemoteValidation As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescrRemoteValidationPort As System.Windows.Forms.Label
    Friend WithEvents CmbRemoteValidationPort As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescrRemoteValidationTimeout As System.Windows.Forms.Label
    Friend WithEvents NumRemoteValidationTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrbRange As System.Windows.Forms.GroupBox
    Friend WithEvents RdbRangeMonth As System.Windows.Forms.RadioButton
    Friend WithEvents RdbRangeYear As System.Windows.Forms.RadioButton
    Friend WithEvents TabPageDatabase As System.Windows.Forms.TabPage
    Friend WithEvents ChbRemoteDatabase As System.Windows.Forms.CheckBox
    Friend WithEvents GrbRemoteDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents LblDescrServer As System.Windows.Forms.Label
    Friend WithEvents CmbServer As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescrDatabase As System.Windows.Forms.Label
    Friend WithEvents TxbDatabase As System.Windows.Forms.TextBox
    Friend WithEvents LblDescrDatabaseUser As System.Windows.Forms.Label
    Friend WithEvents TxbDatabaseUser As System.Windows.Forms.TextBox
    Friend WithEvents LblDatabaseUserNote As System.Windows.Forms.Label
    Friend WithEvents LblDescrDatabasePassword As System.Windows.Forms.Label
    Friend WithEvents TxbDatabasePassword As System.Windows.Forms.TextBox
    Friend WithEvents ChbUseSqlExpressInstance As System.Windows.Forms.CheckBox
    Friend WithEvents TabPagePrinter As System.Windows.Forms.TabPage
    Friend WithEvents LblDescrPrinterReport As System.Windows.Forms.Label
    Friend WithEvents CmbPrinterReport As System.Windows.Forms.ComboBox
    Friend WithEvents DevicesTableAdapter As PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
End Class
