<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFiltraPesate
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFiltraPesate))
        Me.ChbDescrUnchecked = New System.Windows.Forms.CheckBox
        Me.ChbDescrChecked = New System.Windows.Forms.CheckBox
        Me.ChbDescrIndeterminated = New System.Windows.Forms.CheckBox
        Me.TimerShow = New System.Windows.Forms.Timer(Me.components)
        Me.BtnClose = New System.Windows.Forms.Button
        Me.GrbMain = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.TlpFreetext01 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext01 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext01 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext06 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext06 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext06 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext02 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext02 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext02 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext07 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext07 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext07 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext03 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext03 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext03 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext08 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext08 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext08 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext04 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext04 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext04 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext09 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext09 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext09 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext05 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext05 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext05 = New System.Windows.Forms.CheckBox
        Me.TlpFreetext10 = New System.Windows.Forms.TableLayoutPanel
        Me.CmbFreetext10 = New System.Windows.Forms.ComboBox
        Me.ChbFreetext10 = New System.Windows.Forms.CheckBox
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.TlpDataValues = New System.Windows.Forms.TableLayoutPanel
        Me.ChbPriceAmount = New System.Windows.Forms.CheckBox
        Me.ChbNet = New System.Windows.Forms.CheckBox
        Me.ChbGross = New System.Windows.Forms.CheckBox
        Me.ChbTare = New System.Windows.Forms.CheckBox
        Me.TlpCustomerName = New System.Windows.Forms.TableLayoutPanel
        Me.CmbCustomerName = New System.Windows.Forms.ComboBox
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain
        Me.TlpCustomerCode = New System.Windows.Forms.TableLayoutPanel
        Me.CmbCustomerCode = New System.Windows.Forms.ComboBox
        Me.ChbCustomer = New System.Windows.Forms.CheckBox
        Me.TlpProductName = New System.Windows.Forms.TableLayoutPanel
        Me.CmbProductName = New System.Windows.Forms.ComboBox
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TlpProductCode = New System.Windows.Forms.TableLayoutPanel
        Me.CmbProductCode = New System.Windows.Forms.ComboBox
        Me.ChbProduct = New System.Windows.Forms.CheckBox
        Me.TlpPerUnit = New System.Windows.Forms.TableLayoutPanel
        Me.CmbPerUnit = New System.Windows.Forms.ComboBox
        Me.ChbPerUnit = New System.Windows.Forms.CheckBox
        Me.ChbQuantity = New System.Windows.Forms.CheckBox
        Me.TlpUser = New System.Windows.Forms.TableLayoutPanel
        Me.CmbUser = New System.Windows.Forms.ComboBox
        Me.ChbUser = New System.Windows.Forms.CheckBox
        Me.TlpScale = New System.Windows.Forms.TableLayoutPanel
        Me.CmbScale = New System.Windows.Forms.ComboBox
        Me.DevicesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ChbDevice = New System.Windows.Forms.CheckBox
        Me.TlpInOut = New System.Windows.Forms.TableLayoutPanel
        Me.ChbProgressive = New System.Windows.Forms.CheckBox
        Me.CmbInOut = New System.Windows.Forms.ComboBox
        Me.ChbInOut = New System.Windows.Forms.CheckBox
        Me.TlpCategory = New System.Windows.Forms.TableLayoutPanel
        Me.CmbCategory = New System.Windows.Forms.ComboBox
        Me.CategoriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ChbCategory = New System.Windows.Forms.CheckBox
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsTableAdapter = New PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
        Me.CustomersTableAdapter = New PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
        Me.CategoriesTableAdapter = New PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
        Me.TransactionsTableAdapter = New PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
        Me.FreetextBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FreetextTableAdapter = New PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
        Me.DevicesTableAdapter = New PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
        Me.GrbMain.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TlpFreetext01.SuspendLayout()
        Me.TlpFreetext06.SuspendLayout()
        Me.TlpFreetext02.SuspendLayout()
        Me.TlpFreetext07.SuspendLayout()
        Me.TlpFreetext03.SuspendLayout()
        Me.TlpFreetext08.SuspendLayout()
        Me.TlpFreetext04.SuspendLayout()
        Me.TlpFreetext09.SuspendLayout()
        Me.TlpFreetext05.SuspendLayout()
        Me.TlpFreetext10.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.TlpDataValues.SuspendLayout()
        Me.TlpCustomerName.SuspendLayout()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpCustomerCode.SuspendLayout()
        Me.TlpProductName.SuspendLayout()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpProductCode.SuspendLayout()
        Me.TlpPerUnit.SuspendLayout()
        Me.TlpUser.SuspendLayout()
        Me.TlpScale.SuspendLayout()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpInOut.SuspendLayout()
        Me.TlpCategory.SuspendLayout()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChbDescrUnchecked
        '
        Me.ChbDescrUnchecked.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChbDescrUnchecked.AutoCheck = False
        Me.ChbDescrUnchecked.AutoSize = True
        Me.ChbDescrUnchecked.CausesValidation = False
        Me.ChbDescrUnchecked.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbDescrUnchecked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbDescrUnchecked.ForeColor = System.Drawing.Color.White
        Me.ChbDescrUnchecked.Location = New System.Drawing.Point(414, 15)
        Me.ChbDescrUnchecked.Name = "ChbDescrUnchecked"
        Me.ChbDescrUnchecked.Size = New System.Drawing.Size(152, 17)
        Me.ChbDescrUnchecked.TabIndex = 17
        Me.ChbDescrUnchecked.Text = " =  Campo non visualizzato"
        Me.ChbDescrUnchecked.ThreeState = True
        Me.ChbDescrUnchecked.UseVisualStyleBackColor = True
        '
        'ChbDescrChecked
        '
        Me.ChbDescrChecked.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChbDescrChecked.AutoCheck = False
        Me.ChbDescrChecked.AutoSize = True
        Me.ChbDescrChecked.CausesValidation = False
        Me.ChbDescrChecked.Checked = True
        Me.ChbDescrChecked.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChbDescrChecked.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbDescrChecked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbDescrChecked.ForeColor = System.Drawing.Color.White
        Me.ChbDescrChecked.Location = New System.Drawing.Point(51, 15)
        Me.ChbDescrChecked.Name = "ChbDescrChecked"
        Me.ChbDescrChecked.Size = New System.Drawing.Size(131, 17)
        Me.ChbDescrChecked.TabIndex = 18
        Me.ChbDescrChecked.Text = " =  Campo visualizzato"
        Me.ChbDescrChecked.ThreeState = True
        Me.ChbDescrChecked.UseVisualStyleBackColor = True
        '
        'ChbDescrIndeterminated
        '
        Me.ChbDescrIndeterminated.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChbDescrIndeterminated.AutoCheck = False
        Me.ChbDescrIndeterminated.AutoSize = True
        Me.ChbDescrIndeterminated.CausesValidation = False
        Me.ChbDescrIndeterminated.Checked = True
        Me.ChbDescrIndeterminated.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.ChbDescrIndeterminated.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbDescrIndeterminated.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbDescrIndeterminated.ForeColor = System.Drawing.Color.White
        Me.ChbDescrIndeterminated.Location = New System.Drawing.Point(210, 15)
        Me.ChbDescrIndeterminated.Name = "ChbDescrIndeterminated"
        Me.ChbDescrIndeterminated.Size = New System.Drawing.Size(175, 17)
        Me.ChbDescrIndeterminated.TabIndex = 19
        Me.ChbDescrIndeterminated.Text = " =  Campo visualizzato e filtrato"
        Me.ChbDescrIndeterminated.ThreeState = True
        Me.ChbDescrIndeterminated.UseVisualStyleBackColor = True
        '
        'TimerShow
        '
        Me.TimerShow.Enabled = True
        Me.TimerShow.Interval = 10
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnClose.BackgroundImage = My.Resources.Resources.WhiteCloseButton_normal
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Location = New System.Drawing.Point(753, 26)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(24, 24)
        Me.BtnClose.TabIndex = 15
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'GrbMain
        '
        Me.GrbMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GrbMain.Controls.Add(Me.FlowLayoutPanel1)
        Me.GrbMain.Controls.Add(Me.TlpMain)
        Me.GrbMain.Location = New System.Drawing.Point(32, 34)
        Me.GrbMain.Name = "GrbMain"
        Me.GrbMain.Size = New System.Drawing.Size(732, 474)
        Me.GrbMain.TabIndex = 0
        Me.GrbMain.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext01)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext06)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext02)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext07)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext03)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext08)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext04)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext09)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext05)
        Me.FlowLayoutPanel1.Controls.Add(Me.TlpFreetext10)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 245)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(726, 226)
        Me.FlowLayoutPanel1.TabIndex = 20
        '
        'TlpFreetext01
        '
        Me.TlpFreetext01.ColumnCount = 4
        Me.TlpFreetext01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext01.Controls.Add(Me.CmbFreetext01, 2, 0)
        Me.TlpFreetext01.Controls.Add(Me.ChbFreetext01, 1, 0)
        Me.TlpFreetext01.Location = New System.Drawing.Point(3, 3)
        Me.TlpFreetext01.Name = "TlpFreetext01"
        Me.TlpFreetext01.RowCount = 1
        Me.TlpFreetext01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext01.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext01.TabIndex = 27
        '
        'CmbFreetext01
        '
        Me.CmbFreetext01.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext01.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext01.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext01.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext01.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext01.FormattingEnabled = True
        Me.CmbFreetext01.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext01.Name = "CmbFreetext01"
        Me.CmbFreetext01.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext01.TabIndex = 5
        '
        'ChbFreetext01
        '
        Me.ChbFreetext01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext01.AutoSize = True
        Me.ChbFreetext01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext01.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext01.Name = "ChbFreetext01"
        Me.ChbFreetext01.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext01.TabIndex = 16
        Me.ChbFreetext01.Text = "Testo Libero 1"
        Me.ChbFreetext01.ThreeState = True
        Me.ChbFreetext01.UseVisualStyleBackColor = True
        '
        'TlpFreetext06
        '
        Me.TlpFreetext06.ColumnCount = 4
        Me.TlpFreetext06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext06.Controls.Add(Me.CmbFreetext06, 2, 0)
        Me.TlpFreetext06.Controls.Add(Me.ChbFreetext06, 1, 0)
        Me.TlpFreetext06.Location = New System.Drawing.Point(366, 3)
        Me.TlpFreetext06.Name = "TlpFreetext06"
        Me.TlpFreetext06.RowCount = 1
        Me.TlpFreetext06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext06.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext06.TabIndex = 28
        '
        'CmbFreetext06
        '
        Me.CmbFreetext06.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext06.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext06.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext06.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext06.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext06.FormattingEnabled = True
        Me.CmbFreetext06.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext06.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext06.Name = "CmbFreetext06"
        Me.CmbFreetext06.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext06.TabIndex = 5
        '
        'ChbFreetext06
        '
        Me.ChbFreetext06.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext06.AutoSize = True
        Me.ChbFreetext06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext06.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext06.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext06.Name = "ChbFreetext06"
        Me.ChbFreetext06.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext06.TabIndex = 16
        Me.ChbFreetext06.Text = "Testo Libero 6"
        Me.ChbFreetext06.ThreeState = True
        Me.ChbFreetext06.UseVisualStyleBackColor = True
        '
        'TlpFreetext02
        '
        Me.TlpFreetext02.ColumnCount = 4
        Me.TlpFreetext02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext02.Controls.Add(Me.CmbFreetext02, 2, 0)
        Me.TlpFreetext02.Controls.Add(Me.ChbFreetext02, 1, 0)
        Me.TlpFreetext02.Location = New System.Drawing.Point(3, 49)
        Me.TlpFreetext02.Name = "TlpFreetext02"
        Me.TlpFreetext02.RowCount = 1
        Me.TlpFreetext02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext02.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext02.TabIndex = 29
        '
        'CmbFreetext02
        '
        Me.CmbFreetext02.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext02.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext02.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext02.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext02.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext02.FormattingEnabled = True
        Me.CmbFreetext02.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext02.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext02.Name = "CmbFreetext02"
        Me.CmbFreetext02.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext02.TabIndex = 5
        '
        'ChbFreetext02
        '
        Me.ChbFreetext02.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext02.AutoSize = True
        Me.ChbFreetext02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext02.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext02.Name = "ChbFreetext02"
        Me.ChbFreetext02.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext02.TabIndex = 16
        Me.ChbFreetext02.Text = "Testo Libero 2"
        Me.ChbFreetext02.ThreeState = True
        Me.ChbFreetext02.UseVisualStyleBackColor = True
        '
        'TlpFreetext07
        '
        Me.TlpFreetext07.ColumnCount = 4
        Me.TlpFreetext07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext07.Controls.Add(Me.CmbFreetext07, 2, 0)
        Me.TlpFreetext07.Controls.Add(Me.ChbFreetext07, 1, 0)
        Me.TlpFreetext07.Location = New System.Drawing.Point(366, 49)
        Me.TlpFreetext07.Name = "TlpFreetext07"
        Me.TlpFreetext07.RowCount = 1
        Me.TlpFreetext07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext07.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext07.TabIndex = 30
        '
        'CmbFreetext07
        '
        Me.CmbFreetext07.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext07.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext07.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext07.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext07.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext07.FormattingEnabled = True
        Me.CmbFreetext07.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext07.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext07.Name = "CmbFreetext07"
        Me.CmbFreetext07.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext07.TabIndex = 5
        '
        'ChbFreetext07
        '
        Me.ChbFreetext07.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext07.AutoSize = True
        Me.ChbFreetext07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext07.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext07.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext07.Name = "ChbFreetext07"
        Me.ChbFreetext07.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext07.TabIndex = 16
        Me.ChbFreetext07.Text = "Testo Libero 7"
        Me.ChbFreetext07.ThreeState = True
        Me.ChbFreetext07.UseVisualStyleBackColor = True
        '
        'TlpFreetext03
        '
        Me.TlpFreetext03.ColumnCount = 4
        Me.TlpFreetext03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext03.Controls.Add(Me.CmbFreetext03, 2, 0)
        Me.TlpFreetext03.Controls.Add(Me.ChbFreetext03, 1, 0)
        Me.TlpFreetext03.Location = New System.Drawing.Point(3, 95)
        Me.TlpFreetext03.Name = "TlpFreetext03"
        Me.TlpFreetext03.RowCount = 1
        Me.TlpFreetext03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext03.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext03.TabIndex = 31
        '
        'CmbFreetext03
        '
        Me.CmbFreetext03.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext03.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext03.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext03.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext03.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext03.FormattingEnabled = True
        Me.CmbFreetext03.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext03.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext03.Name = "CmbFreetext03"
        Me.CmbFreetext03.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext03.TabIndex = 5
        '
        'ChbFreetext03
        '
        Me.ChbFreetext03.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext03.AutoSize = True
        Me.ChbFreetext03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext03.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext03.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext03.Name = "ChbFreetext03"
        Me.ChbFreetext03.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext03.TabIndex = 16
        Me.ChbFreetext03.Text = "Testo Libero 3"
        Me.ChbFreetext03.ThreeState = True
        Me.ChbFreetext03.UseVisualStyleBackColor = True
        '
        'TlpFreetext08
        '
        Me.TlpFreetext08.ColumnCount = 4
        Me.TlpFreetext08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext08.Controls.Add(Me.CmbFreetext08, 2, 0)
        Me.TlpFreetext08.Controls.Add(Me.ChbFreetext08, 1, 0)
        Me.TlpFreetext08.Location = New System.Drawing.Point(366, 95)
        Me.TlpFreetext08.Name = "TlpFreetext08"
        Me.TlpFreetext08.RowCount = 1
        Me.TlpFreetext08.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext08.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext08.TabIndex = 32
        '
        'CmbFreetext08
        '
        Me.CmbFreetext08.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext08.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext08.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext08.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext08.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext08.FormattingEnabled = True
        Me.CmbFreetext08.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext08.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext08.Name = "CmbFreetext08"
        Me.CmbFreetext08.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext08.TabIndex = 5
        '
        'ChbFreetext08
        '
        Me.ChbFreetext08.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext08.AutoSize = True
        Me.ChbFreetext08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext08.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext08.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext08.Name = "ChbFreetext08"
        Me.ChbFreetext08.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext08.TabIndex = 16
        Me.ChbFreetext08.Text = "Testo Libero 8"
        Me.ChbFreetext08.ThreeState = True
        Me.ChbFreetext08.UseVisualStyleBackColor = True
        '
        'TlpFreetext04
        '
        Me.TlpFreetext04.ColumnCount = 4
        Me.TlpFreetext04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext04.Controls.Add(Me.CmbFreetext04, 2, 0)
        Me.TlpFreetext04.Controls.Add(Me.ChbFreetext04, 1, 0)
        Me.TlpFreetext04.Location = New System.Drawing.Point(3, 141)
        Me.TlpFreetext04.Name = "TlpFreetext04"
        Me.TlpFreetext04.RowCount = 1
        Me.TlpFreetext04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext04.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext04.TabIndex = 33
        '
        'CmbFreetext04
        '
        Me.CmbFreetext04.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext04.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext04.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext04.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext04.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext04.FormattingEnabled = True
        Me.CmbFreetext04.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext04.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext04.Name = "CmbFreetext04"
        Me.CmbFreetext04.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext04.TabIndex = 5
        '
        'ChbFreetext04
        '
        Me.ChbFreetext04.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext04.AutoSize = True
        Me.ChbFreetext04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext04.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext04.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext04.Name = "ChbFreetext04"
        Me.ChbFreetext04.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext04.TabIndex = 16
        Me.ChbFreetext04.Text = "Testo Libero 4"
        Me.ChbFreetext04.ThreeState = True
        Me.ChbFreetext04.UseVisualStyleBackColor = True
        '
        'TlpFreetext09
        '
        Me.TlpFreetext09.ColumnCount = 4
        Me.TlpFreetext09.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext09.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext09.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext09.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext09.Controls.Add(Me.CmbFreetext09, 2, 0)
        Me.TlpFreetext09.Controls.Add(Me.ChbFreetext09, 1, 0)
        Me.TlpFreetext09.Location = New System.Drawing.Point(366, 141)
        Me.TlpFreetext09.Name = "TlpFreetext09"
        Me.TlpFreetext09.RowCount = 1
        Me.TlpFreetext09.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext09.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext09.TabIndex = 34
        '
        'CmbFreetext09
        '
        Me.CmbFreetext09.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext09.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext09.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext09.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext09.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext09.FormattingEnabled = True
        Me.CmbFreetext09.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext09.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext09.Name = "CmbFreetext09"
        Me.CmbFreetext09.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext09.TabIndex = 5
        '
        'ChbFreetext09
        '
        Me.ChbFreetext09.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext09.AutoSize = True
        Me.ChbFreetext09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext09.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext09.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext09.Name = "ChbFreetext09"
        Me.ChbFreetext09.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext09.TabIndex = 16
        Me.ChbFreetext09.Text = "Testo Libero 9"
        Me.ChbFreetext09.ThreeState = True
        Me.ChbFreetext09.UseVisualStyleBackColor = True
        '
        'TlpFreetext05
        '
        Me.TlpFreetext05.ColumnCount = 4
        Me.TlpFreetext05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext05.Controls.Add(Me.CmbFreetext05, 2, 0)
        Me.TlpFreetext05.Controls.Add(Me.ChbFreetext05, 1, 0)
        Me.TlpFreetext05.Location = New System.Drawing.Point(3, 187)
        Me.TlpFreetext05.Name = "TlpFreetext05"
        Me.TlpFreetext05.RowCount = 1
        Me.TlpFreetext05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext05.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext05.TabIndex = 35
        '
        'CmbFreetext05
        '
        Me.CmbFreetext05.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext05.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext05.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext05.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext05.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext05.FormattingEnabled = True
        Me.CmbFreetext05.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext05.Location = New System.Drawing.Point(122, 9)
        Me.CmbFreetext05.Name = "CmbFreetext05"
        Me.CmbFreetext05.Size = New System.Drawing.Size(222, 21)
        Me.CmbFreetext05.TabIndex = 5
        '
        'ChbFreetext05
        '
        Me.ChbFreetext05.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext05.AutoSize = True
        Me.ChbFreetext05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext05.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext05.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext05.Name = "ChbFreetext05"
        Me.ChbFreetext05.Size = New System.Drawing.Size(103, 18)
        Me.ChbFreetext05.TabIndex = 16
        Me.ChbFreetext05.Text = "Testo Libero 5"
        Me.ChbFreetext05.ThreeState = True
        Me.ChbFreetext05.UseVisualStyleBackColor = True
        '
        'TlpFreetext10
        '
        Me.TlpFreetext10.ColumnCount = 4
        Me.TlpFreetext10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFreetext10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpFreetext10.Controls.Add(Me.CmbFreetext10, 2, 0)
        Me.TlpFreetext10.Controls.Add(Me.ChbFreetext10, 1, 0)
        Me.TlpFreetext10.Location = New System.Drawing.Point(366, 187)
        Me.TlpFreetext10.Name = "TlpFreetext10"
        Me.TlpFreetext10.RowCount = 1
        Me.TlpFreetext10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext10.Size = New System.Drawing.Size(357, 40)
        Me.TlpFreetext10.TabIndex = 36
        '
        'CmbFreetext10
        '
        Me.CmbFreetext10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFreetext10.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFreetext10.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFreetext10.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbFreetext10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFreetext10.ForeColor = System.Drawing.Color.White
        Me.CmbFreetext10.FormattingEnabled = True
        Me.CmbFreetext10.Items.AddRange(New Object() {"TUTTI", "INGRESSO", "USCITA"})
        Me.CmbFreetext10.Location = New System.Drawing.Point(129, 9)
        Me.CmbFreetext10.Name = "CmbFreetext10"
        Me.CmbFreetext10.Size = New System.Drawing.Size(215, 21)
        Me.CmbFreetext10.TabIndex = 5
        '
        'ChbFreetext10
        '
        Me.ChbFreetext10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbFreetext10.AutoSize = True
        Me.ChbFreetext10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbFreetext10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbFreetext10.Location = New System.Drawing.Point(13, 11)
        Me.ChbFreetext10.Name = "ChbFreetext10"
        Me.ChbFreetext10.Size = New System.Drawing.Size(110, 18)
        Me.ChbFreetext10.TabIndex = 16
        Me.ChbFreetext10.Text = "Testo Libero 10"
        Me.ChbFreetext10.ThreeState = True
        Me.ChbFreetext10.UseVisualStyleBackColor = True
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 2
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpMain.Controls.Add(Me.TlpDataValues, 1, 2)
        Me.TlpMain.Controls.Add(Me.TlpCustomerName, 1, 4)
        Me.TlpMain.Controls.Add(Me.TlpCustomerCode, 0, 4)
        Me.TlpMain.Controls.Add(Me.TlpProductName, 1, 3)
        Me.TlpMain.Controls.Add(Me.TlpProductCode, 0, 3)
        Me.TlpMain.Controls.Add(Me.TlpPerUnit, 1, 1)
        Me.TlpMain.Controls.Add(Me.TlpUser, 0, 1)
        Me.TlpMain.Controls.Add(Me.TlpScale, 0, 0)
        Me.TlpMain.Controls.Add(Me.TlpInOut, 1, 0)
        Me.TlpMain.Controls.Add(Me.TlpCategory, 0, 2)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.TlpMain.Location = New System.Drawing.Point(3, 16)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.RowCount = 5
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TlpMain.Size = New System.Drawing.Size(726, 230)
        Me.TlpMain.TabIndex = 0
        '
        'TlpDataValues
        '
        Me.TlpDataValues.ColumnCount = 8
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpDataValues.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TlpDataValues.Controls.Add(Me.ChbPriceAmount, 1, 0)
        Me.TlpDataValues.Controls.Add(Me.ChbNet, 3, 0)
        Me.TlpDataValues.Controls.Add(Me.ChbGross, 7, 0)
        Me.TlpDataValues.Controls.Add(Me.ChbTare, 5, 0)
        Me.TlpDataValues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpDataValues.Location = New System.Drawing.Point(366, 95)
        Me.TlpDataValues.Name = "TlpDataValues"
        Me.TlpDataValues.RowCount = 1
        Me.TlpDataValues.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDataValues.Size = New System.Drawing.Size(357, 40)
        Me.TlpDataValues.TabIndex = 21
        '
        'ChbPriceAmount
        '
        Me.ChbPriceAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbPriceAmount.AutoSize = True
        Me.ChbPriceAmount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbPriceAmount.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbPriceAmount.Location = New System.Drawing.Point(13, 11)
        Me.ChbPriceAmount.Name = "ChbPriceAmount"
        Me.ChbPriceAmount.Size = New System.Drawing.Size(107, 18)
        Me.ChbPriceAmount.TabIndex = 19
        Me.ChbPriceAmount.Text = "Prezzo/Importo"
        Me.ChbPriceAmount.UseVisualStyleBackColor = True
        '
        'ChbNet
        '
        Me.ChbNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbNet.AutoSize = True
        Me.ChbNet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbNet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbNet.Location = New System.Drawing.Point(132, 11)
        Me.ChbNet.Name = "ChbNet"
        Me.ChbNet.Size = New System.Drawing.Size(55, 18)
        Me.ChbNet.TabIndex = 16
        Me.ChbNet.Text = "Netto"
        Me.ChbNet.UseVisualStyleBackColor = True
        '
        'ChbGross
        '
        Me.ChbGross.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbGross.AutoSize = True
        Me.ChbGross.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbGross.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbGross.Location = New System.Drawing.Point(258, 11)
        Me.ChbGross.Name = "ChbGross"
        Me.ChbGross.Size = New System.Drawing.Size(54, 18)
        Me.ChbGross.TabIndex = 20
        Me.ChbGross.Text = "Lordo"
        Me.ChbGross.UseVisualStyleBackColor = True
        '
        'ChbTare
        '
        Me.ChbTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbTare.AutoSize = True
        Me.ChbTare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbTare.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbTare.Location = New System.Drawing.Point(199, 11)
        Me.ChbTare.Name = "ChbTare"
        Me.ChbTare.Size = New System.Drawing.Size(47, 18)
        Me.ChbTare.TabIndex = 17
        Me.ChbTare.Text = "Tara"
        Me.ChbTare.UseVisualStyleBackColor = True
        '
        'TlpCustomerName
        '
        Me.TlpCustomerName.ColumnCount = 2
        Me.TlpCustomerName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCustomerName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpCustomerName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpCustomerName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpCustomerName.Controls.Add(Me.CmbCustomerName, 0, 0)
        Me.TlpCustomerName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpCustomerName.Location = New System.Drawing.Point(366, 187)
        Me.TlpCustomerName.Name = "TlpCustomerName"
        Me.TlpCustomerName.RowCount = 1
        Me.TlpCustomerName.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCustomerName.Size = New System.Drawing.Size(357, 40)
        Me.TlpCustomerName.TabIndex = 26
        '
        'CmbCustomerName
        '
        Me.CmbCustomerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCustomerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbCustomerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCustomerName.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbCustomerName.DataSource = Me.CustomersBindingSource
        Me.CmbCustomerName.DisplayMember = "Name"
        Me.CmbCustomerName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbCustomerName.ForeColor = System.Drawing.Color.White
        Me.CmbCustomerName.FormattingEnabled = True
        Me.CmbCustomerName.Location = New System.Drawing.Point(3, 9)
        Me.CmbCustomerName.Name = "CmbCustomerName"
        Me.CmbCustomerName.Size = New System.Drawing.Size(341, 21)
        Me.CmbCustomerName.TabIndex = 5
        Me.CmbCustomerName.ValueMember = "Name"
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.DataSetMain
        Me.CustomersBindingSource.Filter = "(ID > 0) AND ((Code <> '') OR (Name <> ''))"
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TlpCustomerCode
        '
        Me.TlpCustomerCode.ColumnCount = 4
        Me.TlpCustomerCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpCustomerCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpCustomerCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCustomerCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpCustomerCode.Controls.Add(Me.CmbCustomerCode, 2, 0)
        Me.TlpCustomerCode.Controls.Add(Me.ChbCustomer, 1, 0)
        Me.TlpCustomerCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpCustomerCode.Location = New System.Drawing.Point(3, 187)
        Me.TlpCustomerCode.Name = "TlpCustomerCode"
        Me.TlpCustomerCode.RowCount = 1
        Me.TlpCustomerCode.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCustomerCode.Size = New System.Drawing.Size(357, 40)
        Me.TlpCustomerCode.TabIndex = 25
        '
        'CmbCustomerCode
        '
        Me.CmbCustomerCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCustomerCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbCustomerCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCustomerCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbCustomerCode.DataSource = Me.CustomersBindingSource
        Me.CmbCustomerCode.DisplayMember = "Code"
        Me.CmbCustomerCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbCustomerCode.ForeColor = System.Drawing.Color.White
        Me.CmbCustomerCode.FormattingEnabled = True
        Me.CmbCustomerCode.Location = New System.Drawing.Point(79, 9)
        Me.CmbCustomerCode.Name = "CmbCustomerCode"
        Me.CmbCustomerCode.Size = New System.Drawing.Size(265, 21)
        Me.CmbCustomerCode.TabIndex = 5
        Me.CmbCustomerCode.ValueMember = "Code"
        '
        'ChbCustomer
        '
        Me.ChbCustomer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbCustomer.AutoSize = True
        Me.ChbCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbCustomer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbCustomer.Location = New System.Drawing.Point(13, 11)
        Me.ChbCustomer.Name = "ChbCustomer"
        Me.ChbCustomer.Size = New System.Drawing.Size(60, 18)
        Me.ChbCustomer.TabIndex = 16
        Me.ChbCustomer.Text = "Cliente"
        Me.ChbCustomer.ThreeState = True
        Me.ChbCustomer.UseVisualStyleBackColor = True
        '
        'TlpProductName
        '
        Me.TlpProductName.ColumnCount = 2
        Me.TlpProductName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProductName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpProductName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpProductName.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpProductName.Controls.Add(Me.CmbProductName, 0, 0)
        Me.TlpProductName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpProductName.Location = New System.Drawing.Point(366, 141)
        Me.TlpProductName.Name = "TlpProductName"
        Me.TlpProductName.RowCount = 1
        Me.TlpProductName.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProductName.Size = New System.Drawing.Size(357, 40)
        Me.TlpProductName.TabIndex = 24
        '
        'CmbProductName
        '
        Me.CmbProductName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProductName.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbProductName.DataSource = Me.ProductsBindingSource
        Me.CmbProductName.DisplayMember = "Name"
        Me.CmbProductName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbProductName.ForeColor = System.Drawing.Color.White
        Me.CmbProductName.FormattingEnabled = True
        Me.CmbProductName.Location = New System.Drawing.Point(3, 9)
        Me.CmbProductName.Name = "CmbProductName"
        Me.CmbProductName.Size = New System.Drawing.Size(341, 21)
        Me.CmbProductName.TabIndex = 5
        Me.CmbProductName.ValueMember = "Name"
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.DataSetMain
        Me.ProductsBindingSource.Filter = "(ID > 0) AND ((Code <> '') OR (Name <> ''))"
        '
        'TlpProductCode
        '
        Me.TlpProductCode.ColumnCount = 4
        Me.TlpProductCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpProductCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpProductCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProductCode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpProductCode.Controls.Add(Me.CmbProductCode, 2, 0)
        Me.TlpProductCode.Controls.Add(Me.ChbProduct, 1, 0)
        Me.TlpProductCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpProductCode.Location = New System.Drawing.Point(3, 141)
        Me.TlpProductCode.Name = "TlpProductCode"
        Me.TlpProductCode.RowCount = 1
        Me.TlpProductCode.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProductCode.Size = New System.Drawing.Size(357, 40)
        Me.TlpProductCode.TabIndex = 23
        '
        'CmbProductCode
        '
        Me.CmbProductCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbProductCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbProductCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProductCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbProductCode.DataSource = Me.ProductsBindingSource
        Me.CmbProductCode.DisplayMember = "Code"
        Me.CmbProductCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbProductCode.ForeColor = System.Drawing.Color.White
        Me.CmbProductCode.FormattingEnabled = True
        Me.CmbProductCode.Location = New System.Drawing.Point(91, 9)
        Me.CmbProductCode.Name = "CmbProductCode"
        Me.CmbProductCode.Size = New System.Drawing.Size(253, 21)
        Me.CmbProductCode.TabIndex = 5
        Me.CmbProductCode.ValueMember = "Code"
        '
        'ChbProduct
        '
        Me.ChbProduct.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbProduct.AutoSize = True
        Me.ChbProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbProduct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbProduct.Location = New System.Drawing.Point(13, 11)
        Me.ChbProduct.Name = "ChbProduct"
        Me.ChbProduct.Size = New System.Drawing.Size(72, 18)
        Me.ChbProduct.TabIndex = 16
        Me.ChbProduct.Text = "Prodotto"
        Me.ChbProduct.ThreeState = True
        Me.ChbProduct.UseVisualStyleBackColor = True
        '
        'TlpPerUnit
        '
        Me.TlpPerUnit.ColumnCount = 5
        Me.TlpPerUnit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpPerUnit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpPerUnit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpPerUnit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TlpPerUnit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TlpPerUnit.Controls.Add(Me.CmbPerUnit, 2, 0)
        Me.TlpPerUnit.Controls.Add(Me.ChbPerUnit, 1, 0)
        Me.TlpPerUnit.Controls.Add(Me.ChbQuantity, 4, 0)
        Me.TlpPerUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpPerUnit.Location = New System.Drawing.Point(366, 49)
        Me.TlpPerUnit.Name = "TlpPerUnit"
        Me.TlpPerUnit.RowCount = 1
        Me.TlpPerUnit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpPerUnit.Size = New System.Drawing.Size(357, 40)
        Me.TlpPerUnit.TabIndex = 20
        '
        'CmbPerUnit
        '
        Me.CmbPerUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbPerUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPerUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbPerUnit.ForeColor = System.Drawing.Color.White
        Me.CmbPerUnit.FormattingEnabled = True
        Me.CmbPerUnit.Items.AddRange(New Object() {"PESO", "CORPO"})
        Me.CmbPerUnit.Location = New System.Drawing.Point(105, 9)
        Me.CmbPerUnit.Name = "CmbPerUnit"
        Me.CmbPerUnit.Size = New System.Drawing.Size(134, 21)
        Me.CmbPerUnit.TabIndex = 5
        '
        'ChbPerUnit
        '
        Me.ChbPerUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbPerUnit.AutoSize = True
        Me.ChbPerUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbPerUnit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbPerUnit.Location = New System.Drawing.Point(13, 11)
        Me.ChbPerUnit.Name = "ChbPerUnit"
        Me.ChbPerUnit.Size = New System.Drawing.Size(86, 18)
        Me.ChbPerUnit.TabIndex = 16
        Me.ChbPerUnit.Text = "Corpo/Peso"
        Me.ChbPerUnit.ThreeState = True
        Me.ChbPerUnit.UseVisualStyleBackColor = True
        '
        'ChbQuantity
        '
        Me.ChbQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbQuantity.AutoSize = True
        Me.ChbQuantity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbQuantity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbQuantity.Location = New System.Drawing.Point(260, 11)
        Me.ChbQuantity.Name = "ChbQuantity"
        Me.ChbQuantity.Size = New System.Drawing.Size(67, 18)
        Me.ChbQuantity.TabIndex = 18
        Me.ChbQuantity.Text = "N° Pezzi"
        Me.ChbQuantity.UseVisualStyleBackColor = True
        '
        'TlpUser
        '
        Me.TlpUser.ColumnCount = 4
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpUser.Controls.Add(Me.CmbUser, 2, 0)
        Me.TlpUser.Controls.Add(Me.ChbUser, 1, 0)
        Me.TlpUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpUser.Location = New System.Drawing.Point(3, 49)
        Me.TlpUser.Name = "TlpUser"
        Me.TlpUser.RowCount = 1
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpUser.Size = New System.Drawing.Size(357, 40)
        Me.TlpUser.TabIndex = 19
        '
        'CmbUser
        '
        Me.CmbUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbUser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbUser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbUser.ForeColor = System.Drawing.Color.White
        Me.CmbUser.FormattingEnabled = True
        Me.CmbUser.Location = New System.Drawing.Point(81, 9)
        Me.CmbUser.Name = "CmbUser"
        Me.CmbUser.Size = New System.Drawing.Size(263, 21)
        Me.CmbUser.TabIndex = 5
        '
        'ChbUser
        '
        Me.ChbUser.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbUser.AutoSize = True
        Me.ChbUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbUser.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbUser.Location = New System.Drawing.Point(13, 11)
        Me.ChbUser.Name = "ChbUser"
        Me.ChbUser.Size = New System.Drawing.Size(62, 18)
        Me.ChbUser.TabIndex = 16
        Me.ChbUser.Text = "Utente"
        Me.ChbUser.ThreeState = True
        Me.ChbUser.UseVisualStyleBackColor = True
        '
        'TlpScale
        '
        Me.TlpScale.ColumnCount = 4
        Me.TlpScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpScale.Controls.Add(Me.CmbScale, 2, 0)
        Me.TlpScale.Controls.Add(Me.ChbDevice, 1, 0)
        Me.TlpScale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpScale.Location = New System.Drawing.Point(3, 3)
        Me.TlpScale.Name = "TlpScale"
        Me.TlpScale.RowCount = 1
        Me.TlpScale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpScale.Size = New System.Drawing.Size(357, 40)
        Me.TlpScale.TabIndex = 17
        '
        'CmbScale
        '
        Me.CmbScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbScale.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbScale.DataSource = Me.DevicesBindingSource
        Me.CmbScale.DisplayMember = "Name"
        Me.CmbScale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbScale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbScale.ForeColor = System.Drawing.Color.White
        Me.CmbScale.FormattingEnabled = True
        Me.CmbScale.Location = New System.Drawing.Point(98, 9)
        Me.CmbScale.Name = "CmbScale"
        Me.CmbScale.Size = New System.Drawing.Size(246, 21)
        Me.CmbScale.TabIndex = 5
        Me.CmbScale.ValueMember = "ID"
        '
        'DevicesBindingSource
        '
        Me.DevicesBindingSource.DataMember = "Devices"
        Me.DevicesBindingSource.DataSource = Me.DataSetMain
        '
        'ChbDevice
        '
        Me.ChbDevice.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbDevice.AutoSize = True
        Me.ChbDevice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbDevice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbDevice.Location = New System.Drawing.Point(13, 11)
        Me.ChbDevice.Name = "ChbDevice"
        Me.ChbDevice.Size = New System.Drawing.Size(79, 18)
        Me.ChbDevice.TabIndex = 16
        Me.ChbDevice.Text = "Dispositivo"
        Me.ChbDevice.ThreeState = True
        Me.ChbDevice.UseVisualStyleBackColor = True
        '
        'TlpInOut
        '
        Me.TlpInOut.ColumnCount = 5
        Me.TlpInOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpInOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpInOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpInOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TlpInOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TlpInOut.Controls.Add(Me.ChbProgressive, 4, 0)
        Me.TlpInOut.Controls.Add(Me.CmbInOut, 2, 0)
        Me.TlpInOut.Controls.Add(Me.ChbInOut, 1, 0)
        Me.TlpInOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpInOut.Location = New System.Drawing.Point(366, 3)
        Me.TlpInOut.Name = "TlpInOut"
        Me.TlpInOut.RowCount = 1
        Me.TlpInOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpInOut.Size = New System.Drawing.Size(357, 40)
        Me.TlpInOut.TabIndex = 18
        '
        'ChbProgressive
        '
        Me.ChbProgressive.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbProgressive.AutoSize = True
        Me.ChbProgressive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbProgressive.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbProgressive.Location = New System.Drawing.Point(260, 11)
        Me.ChbProgressive.Name = "ChbProgressive"
        Me.ChbProgressive.Size = New System.Drawing.Size(75, 18)
        Me.ChbProgressive.TabIndex = 20
        Me.ChbProgressive.Text = "ID Pesata"
        Me.ChbProgressive.UseVisualStyleBackColor = True
        '
        'CmbInOut
        '
        Me.CmbInOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbInOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbInOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbInOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbInOut.ForeColor = System.Drawing.Color.White
        Me.CmbInOut.FormattingEnabled = True
        Me.CmbInOut.Items.AddRange(New Object() {"<nessuno>", "INGRESSO", "USCITA"})
        Me.CmbInOut.Location = New System.Drawing.Point(125, 9)
        Me.CmbInOut.Name = "CmbInOut"
        Me.CmbInOut.Size = New System.Drawing.Size(114, 21)
        Me.CmbInOut.TabIndex = 5
        '
        'ChbInOut
        '
        Me.ChbInOut.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbInOut.AutoSize = True
        Me.ChbInOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbInOut.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbInOut.Location = New System.Drawing.Point(13, 11)
        Me.ChbInOut.Name = "ChbInOut"
        Me.ChbInOut.Size = New System.Drawing.Size(106, 18)
        Me.ChbInOut.TabIndex = 16
        Me.ChbInOut.Text = "Ingresso/Uscita"
        Me.ChbInOut.ThreeState = True
        Me.ChbInOut.UseVisualStyleBackColor = True
        '
        'TlpCategory
        '
        Me.TlpCategory.ColumnCount = 4
        Me.TlpCategory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpCategory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpCategory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCategory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpCategory.Controls.Add(Me.CmbCategory, 2, 0)
        Me.TlpCategory.Controls.Add(Me.ChbCategory, 1, 0)
        Me.TlpCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpCategory.Location = New System.Drawing.Point(3, 95)
        Me.TlpCategory.Name = "TlpCategory"
        Me.TlpCategory.RowCount = 1
        Me.TlpCategory.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCategory.Size = New System.Drawing.Size(357, 40)
        Me.TlpCategory.TabIndex = 22
        '
        'CmbCategory
        '
        Me.CmbCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCategory.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CmbCategory.DataSource = Me.CategoriesBindingSource
        Me.CmbCategory.DisplayMember = "Name"
        Me.CmbCategory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbCategory.ForeColor = System.Drawing.Color.White
        Me.CmbCategory.FormattingEnabled = True
        Me.CmbCategory.Location = New System.Drawing.Point(93, 9)
        Me.CmbCategory.Name = "CmbCategory"
        Me.CmbCategory.Size = New System.Drawing.Size(251, 21)
        Me.CmbCategory.TabIndex = 5
        Me.CmbCategory.ValueMember = "Name"
        '
        'CategoriesBindingSource
        '
        Me.CategoriesBindingSource.DataMember = "Categories"
        Me.CategoriesBindingSource.DataSource = Me.DataSetMain
        Me.CategoriesBindingSource.Filter = "(ID > 0) AND (Name <> '')"
        '
        'ChbCategory
        '
        Me.ChbCategory.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbCategory.AutoSize = True
        Me.ChbCategory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChbCategory.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbCategory.Location = New System.Drawing.Point(13, 11)
        Me.ChbCategory.Name = "ChbCategory"
        Me.ChbCategory.Size = New System.Drawing.Size(74, 18)
        Me.ChbCategory.TabIndex = 16
        Me.ChbCategory.Text = "Categoria"
        Me.ChbCategory.ThreeState = True
        Me.ChbCategory.UseVisualStyleBackColor = True
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.DataSetMain
        Me.TransactionsBindingSource.Filter = ""
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'CategoriesTableAdapter
        '
        Me.CategoriesTableAdapter.ClearBeforeFill = True
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'FreetextBindingSource
        '
        Me.FreetextBindingSource.DataMember = "Freetext"
        Me.FreetextBindingSource.DataSource = Me.DataSetMain
        Me.FreetextBindingSource.Filter = ""
        '
        'FreetextTableAdapter
        '
        Me.FreetextTableAdapter.ClearBeforeFill = True
        '
        'DevicesTableAdapter
        '
        Me.DevicesTableAdapter.ClearBeforeFill = True
        '
        'FormFiltraPesate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(796, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.ChbDescrIndeterminated)
        Me.Controls.Add(Me.ChbDescrChecked)
        Me.Controls.Add(Me.ChbDescrUnchecked)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GrbMain)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFiltraPesate"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ricerca Dati"
        Me.GrbMain.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.TlpFreetext01.ResumeLayout(False)
        Me.TlpFreetext01.PerformLayout()
        Me.TlpFreetext06.ResumeLayout(False)
        Me.TlpFreetext06.PerformLayout()
        Me.TlpFreetext02.ResumeLayout(False)
        Me.TlpFreetext02.PerformLayout()
        Me.TlpFreetext07.ResumeLayout(False)
        Me.TlpFreetext07.PerformLayout()
        Me.TlpFreetext03.ResumeLayout(False)
        Me.TlpFreetext03.PerformLayout()
        Me.TlpFreetext08.ResumeLayout(False)
        Me.TlpFreetext08.PerformLayout()
        Me.TlpFreetext04.ResumeLayout(False)
        Me.TlpFreetext04.PerformLayout()
        Me.TlpFreetext09.ResumeLayout(False)
        Me.TlpFreetext09.PerformLayout()
        Me.TlpFreetext05.ResumeLayout(False)
        Me.TlpFreetext05.PerformLayout()
        Me.TlpFreetext10.ResumeLayout(False)
        Me.TlpFreetext10.PerformLayout()
        Me.TlpMain.ResumeLayout(False)
        Me.TlpDataValues.ResumeLayout(False)
        Me.TlpDataValues.PerformLayout()
        Me.TlpCustomerName.ResumeLayout(False)
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpCustomerCode.ResumeLayout(False)
        Me.TlpCustomerCode.PerformLayout()
        Me.TlpProductName.ResumeLayout(False)
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpProductCode.ResumeLayout(False)
        Me.TlpProductCode.PerformLayout()
        Me.TlpPerUnit.ResumeLayout(False)
        Me.TlpPerUnit.PerformLayout()
        Me.TlpUser.ResumeLayout(False)
        Me.TlpUser.PerformLayout()
        Me.TlpScale.ResumeLayout(False)
        Me.TlpScale.PerformLayout()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpInOut.ResumeLayout(False)
        Me.TlpInOut.PerformLayout()
        Me.TlpCategory.ResumeLayout(False)
        Me.TlpCategory.PerformLayout()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerShow As System.Windows.Forms.Timer
    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CategoriesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents GrbMain As System.Windows.Forms.GroupBox
    Friend WithEvents DataSetMain As PC_Trace.DataSetMain
    Friend WithEvents ProductsTableAdapter As PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
    Friend WithEvents CustomersTableAdapter As PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
    Friend WithEvents CategoriesTableAdapter As PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
    Friend WithEvents CmbScale As System.Windows.Forms.ComboBox
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChbDevice As System.Windows.Forms.CheckBox
    Friend WithEvents TlpScale As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpInOut As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbInOut As System.Windows.Forms.ComboBox
    Friend WithEvents ChbInOut As System.Windows.Forms.CheckBox
    Friend WithEvents TlpCategory As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChbCategory As System.Windows.Forms.CheckBox
    Friend WithEvents TlpDataValues As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChbNet As System.Windows.Forms.CheckBox
    Friend WithEvents TlpPerUnit As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChbPerUnit As System.Windows.Forms.CheckBox
    Friend WithEvents TlpUser As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents ChbUser As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext02 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext02 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext06 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext06 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext06 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext01 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext01 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpCustomerName As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbCustomerName As System.Windows.Forms.ComboBox
    Friend WithEvents TlpCustomerCode As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbCustomerCode As System.Windows.Forms.ComboBox
    Friend WithEvents ChbCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents TlpProductName As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbProductName As System.Windows.Forms.ComboBox
    Friend WithEvents TlpProductCode As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbProductCode As System.Windows.Forms.ComboBox
    Friend WithEvents ChbProduct As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext10 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext10 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext05 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext05 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext05 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext09 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext09 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext09 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext04 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext04 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext04 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext08 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext08 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext08 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext03 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext03 As System.Windows.Forms.CheckBox
    Friend WithEvents TlpFreetext07 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbFreetext07 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbFreetext07 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbPerUnit As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents ChbTare As System.Windows.Forms.CheckBox
    Friend WithEvents ChbPriceAmount As System.Windows.Forms.CheckBox
    Friend WithEvents ChbQuantity As System.Windows.Forms.CheckBox
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TransactionsTableAdapter As PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
    Friend WithEvents FreetextBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FreetextTableAdapter As PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DevicesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DevicesTableAdapter As PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
    Friend WithEvents ChbDescrUnchecked As System.Windows.Forms.CheckBox
    Friend WithEvents ChbDescrChecked As System.Windows.Forms.CheckBox
    Friend WithEvents ChbDescrIndeterminated As System.Windows.Forms.CheckBox
    Friend WithEvents ChbGross As System.Windows.Forms.CheckBox
    Friend WithEvents ChbProgressive As System.Windows.Forms.CheckBox
End Class
