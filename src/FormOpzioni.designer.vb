<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOpzioni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOpzioni))
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.ChbInOutFromFreetext = New System.Windows.Forms.CheckBox
        Me.GrbInOutFromFreetext = New System.Windows.Forms.GroupBox
        Me.TxbFreetextOutput = New System.Windows.Forms.TextBox
        Me.LblDescrFreetextOutput = New System.Windows.Forms.Label
        Me.TxbFreetextInput = New System.Windows.Forms.TextBox
        Me.LblDescrFreetextInput = New System.Windows.Forms.Label
        Me.LblFreetextInOutHead = New System.Windows.Forms.Label
        Me.FreetextInOutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain
        Me.LblDescrFreetextInOutHead = New System.Windows.Forms.Label
        Me.LblDescrNumFreetextInOut = New System.Windows.Forms.Label
        Me.NumFreetextInOut = New System.Windows.Forms.NumericUpDown
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ChbFreetextFromBarcode = New System.Windows.Forms.CheckBox
        Me.GrbFreetextFromBarcode = New System.Windows.Forms.GroupBox
        Me.TxbBarcodePrefix = New System.Windows.Forms.TextBox
        Me.LblDescrBarcodePrefix = New System.Windows.Forms.Label
        Me.NumLenBarcode = New System.Windows.Forms.NumericUpDown
        Me.NumStartBarcode = New System.Windows.Forms.NumericUpDown
        Me.LblDescrLenBarcode = New System.Windows.Forms.Label
        Me.LblDescrStartBarcode = New System.Windows.Forms.Label
        Me.LblDescrFreetextBarcodeHead = New System.Windows.Forms.Label
        Me.LblDescrNumFreetextBarcode = New System.Windows.Forms.Label
        Me.NumFreetextBarcode = New System.Windows.Forms.NumericUpDown
        Me.LblFreetextBarcodeHead = New System.Windows.Forms.Label
        Me.FreetextBarcodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ChbAutoSync = New System.Windows.Forms.CheckBox
        Me.GrbAutoSync = New System.Windows.Forms.GroupBox
        Me.GrbArchiveSelection = New System.Windows.Forms.GroupBox
        Me.ChbFreetext = New System.Windows.Forms.CheckBox
        Me.ChbCategories = New System.Windows.Forms.CheckBox
        Me.ChbCustomers = New System.Windows.Forms.CheckBox
        Me.ChbProducts = New System.Windows.Forms.CheckBox
        Me.ChbReadFromMaster = New System.Windows.Forms.CheckBox
        Me.TlpAutoSync = New System.Windows.Forms.TableLayoutPanel
        Me.TlpDateTime = New System.Windows.Forms.TableLayoutPanel
        Me.TlpTime = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrTime = New System.Windows.Forms.Label
        Me.DateTimeAutoSync = New System.Windows.Forms.DateTimePicker
        Me.TlpDayOfWeek = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbStrDayOfWeek = New System.Windows.Forms.ComboBox
        Me.TlpDayOfMonth = New System.Windows.Forms.TableLayoutPanel
        Me.NumDayOfMonth = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.PnlAutoSync = New System.Windows.Forms.Panel
        Me.RdbEveryDay = New System.Windows.Forms.RadioButton
        Me.RdbEveryMonth = New System.Windows.Forms.RadioButton
        Me.RdbEveryWeek = New System.Windows.Forms.RadioButton
        Me.FreetextTableAdapter = New PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
        Me.GrbInOutFromFreetext.SuspendLayout()
        CType(Me.FreetextInOutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFreetextInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GrbFreetextFromBarcode.SuspendLayout()
        CType(Me.NumLenBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumStartBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFreetextBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreetextBarcodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GrbAutoSync.SuspendLayout()
        Me.GrbArchiveSelection.SuspendLayout()
        Me.TlpAutoSync.SuspendLayout()
        Me.TlpDateTime.SuspendLayout()
        Me.TlpTime.SuspendLayout()
        Me.TlpDayOfWeek.SuspendLayout()
        Me.TlpDayOfMonth.SuspendLayout()
        CType(Me.NumDayOfMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlAutoSync.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.BackColor = System.Drawing.Color.White
        Me.BtnOk.Location = New System.Drawing.Point(229, 280)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 26)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.BackColor = System.Drawing.Color.White
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(108, 280)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 26)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'ChbInOutFromFreetext
        '
        Me.ChbInOutFromFreetext.AutoSize = True
        Me.ChbInOutFromFreetext.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ChbInOutFromFreetext.Location = New System.Drawing.Point(22, 9)
        Me.ChbInOutFromFreetext.Name = "ChbInOutFromFreetext"
        Me.ChbInOutFromFreetext.Size = New System.Drawing.Size(196, 17)
        Me.ChbInOutFromFreetext.TabIndex = 2
        Me.ChbInOutFromFreetext.Text = "Abilita Ingresso/Uscita da strumento"
        Me.ChbInOutFromFreetext.UseVisualStyleBackColor = True
        '
        'GrbInOutFromFreetext
        '
        Me.GrbInOutFromFreetext.Controls.Add(Me.TxbFreetextOutput)
        Me.GrbInOutFromFreetext.Controls.Add(Me.LblDescrFreetextOutput)
        Me.GrbInOutFromFreetext.Controls.Add(Me.TxbFreetextInput)
        Me.GrbInOutFromFreetext.Controls.Add(Me.LblDescrFreetextInput)
        Me.GrbInOutFromFreetext.Controls.Add(Me.LblFreetextInOutHead)
        Me.GrbInOutFromFreetext.Controls.Add(Me.LblDescrFreetextInOutHead)
        Me.GrbInOutFromFreetext.Controls.Add(Me.LblDescrNumFreetextInOut)
        Me.GrbInOutFromFreetext.Controls.Add(Me.NumFreetextInOut)
        Me.GrbInOutFromFreetext.Location = New System.Drawing.Point(14, 10)
        Me.GrbInOutFromFreetext.Name = "GrbInOutFromFreetext"
        Me.GrbInOutFromFreetext.Size = New System.Drawing.Size(283, 205)
        Me.GrbInOutFromFreetext.TabIndex = 3
        Me.GrbInOutFromFreetext.TabStop = False
        '
        'TxbFreetextOutput
        '
        Me.TxbFreetextOutput.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbFreetextOutput.Location = New System.Drawing.Point(17, 169)
        Me.TxbFreetextOutput.MaxLength = 24
        Me.TxbFreetextOutput.Name = "TxbFreetextOutput"
        Me.TxbFreetextOutput.Size = New System.Drawing.Size(247, 20)
        Me.TxbFreetextOutput.TabIndex = 10
        '
        'LblDescrFreetextOutput
        '
        Me.LblDescrFreetextOutput.AutoSize = True
        Me.LblDescrFreetextOutput.Location = New System.Drawing.Point(14, 153)
        Me.LblDescrFreetextOutput.Name = "LblDescrFreetextOutput"
        Me.LblDescrFreetextOutput.Size = New System.Drawing.Size(152, 13)
        Me.LblDescrFreetextOutput.TabIndex = 9
        Me.LblDescrFreetextOutput.Text = "Valore per pesate in  USCITA :"
        '
        'TxbFreetextInput
        '
        Me.TxbFreetextInput.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbFreetextInput.Location = New System.Drawing.Point(17, 121)
        Me.TxbFreetextInput.MaxLength = 24
        Me.TxbFreetextInput.Name = "TxbFreetextInput"
        Me.TxbFreetextInput.Size = New System.Drawing.Size(247, 20)
        Me.TxbFreetextInput.TabIndex = 8
        '
        'LblDescrFreetextInput
        '
        Me.LblDescrFreetextInput.AutoSize = True
        Me.LblDescrFreetextInput.Location = New System.Drawing.Point(14, 105)
        Me.LblDescrFreetextInput.Name = "LblDescrFreetextInput"
        Me.LblDescrFreetextInput.Size = New System.Drawing.Size(169, 13)
        Me.LblDescrFreetextInput.TabIndex = 7
        Me.LblDescrFreetextInput.Text = "Valore per pesate in  INGRESSO :"
        '
        'LblFreetextInOutHead
        '
        Me.LblFreetextInOutHead.AutoSize = True
        Me.LblFreetextInOutHead.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FreetextInOutBindingSource, "Head", True))
        Me.LblFreetextInOutHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextInOutHead.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblFreetextInOutHead.Location = New System.Drawing.Point(13, 76)
        Me.LblFreetextInOutHead.Name = "LblFreetextInOutHead"
        Me.LblFreetextInOutHead.Size = New System.Drawing.Size(57, 20)
        Me.LblFreetextInOutHead.TabIndex = 6
        Me.LblFreetextInOutHead.Text = "Label3"
        '
        'FreetextInOutBindingSource
        '
        Me.FreetextInOutBindingSource.DataMember = "Freetext"
        Me.FreetextInOutBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LblDescrFreetextInOutHead
        '
        Me.LblDescrFreetextInOutHead.AutoSize = True
        Me.LblDescrFreetextInOutHead.Location = New System.Drawing.Point(14, 57)
        Me.LblDescrFreetextInOutHead.Name = "LblDescrFreetextInOutHead"
        Me.LblDescrFreetextInOutHead.Size = New System.Drawing.Size(110, 13)
        Me.LblDescrFreetextInOutHead.TabIndex = 5
        Me.LblDescrFreetextInOutHead.Text = "Descrizione corrente :"
        '
        'LblDescrNumFreetextInOut
        '
        Me.LblDescrNumFreetextInOut.AutoSize = True
        Me.LblDescrNumFreetextInOut.Location = New System.Drawing.Point(14, 31)
        Me.LblDescrNumFreetextInOut.Name = "LblDescrNumFreetextInOut"
        Me.LblDescrNumFreetextInOut.Size = New System.Drawing.Size(152, 13)
        Me.LblDescrNumFreetextInOut.TabIndex = 4
        Me.LblDescrNumFreetextInOut.Text = "Numero testo libero associato :"
        '
        'NumFreetextInOut
        '
        Me.NumFreetextInOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFreetextInOut.Location = New System.Drawing.Point(176, 29)
        Me.NumFreetextInOut.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumFreetextInOut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumFreetextInOut.Name = "NumFreetextInOut"
        Me.NumFreetextInOut.Size = New System.Drawing.Size(88, 20)
        Me.NumFreetextInOut.TabIndex = 3
        Me.NumFreetextInOut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ItemSize = New System.Drawing.Size(105, 21)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(321, 258)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ChbInOutFromFreetext)
        Me.TabPage1.Controls.Add(Me.GrbInOutFromFreetext)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(313, 229)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Ingresso/Uscita"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ChbFreetextFromBarcode)
        Me.TabPage2.Controls.Add(Me.GrbFreetextFromBarcode)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(313, 229)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Barcode Selector"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ChbFreetextFromBarcode
        '
        Me.ChbFreetextFromBarcode.AutoSize = True
        Me.ChbFreetextFromBarcode.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ChbFreetextFromBarcode.Location = New System.Drawing.Point(22, 9)
        Me.ChbFreetextFromBarcode.Name = "ChbFreetextFromBarcode"
        Me.ChbFreetextFromBarcode.Size = New System.Drawing.Size(220, 17)
        Me.ChbFreetextFromBarcode.TabIndex = 4
        Me.ChbFreetextFromBarcode.Text = "Abilita Selezioni Bilancia Tramite Barcode"
        Me.ChbFreetextFromBarcode.UseVisualStyleBackColor = True
        '
        'GrbFreetextFromBarcode
        '
        Me.GrbFreetextFromBarcode.Controls.Add(Me.TxbBarcodePrefix)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.LblDescrBarcodePrefix)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.NumLenBarcode)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.NumStartBarcode)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.LblDescrLenBarcode)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.LblDescrStartBarcode)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.LblDescrFreetextBarcodeHead)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.LblDescrNumFreetextBarcode)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.NumFreetextBarcode)
        Me.GrbFreetextFromBarcode.Controls.Add(Me.LblFreetextBarcodeHead)
        Me.GrbFreetextFromBarcode.Location = New System.Drawing.Point(14, 10)
        Me.GrbFreetextFromBarcode.Name = "GrbFreetextFromBarcode"
        Me.GrbFreetextFromBarcode.Size = New System.Drawing.Size(283, 205)
        Me.GrbFreetextFromBarcode.TabIndex = 5
        Me.GrbFreetextFromBarcode.TabStop = False
        '
        'TxbBarcodePrefix
        '
        Me.TxbBarcodePrefix.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbBarcodePrefix.Location = New System.Drawing.Point(169, 22)
        Me.TxbBarcodePrefix.Name = "TxbBarcodePrefix"
        Me.TxbBarcodePrefix.Size = New System.Drawing.Size(100, 20)
        Me.TxbBarcodePrefix.TabIndex = 16
        '
        'LblDescrBarcodePrefix
        '
        Me.LblDescrBarcodePrefix.AutoSize = True
        Me.LblDescrBarcodePrefix.Location = New System.Drawing.Point(11, 25)
        Me.LblDescrBarcodePrefix.Name = "LblDescrBarcodePrefix"
        Me.LblDescrBarcodePrefix.Size = New System.Drawing.Size(152, 13)
        Me.LblDescrBarcodePrefix.TabIndex = 15
        Me.LblDescrBarcodePrefix.Text = "Testo identificazione barcode :"
        '
        'NumLenBarcode
        '
        Me.NumLenBarcode.Location = New System.Drawing.Point(14, 171)
        Me.NumLenBarcode.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumLenBarcode.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumLenBarcode.Name = "NumLenBarcode"
        Me.NumLenBarcode.Size = New System.Drawing.Size(255, 20)
        Me.NumLenBarcode.TabIndex = 12
        Me.NumLenBarcode.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumStartBarcode
        '
        Me.NumStartBarcode.Location = New System.Drawing.Point(14, 126)
        Me.NumStartBarcode.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumStartBarcode.Name = "NumStartBarcode"
        Me.NumStartBarcode.Size = New System.Drawing.Size(255, 20)
        Me.NumStartBarcode.TabIndex = 11
        '
        'LblDescrLenBarcode
        '
        Me.LblDescrLenBarcode.AutoSize = True
        Me.LblDescrLenBarcode.Location = New System.Drawing.Point(11, 155)
        Me.LblDescrLenBarcode.Name = "LblDescrLenBarcode"
        Me.LblDescrLenBarcode.Size = New System.Drawing.Size(186, 13)
        Me.LblDescrLenBarcode.TabIndex = 9
        Me.LblDescrLenBarcode.Text = "Numero massimo di caratteri del dato :"
        '
        'LblDescrStartBarcode
        '
        Me.LblDescrStartBarcode.AutoSize = True
        Me.LblDescrStartBarcode.Location = New System.Drawing.Point(11, 110)
        Me.LblDescrStartBarcode.Name = "LblDescrStartBarcode"
        Me.LblDescrStartBarcode.Size = New System.Drawing.Size(199, 13)
        Me.LblDescrStartBarcode.TabIndex = 7
        Me.LblDescrStartBarcode.Text = "Posizione carattere di partenza del dato :"
        '
        'LblDescrFreetextBarcodeHead
        '
        Me.LblDescrFreetextBarcodeHead.AutoSize = True
        Me.LblDescrFreetextBarcodeHead.Location = New System.Drawing.Point(11, 83)
        Me.LblDescrFreetextBarcodeHead.Name = "LblDescrFreetextBarcodeHead"
        Me.LblDescrFreetextBarcodeHead.Size = New System.Drawing.Size(110, 13)
        Me.LblDescrFreetextBarcodeHead.TabIndex = 5
        Me.LblDescrFreetextBarcodeHead.Text = "Descrizione corrente :"
        '
        'LblDescrNumFreetextBarcode
        '
        Me.LblDescrNumFreetextBarcode.AutoSize = True
        Me.LblDescrNumFreetextBarcode.Location = New System.Drawing.Point(11, 53)
        Me.LblDescrNumFreetextBarcode.Name = "LblDescrNumFreetextBarcode"
        Me.LblDescrNumFreetextBarcode.Size = New System.Drawing.Size(152, 13)
        Me.LblDescrNumFreetextBarcode.TabIndex = 4
        Me.LblDescrNumFreetextBarcode.Text = "Numero testo libero associato :"
        '
        'NumFreetextBarcode
        '
        Me.NumFreetextBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFreetextBarcode.Location = New System.Drawing.Point(169, 50)
        Me.NumFreetextBarcode.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumFreetextBarcode.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumFreetextBarcode.Name = "NumFreetextBarcode"
        Me.NumFreetextBarcode.Size = New System.Drawing.Size(100, 20)
        Me.NumFreetextBarcode.TabIndex = 3
        Me.NumFreetextBarcode.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblFreetextBarcodeHead
        '
        Me.LblFreetextBarcodeHead.AutoEllipsis = True
        Me.LblFreetextBarcodeHead.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FreetextBarcodeBindingSource, "Head", True))
        Me.LblFreetextBarcodeHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextBarcodeHead.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblFreetextBarcodeHead.Location = New System.Drawing.Point(119, 79)
        Me.LblFreetextBarcodeHead.Name = "LblFreetextBarcodeHead"
        Me.LblFreetextBarcodeHead.Size = New System.Drawing.Size(162, 20)
        Me.LblFreetextBarcodeHead.TabIndex = 6
        Me.LblFreetextBarcodeHead.Text = "Label3"
        '
        'FreetextBarcodeBindingSource
        '
        Me.FreetextBarcodeBindingSource.DataMember = "Freetext"
        Me.FreetextBarcodeBindingSource.DataSource = Me.DataSetMain
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ChbAutoSync)
        Me.TabPage3.Controls.Add(Me.GrbAutoSync)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(313, 229)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Sincronizzazione"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ChbAutoSync
        '
        Me.ChbAutoSync.AutoSize = True
        Me.ChbAutoSync.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ChbAutoSync.Location = New System.Drawing.Point(22, 9)
        Me.ChbAutoSync.Name = "ChbAutoSync"
        Me.ChbAutoSync.Size = New System.Drawing.Size(227, 17)
        Me.ChbAutoSync.TabIndex = 6
        Me.ChbAutoSync.Text = "Abilita Sincronizzazione Automatica Archivi"
        Me.ChbAutoSync.UseVisualStyleBackColor = True
        '
        'GrbAutoSync
        '
        Me.GrbAutoSync.Controls.Add(Me.GrbArchiveSelection)
        Me.GrbAutoSync.Controls.Add(Me.ChbReadFromMaster)
        Me.GrbAutoSync.Controls.Add(Me.TlpAutoSync)
        Me.GrbAutoSync.Location = New System.Drawing.Point(14, 10)
        Me.GrbAutoSync.Name = "GrbAutoSync"
        Me.GrbAutoSync.Size = New System.Drawing.Size(283, 205)
        Me.GrbAutoSync.TabIndex = 7
        Me.GrbAutoSync.TabStop = False
        '
        'GrbArchiveSelection
        '
        Me.GrbArchiveSelection.Controls.Add(Me.ChbFreetext)
        Me.GrbArchiveSelection.Controls.Add(Me.ChbCategories)
        Me.GrbArchiveSelection.Controls.Add(Me.ChbCustomers)
        Me.GrbArchiveSelection.Controls.Add(Me.ChbProducts)
        Me.GrbArchiveSelection.Location = New System.Drawing.Point(11, 120)
        Me.GrbArchiveSelection.Name = "GrbArchiveSelection"
        Me.GrbArchiveSelection.Size = New System.Drawing.Size(261, 75)
        Me.GrbArchiveSelection.TabIndex = 12
        Me.GrbArchiveSelection.TabStop = False
        Me.GrbArchiveSelection.Text = "Sincronizza i seguenti Archivi"
        '
        'ChbFreetext
        '
        Me.ChbFreetext.AutoSize = True
        Me.ChbFreetext.Location = New System.Drawing.Point(150, 46)
        Me.ChbFreetext.Name = "ChbFreetext"
        Me.ChbFreetext.Size = New System.Drawing.Size(77, 17)
        Me.ChbFreetext.TabIndex = 3
        Me.ChbFreetext.Text = "Testi Liberi"
        Me.ChbFreetext.UseVisualStyleBackColor = True
        '
        'ChbCategories
        '
        Me.ChbCategories.AutoSize = True
        Me.ChbCategories.Location = New System.Drawing.Point(15, 46)
        Me.ChbCategories.Name = "ChbCategories"
        Me.ChbCategories.Size = New System.Drawing.Size(112, 17)
        Me.ChbCategories.TabIndex = 2
        Me.ChbCategories.Text = "Archivio Categorie"
        Me.ChbCategories.UseVisualStyleBackColor = True
        '
        'ChbCustomers
        '
        Me.ChbCustomers.AutoSize = True
        Me.ChbCustomers.Location = New System.Drawing.Point(150, 22)
        Me.ChbCustomers.Name = "ChbCustomers"
        Me.ChbCustomers.Size = New System.Drawing.Size(95, 17)
        Me.ChbCustomers.TabIndex = 1
        Me.ChbCustomers.Text = "Archivio Clienti"
        Me.ChbCustomers.UseVisualStyleBackColor = True
        '
        'ChbProducts
        '
        Me.ChbProducts.AutoSize = True
        Me.ChbProducts.Location = New System.Drawing.Point(15, 22)
        Me.ChbProducts.Name = "ChbProducts"
        Me.ChbProducts.Size = New System.Drawing.Size(103, 17)
        Me.ChbProducts.TabIndex = 0
        Me.ChbProducts.Text = "Archivio Prodotti"
        Me.ChbProducts.UseVisualStyleBackColor = True
        '
        'ChbReadFromMaster
        '
        Me.ChbReadFromMaster.AutoSize = True
        Me.ChbReadFromMaster.Location = New System.Drawing.Point(26, 90)
        Me.ChbReadFromMaster.Name = "ChbReadFromMaster"
        Me.ChbReadFromMaster.Size = New System.Drawing.Size(182, 17)
        Me.ChbReadFromMaster.TabIndex = 11
        Me.ChbReadFromMaster.Text = "Importa i dati da Bilancia (Master)"
        Me.ChbReadFromMaster.UseVisualStyleBackColor = True
        '
        'TlpAutoSync
        '
        Me.TlpAutoSync.ColumnCount = 1
        Me.TlpAutoSync.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAutoSync.Controls.Add(Me.TlpDateTime, 0, 1)
        Me.TlpAutoSync.Controls.Add(Me.PnlAutoSync, 0, 0)
        Me.TlpAutoSync.Location = New System.Drawing.Point(21, 20)
        Me.TlpAutoSync.Name = "TlpAutoSync"
        Me.TlpAutoSync.RowCount = 2
        Me.TlpAutoSync.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpAutoSync.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAutoSync.Size = New System.Drawing.Size(255, 65)
        Me.TlpAutoSync.TabIndex = 10
        '
        'TlpDateTime
        '
        Me.TlpDateTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpDateTime.ColumnCount = 4
        Me.TlpDateTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TlpDateTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDateTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDateTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDateTime.Controls.Add(Me.TlpTime, 3, 0)
        Me.TlpDateTime.Controls.Add(Me.TlpDayOfWeek, 2, 0)
        Me.TlpDateTime.Controls.Add(Me.TlpDayOfMonth, 1, 0)
        Me.TlpDateTime.Location = New System.Drawing.Point(3, 26)
        Me.TlpDateTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.TlpDateTime.Name = "TlpDateTime"
        Me.TlpDateTime.RowCount = 1
        Me.TlpDateTime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDateTime.Size = New System.Drawing.Size(249, 33)
        Me.TlpDateTime.TabIndex = 9
        '
        'TlpTime
        '
        Me.TlpTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpTime.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TlpTime.ColumnCount = 2
        Me.TlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTime.Controls.Add(Me.LblDescrTime, 0, 0)
        Me.TlpTime.Controls.Add(Me.DateTimeAutoSync, 1, 0)
        Me.TlpTime.Location = New System.Drawing.Point(257, 3)
        Me.TlpTime.Name = "TlpTime"
        Me.TlpTime.RowCount = 1
        Me.TlpTime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTime.Size = New System.Drawing.Size(1, 27)
        Me.TlpTime.TabIndex = 2
        '
        'LblDescrTime
        '
        Me.LblDescrTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrTime.AutoSize = True
        Me.LblDescrTime.Location = New System.Drawing.Point(3, 7)
        Me.LblDescrTime.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LblDescrTime.Name = "LblDescrTime"
        Me.LblDescrTime.Size = New System.Drawing.Size(29, 13)
        Me.LblDescrTime.TabIndex = 4
        Me.LblDescrTime.Text = "alle :"
        '
        'DateTimeAutoSync
        '
        Me.DateTimeAutoSync.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimeAutoSync.CausesValidation = False
        Me.DateTimeAutoSync.CustomFormat = "HH:mm"
        Me.DateTimeAutoSync.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeAutoSync.Location = New System.Drawing.Point(32, 3)
        Me.DateTimeAutoSync.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.DateTimeAutoSync.Name = "DateTimeAutoSync"
        Me.DateTimeAutoSync.ShowUpDown = True
        Me.DateTimeAutoSync.Size = New System.Drawing.Size(1, 20)
        Me.DateTimeAutoSync.TabIndex = 3
        '
        'TlpDayOfWeek
        '
        Me.TlpDayOfWeek.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TlpDayOfWeek.AutoSize = True
        Me.TlpDayOfWeek.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TlpDayOfWeek.ColumnCount = 2
        Me.TlpDayOfWeek.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDayOfWeek.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDayOfWeek.Controls.Add(Me.Label1, 0, 0)
        Me.TlpDayOfWeek.Controls.Add(Me.CmbStrDayOfWeek, 1, 0)
        Me.TlpDayOfWeek.Location = New System.Drawing.Point(134, 3)
        Me.TlpDayOfWeek.Name = "TlpDayOfWeek"
        Me.TlpDayOfWeek.RowCount = 1
        Me.TlpDayOfWeek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDayOfWeek.Size = New System.Drawing.Size(117, 27)
        Me.TlpDayOfWeek.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ogni :"
        '
        'CmbStrDayOfWeek
        '
        Me.CmbStrDayOfWeek.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmbStrDayOfWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStrDayOfWeek.FormattingEnabled = True
        Me.CmbStrDayOfWeek.Items.AddRange(New Object() {"Lunedì", "Martedì", "Mercoledì", "Giovedì", "Venerdì", "Sabato", "Domenica"})
        Me.CmbStrDayOfWeek.Location = New System.Drawing.Point(36, 3)
        Me.CmbStrDayOfWeek.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.CmbStrDayOfWeek.Name = "CmbStrDayOfWeek"
        Me.CmbStrDayOfWeek.Size = New System.Drawing.Size(78, 21)
        Me.CmbStrDayOfWeek.TabIndex = 5
        '
        'TlpDayOfMonth
        '
        Me.TlpDayOfMonth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TlpDayOfMonth.AutoSize = True
        Me.TlpDayOfMonth.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TlpDayOfMonth.ColumnCount = 2
        Me.TlpDayOfMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDayOfMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDayOfMonth.Controls.Add(Me.NumDayOfMonth, 1, 0)
        Me.TlpDayOfMonth.Controls.Add(Me.Label2, 0, 0)
        Me.TlpDayOfMonth.Location = New System.Drawing.Point(18, 3)
        Me.TlpDayOfMonth.Name = "TlpDayOfMonth"
        Me.TlpDayOfMonth.RowCount = 1
        Me.TlpDayOfMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDayOfMonth.Size = New System.Drawing.Size(110, 26)
        Me.TlpDayOfMonth.TabIndex = 0
        '
        'NumDayOfMonth
        '
        Me.NumDayOfMonth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.NumDayOfMonth.Location = New System.Drawing.Point(52, 3)
        Me.NumDayOfMonth.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.NumDayOfMonth.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumDayOfMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumDayOfMonth.Name = "NumDayOfMonth"
        Me.NumDayOfMonth.Size = New System.Drawing.Size(55, 20)
        Me.NumDayOfMonth.TabIndex = 7
        Me.NumDayOfMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "il giorno :"
        '
        'PnlAutoSync
        '
        Me.PnlAutoSync.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlAutoSync.Controls.Add(Me.RdbEveryDay)
        Me.PnlAutoSync.Controls.Add(Me.RdbEveryMonth)
        Me.PnlAutoSync.Controls.Add(Me.RdbEveryWeek)
        Me.PnlAutoSync.Location = New System.Drawing.Point(3, 1)
        Me.PnlAutoSync.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlAutoSync.Name = "PnlAutoSync"
        Me.PnlAutoSync.Size = New System.Drawing.Size(249, 22)
        Me.PnlAutoSync.TabIndex = 10
        '
        'RdbEveryDay
        '
        Me.RdbEveryDay.AutoSize = True
        Me.RdbEveryDay.Location = New System.Drawing.Point(3, 3)
        Me.RdbEveryDay.Name = "RdbEveryDay"
        Me.RdbEveryDay.Size = New System.Drawing.Size(75, 17)
        Me.RdbEveryDay.TabIndex = 0
        Me.RdbEveryDay.TabStop = True
        Me.RdbEveryDay.Text = "Giornaliero"
        Me.RdbEveryDay.UseVisualStyleBackColor = True
        '
        'RdbEveryMonth
        '
        Me.RdbEveryMonth.AutoSize = True
        Me.RdbEveryMonth.Location = New System.Drawing.Point(170, 3)
        Me.RdbEveryMonth.Name = "RdbEveryMonth"
        Me.RdbEveryMonth.Size = New System.Drawing.Size(61, 17)
        Me.RdbEveryMonth.TabIndex = 2
        Me.RdbEveryMonth.TabStop = True
        Me.RdbEveryMonth.Text = "Mensile"
        Me.RdbEveryMonth.UseVisualStyleBackColor = True
        '
        'RdbEveryWeek
        '
        Me.RdbEveryWeek.AutoSize = True
        Me.RdbEveryWeek.Location = New System.Drawing.Point(84, 3)
        Me.RdbEveryWeek.Name = "RdbEveryWeek"
        Me.RdbEveryWeek.Size = New System.Drawing.Size(80, 17)
        Me.RdbEveryWeek.TabIndex = 1
        Me.RdbEveryWeek.TabStop = True
        Me.RdbEveryWeek.Text = "Settimanale"
        Me.RdbEveryWeek.UseVisualStyleBackColor = True
        '
        'FreetextTableAdapter
        '
        Me.FreetextTableAdapter.ClearBeforeFill = True
        '
        'FormOpzioni
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(344, 317)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOpzioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Opzioni Ixdezo PC Trace"
        Me.GrbInOutFromFreetext.ResumeLayout(False)
        Me.GrbInOutFromFreetext.PerformLayout()
        CType(Me.FreetextInOutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFreetextInOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GrbFreetextFromBarcode.ResumeLayout(False)
        Me.GrbFreetextFromBarcode.PerformLayout()
        CType(Me.NumLenBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumStartBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFreetextBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreetextBarcodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GrbAutoSync.ResumeLayout(False)
        Me.GrbAutoSync.PerformLayout()
        Me.GrbArchiveSelection.ResumeLayout(False)
        Me.GrbArchiveSelection.PerformLayout()
        Me.TlpAutoSync.ResumeLayout(False)
        Me.TlpDateTime.ResumeLayout(False)
        Me.TlpDateTime.PerformLayout()
        Me.TlpTime.ResumeLayout(False)
        Me.TlpTime.PerformLayout()
        Me.TlpDayOfWeek.ResumeLayout(False)
        Me.TlpDayOfWeek.PerformLayout()
        Me.TlpDayOfMonth.ResumeLayout(False)
        Me.TlpDayOfMonth.PerformLayout()
        CType(Me.NumDayOfMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlAutoSync.ResumeLayout(False)
        Me.PnlAutoSync.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents ChbInOutFromFreetext As System.Windows.Forms.CheckBox
    Friend WithEvents GrbInOutFromFreetext As System.Windows.Forms.GroupBox
    Friend WithEvents LblDescrNumFreetextInOut As System.Windows.Forms.Label
    Friend WithEvents NumFreetextInOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFreetextInOutHead As System.Windows.Forms.Label
    Friend WithEvents LblDescrFreetextInOutHead As System.Windows.Forms.Label
    Friend WithEvents FreetextInOutBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetMain As PC_Trace.DataSetMain
    Friend WithEvents FreetextTableAdapter As PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
    Friend WithEvents LblDescrFreetextInput As System.Windows.Forms.Label
    Friend WithEvents TxbFreetextOutput As System.Windows.Forms.TextBox
    Friend WithEvents LblDescrFreetextOutput As System.Windows.Forms.Label
    Friend WithEvents TxbFreetextInput As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ChbFreetextFromBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents GrbFreetextFromBarcode As System.Windows.Forms.GroupBox
    Friend WithEvents LblDescrLenBarcode As System.Windows.Forms.Label
    Friend WithEvents LblDescrStartBarcode As System.Windows.Forms.Label
    Friend WithEvents LblFreetextBarcodeHead As System.Windows.Forms.Label
    Friend WithEvents LblDescrFreetextBarcodeHead As System.Windows.Forms.Label
    Friend WithEvents LblDescrNumFreetextBarcode As System.Windows.Forms.Label
    Friend WithEvents NumFreetextBarcode As System.Windows.Forms.NumericUpDown
    Friend WithEvents FreetextBarcodeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NumLenBarcode As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumStartBarcode As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ChbAutoSync As System.Windows.Forms.CheckBox
    Friend WithEvents GrbAutoSync As System.Windows.Forms.GroupBox
    Friend WithEvents RdbEveryMonth As System.Windows.Forms.RadioButton
    Friend WithEvents RdbEveryWeek As System.Windows.Forms.RadioButton
    Friend WithEvents RdbEveryDay As System.Windows.Forms.RadioButton
    Friend WithEvents LblDescrTime As System.Windows.Forms.Label
    Friend WithEvents CmbStrDayOfWeek As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TlpDateTime As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumDayOfMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents TlpTime As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpDayOfWeek As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpDayOfMonth As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpAutoSync As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlAutoSync As System.Windows.Forms.Panel
    Friend WithEvents ChbReadFromMaster As System.Windows.Forms.CheckBox
    Friend WithEvents GrbArchiveSelection As System.Windows.Forms.GroupBox
    Friend WithEvents ChbFreetext As System.Windows.Forms.CheckBox
    Friend WithEvents ChbCategories As System.Windows.Forms.CheckBox
    Friend WithEvents ChbCustomers As System.Windows.Forms.CheckBox
    Friend WithEvents ChbProducts As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimeAutoSync As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxbBarcodePrefix As System.Windows.Forms.TextBox
    Friend WithEvents LblDescrBarcodePrefix As System.Windows.Forms.Label
End Class
