Partial Class FormGiacenze
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGiacenze))
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GrbInput = New System.Windows.Forms.GroupBox
        Me.TlpInput = New System.Windows.Forms.TableLayoutPanel
        Me.PnlNavigatorInput = New System.Windows.Forms.Panel
        Me.TlpNavigatorInput = New System.Windows.Forms.TableLayoutPanel
        Me.BtnPreviewInput = New System.Windows.Forms.Button
        Me.BtnPrintInput = New System.Windows.Forms.Button
        Me.BtnUpInput = New System.Windows.Forms.Panel
        Me.LblTitleInput = New System.Windows.Forms.Label
        Me.TxbIdInput = New System.Windows.Forms.TextBox
        Me.BtnDownInput = New System.Windows.Forms.Panel
        Me.ChbOnlyManagedTransactions = New System.Windows.Forms.CheckBox
        Me.DataGridInput = New System.Windows.Forms.DataGridView
        Me.ColumnTotInputQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnTotInputNet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnTotInputTare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnTotInputAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputIdScale = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DevicesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InputDataSet = New PC_Trace.DataSetMain
        Me.ColumnInputPerUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputNet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputTare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputCategoryName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputProductName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext01 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext02 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext03 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext04 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext05 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext06 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext07 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext08 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext09 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputFreetext10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputCustomerCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputCustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputProgressive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnInputEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InputBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridOutput = New System.Windows.Forms.DataGridView
        Me.ColumnOutputDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputIdScale = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnOutputPerUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputNet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputTare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputCategoryName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputProductName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext01 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext02 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext03 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext04 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext05 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext06 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext07 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext08 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext09 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputFreetext10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputCustomerCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputCustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputProgressive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnOutputEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutputBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OutputDataSet = New PC_Trace.DataSetMain
        Me.PnlNavigatorOutput = New System.Windows.Forms.Panel
        Me.TlpNavigatorOutput = New System.Windows.Forms.TableLayoutPanel
        Me.BtnPreviewOutput = New System.Windows.Forms.Button
        Me.BtnPrintOutput = New System.Windows.Forms.Button
        Me.BtnUpOutput = New System.Windows.Forms.Panel
        Me.LblTitleOutput = New System.Windows.Forms.Label
        Me.TxbIdOutput = New System.Windows.Forms.TextBox
        Me.BtnDownOutput = New System.Windows.Forms.Panel
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.TxbStartDate = New System.Windows.Forms.TextBox
        Me.TxbEndDate = New System.Windows.Forms.TextBox
        Me.LblDescrEndDate = New System.Windows.Forms.Label
        Me.LblDescrStartDate = New System.Windows.Forms.Label
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.GrbOutput = New System.Windows.Forms.GroupBox
        Me.TlpOutput = New System.Windows.Forms.TableLayoutPanel
        Me.PnlFilters = New System.Windows.Forms.Panel
        Me.TlpFilters = New System.Windows.Forms.TableLayoutPanel
        Me.BtnPreview = New System.Windows.Forms.Button
        Me.LblDescrGroupBy = New System.Windows.Forms.Label
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.CmbGroupRecords = New System.Windows.Forms.ComboBox
        Me.BtnHideProducts = New System.Windows.Forms.Button
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TransactionsTableAdapter = New PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
        Me.FreetextBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FreetextTableAdapter = New PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
        Me.DevicesTableAdapter = New PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsTableAdapter = New PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
        Me.GrbInput.SuspendLayout()
        Me.TlpInput.SuspendLayout()
        Me.PnlNavigatorInput.SuspendLayout()
        Me.TlpNavigatorInput.SuspendLayout()
        CType(Me.DataGridInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlNavigatorOutput.SuspendLayout()
        Me.TlpNavigatorOutput.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.GrbOutput.SuspendLayout()
        Me.TlpOutput.SuspendLayout()
        Me.PnlFilters.SuspendLayout()
        Me.TlpFilters.SuspendLayout()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrbInput
        '
        Me.GrbInput.Controls.Add(Me.TlpInput)
        Me.GrbInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrbInput.Location = New System.Drawing.Point(6, 28)
        Me.GrbInput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbInput.Name = "GrbInput"
        Me.GrbInput.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbInput.Size = New System.Drawing.Size(722, 159)
        Me.GrbInput.TabIndex = 7
        Me.GrbInput.TabStop = False
        '
        'TlpInput
        '
        Me.TlpInput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TlpInput.ColumnCount = 1
        Me.TlpInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpInput.Controls.Add(Me.PnlNavigatorInput, 0, 0)
        Me.TlpInput.Controls.Add(Me.DataGridInput, 0, 1)
        Me.TlpInput.Location = New System.Drawing.Point(3, 9)
        Me.TlpInput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpInput.Name = "TlpInput"
        Me.TlpInput.RowCount = 2
        Me.TlpInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TlpInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpInput.Size = New System.Drawing.Size(716, 147)
        Me.TlpInput.TabIndex = 1
        '
        'PnlNavigatorInput
        '
        Me.PnlNavigatorInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlNavigatorInput.Controls.Add(Me.TlpNavigatorInput)
        Me.PnlNavigatorInput.Location = New System.Drawing.Point(3, 0)
        Me.PnlNavigatorInput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlNavigatorInput.Name = "PnlNavigatorInput"
        Me.PnlNavigatorInput.Size = New System.Drawing.Size(710, 26)
        Me.PnlNavigatorInput.TabIndex = 11
        '
        'TlpNavigatorInput
        '
        Me.TlpNavigatorInput.ColumnCount = 10
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TlpNavigatorInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpNavigatorInput.Controls.Add(Me.BtnPreviewInput, 7, 0)
        Me.TlpNavigatorInput.Controls.Add(Me.BtnPrintInput, 6, 0)
        Me.TlpNavigatorInput.Controls.Add(Me.BtnUpInput, 0, 0)
        Me.TlpNavigatorInput.Controls.Add(Me.LblTitleInput, 4, 0)
        Me.TlpNavigatorInput.Controls.Add(Me.TxbIdInput, 1, 0)
        Me.TlpNavigatorInput.Controls.Add(Me.BtnDownInput, 2, 0)
        Me.TlpNavigatorInput.Controls.Add(Me.ChbOnlyManagedTransactions, 9, 0)
        Me.TlpNavigatorInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpNavigatorInput.Location = New System.Drawing.Point(0, 0)
        Me.TlpNavigatorInput.Name = "TlpNavigatorInput"
        Me.TlpNavigatorInput.RowCount = 1
        Me.TlpNavigatorInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpNavigatorInput.Size = New System.Drawing.Size(710, 26)
        Me.TlpNavigatorInput.TabIndex = 3
        '
        'BtnPreviewInput
        '
        Me.BtnPreviewInput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnPreviewInput.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnPreviewInput.FlatAppearance.BorderSize = 0
        Me.BtnPreviewInput.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnPreviewInput.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnPreviewInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviewInput.Image = CType(resources.GetObject("BtnPreviewInput.Image"), System.Drawing.Image)
        Me.BtnPreviewInput.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPreviewInput.Location = New System.Drawing.Point(294, 1)
        Me.BtnPreviewInput.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPreviewInput.Name = "BtnPreviewInput"
        Me.BtnPreviewInput.Size = New System.Drawing.Size(25, 24)
        Me.BtnPreviewInput.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.BtnPreviewInput, "Anteprima di stampa")
        Me.BtnPreviewInput.UseVisualStyleBackColor = True
        '
        'BtnPrintInput
        '
        Me.BtnPrintInput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnPrintInput.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnPrintInput.FlatAppearance.BorderSize = 0
        Me.BtnPrintInput.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnPrintInput.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnPrintInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrintInput.Image = CType(resources.GetObject("BtnPrintInput.Image"), System.Drawing.Image)
        Me.BtnPrintInput.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPrintInput.Location = New System.Drawing.Point(269, 1)
        Me.BtnPrintInput.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrintInput.Name = "BtnPrintInput"
        Me.BtnPrintInput.Size = New System.Drawing.Size(25, 24)
        Me.BtnPrintInput.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.BtnPrintInput, "Stampa")
        Me.BtnPrintInput.UseVisualStyleBackColor = True
        '
        'BtnUpInput
        '
        Me.BtnUpInput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnUpInput.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUpInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUpInput.Location = New System.Drawing.Point(1, 1)
        Me.BtnUpInput.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.BtnUpInput.Name = "BtnUpInput"
        Me.BtnUpInput.Size = New System.Drawing.Size(24, 24)
        Me.BtnUpInput.TabIndex = 0
        '
        'LblTitleInput
        '
        Me.LblTitleInput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTitleInput.AutoEllipsis = True
        Me.LblTitleInput.AutoSize = True
        Me.LblTitleInput.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitleInput.ForeColor = System.Drawing.Color.White
        Me.LblTitleInput.Location = New System.Drawing.Point(100, 6)
        Me.LblTitleInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitleInput.Name = "LblTitleInput"
        Me.LblTitleInput.Size = New System.Drawing.Size(156, 14)
        Me.LblTitleInput.TabIndex = 1
        Me.LblTitleInput.Text = "Transazioni in INGRESSO"
        '
        'TxbIdInput
        '
        Me.TxbIdInput.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TxbIdInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TxbIdInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIdInput.ForeColor = System.Drawing.Color.White
        Me.TxbIdInput.Location = New System.Drawing.Point(29, 5)
        Me.TxbIdInput.MaxLength = 5
        Me.TxbIdInput.Name = "TxbIdInput"
        Me.TxbIdInput.Size = New System.Drawing.Size(34, 15)
        Me.TxbIdInput.TabIndex = 1
        Me.TxbIdInput.Text = "001"
        Me.TxbIdInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDownInput
        '
        Me.BtnDownInput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnDownInput.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDownInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDownInput.Location = New System.Drawing.Point(67, 1)
        Me.BtnDownInput.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.BtnDownInput.Name = "BtnDownInput"
        Me.BtnDownInput.Size = New System.Drawing.Size(24, 24)
        Me.BtnDownInput.TabIndex = 2
        '
        'ChbOnlyManagedTransactions
        '
        Me.ChbOnlyManagedTransactions.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbOnlyManagedTransactions.AutoSize = True
        Me.ChbOnlyManagedTransactions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChbOnlyManagedTransactions.ForeColor = System.Drawing.Color.White
        Me.ChbOnlyManagedTransactions.Location = New System.Drawing.Point(337, 5)
        Me.ChbOnlyManagedTransactions.Margin = New System.Windows.Forms.Padding(3, 2, 3, 0)
        Me.ChbOnlyManagedTransactions.Name = "ChbOnlyManagedTransactions"
        Me.ChbOnlyManagedTransactions.Size = New System.Drawing.Size(270, 17)
        Me.ChbOnlyManagedTransactions.TabIndex = 28
        Me.ChbOnlyManagedTransactions.Text = "Mostra solo transazioni evase tramite lettore ottico"
        Me.ChbOnlyManagedTransactions.UseVisualStyleBackColor = True
        '
        'DataGridInput
        '
        Me.DataGridInput.AllowUserToAddRows = False
        Me.DataGridInput.AllowUserToDeleteRows = False
        Me.DataGridInput.AllowUserToOrderColumns = True
        Me.DataGridInput.AllowUserToResizeRows = False
        Me.DataGridInput.AutoGenerateColumns = False
        Me.DataGridInput.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.DataGridInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridInput.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(100, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridInput.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridInput.ColumnHeadersHeight = 25
        Me.DataGridInput.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridInput.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnTotInputQuantity, Me.ColumnTotInputNet, Me.ColumnTotInputTare, Me.ColumnTotInputAmount, Me.ColumnInputDateTime, Me.ColumnInputIdScale, Me.ColumnInputPerUnit, Me.ColumnInputQuantity, Me.ColumnInputNet, Me.ColumnInputTare, Me.ColumnInputPrice, Me.ColumnInputAmount, Me.ColumnInputCategoryName, Me.ColumnInputProductCode, Me.ColumnInputProductName, Me.ColumnInputFreetext01, Me.ColumnInputFreetext02, Me.ColumnInputFreetext03, Me.ColumnInputFreetext04, Me.ColumnInputFreetext05, Me.ColumnInputFreetext06, Me.ColumnInputFreetext07, Me.ColumnInputFreetext08, Me.ColumnInputFreetext09, Me.ColumnInputFreetext10, Me.ColumnInputCustomerCode, Me.ColumnInputCustomerName, Me.ColumnInputProgressive, Me.ColumnInputEmpty})
        Me.DataGridInput.DataSource = Me.InputBindingSource
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(180, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(35, Byte), Integer))
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(65, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridInput.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridInput.EnableHeadersVisualStyles = False
        Me.DataGridInput.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridInput.Location = New System.Drawing.Point(3, 26)
        Me.DataGridInput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.DataGridInput.Name = "DataGridInput"
        Me.DataGridInput.ReadOnly = True
        Me.DataGridInput.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(180, Byte), Integer))
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(35, Byte), Integer))
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(65, Byte), Integer))
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridInput.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridInput.RowHeadersWidth = 25
        Me.DataGridInput.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridInput.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridInput.Size = New System.Drawing.Size(710, 118)
        Me.DataGridInput.TabIndex = 10
        '
        'ColumnTotInputQuantity
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.ColumnTotInputQuantity.DataPropertyName = "IN_Quantity"
        Me.ColumnTotInputQuantity.DefaultCellStyle = DataGridViewCellStyle32
        Me.ColumnTotInputQuantity.HeaderText = "Colli (Ingresso)"
        Me.ColumnTotInputQuantity.MinimumWidth = 10
        Me.ColumnTotInputQuantity.Name = "ColumnTotInputQuantity"
        Me.ColumnTotInputQuantity.ReadOnly = True
        Me.ColumnTotInputQuantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnTotInputQuantity.Visible = False
        Me.ColumnTotInputQuantity.Width = 80
        '
        'ColumnTotInputNet
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.ColumnTotInputNet.DataPropertyName = "IN_Net"
        Me.ColumnTotInputNet.DefaultCellStyle = DataGridViewCellStyle33
        Me.ColumnTotInputNet.HeaderText = "Netto (Ingresso)"
        Me.ColumnTotInputNet.MinimumWidth = 10
        Me.ColumnTotInputNet.Name = "ColumnTotInputNet"
        Me.ColumnTotInputNet.ReadOnly = True
        Me.ColumnTotInputNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnTotInputNet.Visible = False
        Me.ColumnTotInputNet.Width = 90
        '
        'ColumnTotInputTare
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.ColumnTotInputTare.DataPropertyName = "IN_Tare"
        Me.ColumnTotInputTare.DefaultCellStyle = DataGridViewCellStyle34
        Me.ColumnTotInputTare.HeaderText = "Tara (Ingresso)"
        Me.ColumnTotInputTare.MinimumWidth = 10
        Me.ColumnTotInputTare.Name = "ColumnTotInputTare"
        Me.ColumnTotInputTare.ReadOnly = True
        Me.ColumnTotInputTare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnTotInputTare.Visible = False
        Me.ColumnTotInputTare.Width = 70
        '
        'ColumnTotInputAmount
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.ColumnTotInputAmount.DataPropertyName = "IN_Amount"
        Me.ColumnTotInputAmount.DefaultCellStyle = DataGridViewCellStyle35
        Me.ColumnTotInputAmount.HeaderText = "Importo (Ingresso)"
        Me.ColumnTotInputAmount.MinimumWidth = 10
        Me.ColumnTotInputAmount.Name = "ColumnTotInputAmount"
        Me.ColumnTotInputAmount.ReadOnly = True
        Me.ColumnTotInputAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnTotInputAmount.Visible = False
        Me.ColumnTotInputAmount.Width = 60
        '
        'ColumnInputDateTime
        '
        Me.ColumnInputDateTime.DataPropertyName = "DateTime"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputDateTime.DefaultCellStyle = DataGridViewCellStyle36
        Me.ColumnInputDateTime.HeaderText = "Data/Ora"
        Me.ColumnInputDateTime.MinimumWidth = 10
        Me.ColumnInputDateTime.Name = "ColumnInputDateTime"
        Me.ColumnInputDateTime.ReadOnly = True
        Me.ColumnInputDateTime.Width = 90
        '
        'ColumnInputIdScale
        '
        Me.ColumnInputIdScale.DataPropertyName = "IdScale"
        Me.ColumnInputIdScale.DataSource = Me.DevicesBindingSource
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputIdScale.DefaultCellStyle = DataGridViewCellStyle37
        Me.ColumnInputIdScale.DisplayMember = "Name"
        Me.ColumnInputIdScale.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.ColumnInputIdScale.DisplayStyleForCurrentCellOnly = True
        Me.ColumnInputIdScale.HeaderText = "Dispositivo"
        Me.ColumnInputIdScale.MinimumWidth = 10
        Me.ColumnInputIdScale.Name = "ColumnInputIdScale"
        Me.ColumnInputIdScale.ReadOnly = True
        Me.ColumnInputIdScale.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnInputIdScale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnInputIdScale.ValueMember = "ID"
        Me.ColumnInputIdScale.Width = 85
        '
        'DevicesBindingSource
        '
        Me.DevicesBindingSource.DataMember = "Devices"
        Me.DevicesBindingSource.DataSource = Me.InputDataSet
        '
        'InputDataSet
        '
        Me.InputDataSet.DataSetName = "DataSetMain"
        Me.InputDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ColumnInputPerUnit
        '
        Me.ColumnInputPerUnit.DataPropertyName = "PerUnit"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputPerUnit.DefaultCellStyle = DataGridViewCellStyle38
        Me.ColumnInputPerUnit.HeaderText = "Tipo"
        Me.ColumnInputPerUnit.MinimumWidth = 10
        Me.ColumnInputPerUnit.Name = "ColumnInputPerUnit"
        Me.ColumnInputPerUnit.ReadOnly = True
        Me.ColumnInputPerUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnInputPerUnit.Width = 50
        '
        'ColumnInputQuantity
        '
        Me.ColumnInputQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputQuantity.DefaultCellStyle = DataGridViewCellStyle39
        Me.ColumnInputQuantity.HeaderText = "Colli"
        Me.ColumnInputQuantity.MinimumWidth = 10
        Me.ColumnInputQuantity.Name = "ColumnInputQuantity"
        Me.ColumnInputQuantity.ReadOnly = True
        Me.ColumnInputQuantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnInputQuantity.Width = 80
        '
        'ColumnInputNet
        '
        Me.ColumnInputNet.DataPropertyName = "Net"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnInputNet.DefaultCellStyle = DataGridViewCellStyle40
        Me.ColumnInputNet.HeaderText = "Netto (kg)"
        Me.ColumnInputNet.MinimumWidth = 10
        Me.ColumnInputNet.Name = "ColumnInputNet"
        Me.ColumnInputNet.ReadOnly = True
        Me.ColumnInputNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnInputNet.Width = 90
        '
        'ColumnInputTare
        '
        Me.ColumnInputTare.DataPropertyName = "Tare"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnInputTare.DefaultCellStyle = DataGridViewCellStyle41
        Me.ColumnInputTare.HeaderText = "Tara (kg)"
        Me.ColumnInputTare.MinimumWidth = 10
        Me.ColumnInputTare.Name = "ColumnInputTare"
        Me.ColumnInputTare.ReadOnly = True
        Me.ColumnInputTare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnInputTare.Width = 70
        '
        'ColumnInputPrice
        '
        Me.ColumnInputPrice.DataPropertyName = "Price"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnInputPrice.DefaultCellStyle = DataGridViewCellStyle42
        Me.ColumnInputPrice.HeaderText = "Prezzo"
        Me.ColumnInputPrice.MinimumWidth = 10
        Me.ColumnInputPrice.Name = "ColumnInputPrice"
        Me.ColumnInputPrice.ReadOnly = True
        Me.ColumnInputPrice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnInputPrice.Width = 50
        '
        'ColumnInputAmount
        '
        Me.ColumnInputAmount.DataPropertyName = "Amount"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnInputAmount.DefaultCellStyle = DataGridViewCellStyle43
        Me.ColumnInputAmount.HeaderText = "Importo"
        Me.ColumnInputAmount.MinimumWidth = 10
        Me.ColumnInputAmount.Name = "ColumnInputAmount"
        Me.ColumnInputAmount.ReadOnly = True
        Me.ColumnInputAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnInputAmount.Width = 60
        '
        'ColumnInputCategoryName
        '
        Me.ColumnInputCategoryName.DataPropertyName = "CategoryName"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputCategoryName.DefaultCellStyle = DataGridViewCellStyle44
        Me.ColumnInputCategoryName.HeaderText = "Categoria"
        Me.ColumnInputCategoryName.MinimumWidth = 10
        Me.ColumnInputCategoryName.Name = "ColumnInputCategoryName"
        Me.ColumnInputCategoryName.ReadOnly = True
        Me.ColumnInputCategoryName.Width = 120
        '
        'ColumnInputProductCode
        '
        Me.ColumnInputProductCode.DataPropertyName = "ProductCode"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputProductCode.DefaultCellStyle = DataGridViewCellStyle45
        Me.ColumnInputProductCode.HeaderText = "Codice prodotto"
        Me.ColumnInputProductCode.MinimumWidth = 10
        Me.ColumnInputProductCode.Name = "ColumnInputProductCode"
        Me.ColumnInputProductCode.ReadOnly = True
        Me.ColumnInputProductCode.Width = 80
        '
        'ColumnInputProductName
        '
        Me.ColumnInputProductName.DataPropertyName = "ProductName"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnInputProductName.DefaultCellStyle = DataGridViewCellStyle46
        Me.ColumnInputProductName.HeaderText = "Prodotto"
        Me.ColumnInputProductName.MinimumWidth = 10
        Me.ColumnInputProductName.Name = "ColumnInputProductName"
        Me.ColumnInputProductName.ReadOnly = True
        Me.ColumnInputProductName.Width = 140
        '
        'ColumnInputFreetext01
        '
        Me.ColumnInputFreetext01.DataPropertyName = "Freetext01"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext01.DefaultCellStyle = DataGridViewCellStyle47
        Me.ColumnInputFreetext01.HeaderText = "Freetext01"
        Me.ColumnInputFreetext01.MinimumWidth = 10
        Me.ColumnInputFreetext01.Name = "ColumnInputFreetext01"
        Me.ColumnInputFreetext01.ReadOnly = True
        Me.ColumnInputFreetext01.Width = 200
        '
        'ColumnInputFreetext02
        '
        Me.ColumnInputFreetext02.DataPropertyName = "Freetext02"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext02.DefaultCellStyle = DataGridViewCellStyle48
        Me.ColumnInputFreetext02.HeaderText = "Freetext02"
        Me.ColumnInputFreetext02.MinimumWidth = 10
        Me.ColumnInputFreetext02.Name = "ColumnInputFreetext02"
        Me.ColumnInputFreetext02.ReadOnly = True
        Me.ColumnInputFreetext02.Width = 200
        '
        'ColumnInputFreetext03
        '
        Me.ColumnInputFreetext03.DataPropertyName = "Freetext03"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext03.DefaultCellStyle = DataGridViewCellStyle49
        Me.ColumnInputFreetext03.HeaderText = "Freetext03"
        Me.ColumnInputFreetext03.MinimumWidth = 10
        Me.ColumnInputFreetext03.Name = "ColumnInputFreetext03"
        Me.ColumnInputFreetext03.ReadOnly = True
        Me.ColumnInputFreetext03.Width = 200
        '
        'ColumnInputFreetext04
        '
        Me.ColumnInputFreetext04.DataPropertyName = "Freetext04"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext04.DefaultCellStyle = DataGridViewCellStyle50
        Me.ColumnInputFreetext04.HeaderText = "Freetext04"
        Me.ColumnInputFreetext04.MinimumWidth = 10
        Me.ColumnInputFreetext04.Name = "ColumnInputFreetext04"
        Me.ColumnInputFreetext04.ReadOnly = True
        Me.ColumnInputFreetext04.Width = 200
        '
        'ColumnInputFreetext05
        '
        Me.ColumnInputFreetext05.DataPropertyName = "Freetext05"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext05.DefaultCellStyle = DataGridViewCellStyle51
        Me.ColumnInputFreetext05.HeaderText = "Freetext05"
        Me.ColumnInputFreetext05.MinimumWidth = 10
        Me.ColumnInputFreetext05.Name = "ColumnInputFreetext05"
        Me.ColumnInputFreetext05.ReadOnly = True
        Me.ColumnInputFreetext05.Width = 200
        '
        'ColumnInputFreetext06
        '
        Me.ColumnInputFreetext06.DataPropertyName = "Freetext06"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext06.DefaultCellStyle = DataGridViewCellStyle52
        Me.ColumnInputFreetext06.HeaderText = "Freetext06"
        Me.ColumnInputFreetext06.MinimumWidth = 10
        Me.ColumnInputFreetext06.Name = "ColumnInputFreetext06"
        Me.ColumnInputFreetext06.ReadOnly = True
        Me.ColumnInputFreetext06.Width = 200
        '
        'ColumnInputFreetext07
        '
        Me.ColumnInputFreetext07.DataPropertyName = "Freetext07"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext07.DefaultCellStyle = DataGridViewCellStyle53
        Me.ColumnInputFreetext07.HeaderText = "Freetext07"
        Me.ColumnInputFreetext07.MinimumWidth = 10
        Me.ColumnInputFreetext07.Name = "ColumnInputFreetext07"
        Me.ColumnInputFreetext07.ReadOnly = True
        Me.ColumnInputFreetext07.Width = 200
        '
        'ColumnInputFreetext08
        '
        Me.ColumnInputFreetext08.DataPropertyName = "Freetext08"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext08.DefaultCellStyle = DataGridViewCellStyle54
        Me.ColumnInputFreetext08.HeaderText = "Freetext08"
        Me.ColumnInputFreetext08.MinimumWidth = 10
        Me.ColumnInputFreetext08.Name = "ColumnInputFreetext08"
        Me.ColumnInputFreetext08.ReadOnly = True
        Me.ColumnInputFreetext08.Width = 200
        '
        'ColumnInputFreetext09
        '
        Me.ColumnInputFreetext09.DataPropertyName = "Freetext09"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext09.DefaultCellStyle = DataGridViewCellStyle55
        Me.ColumnInputFreetext09.HeaderText = "Freetext09"
        Me.ColumnInputFreetext09.MinimumWidth = 10
        Me.ColumnInputFreetext09.Name = "ColumnInputFreetext09"
        Me.ColumnInputFreetext09.ReadOnly = True
        Me.ColumnInputFreetext09.Width = 200
        '
        'ColumnInputFreetext10
        '
        Me.ColumnInputFreetext10.DataPropertyName = "Freetext10"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputFreetext10.DefaultCellStyle = DataGridViewCellStyle56
        Me.ColumnInputFreetext10.HeaderText = "Freetext10"
        Me.ColumnInputFreetext10.MinimumWidth = 10
        Me.ColumnInputFreetext10.Name = "ColumnInputFreetext10"
        Me.ColumnInputFreetext10.ReadOnly = True
        Me.ColumnInputFreetext10.Width = 200
        '
        'ColumnInputCustomerCode
        '
        Me.ColumnInputCustomerCode.DataPropertyName = "CustomerCode"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputCustomerCode.DefaultCellStyle = DataGridViewCellStyle57
        Me.ColumnInputCustomerCode.HeaderText = "Codice cliente"
        Me.ColumnInputCustomerCode.MinimumWidth = 10
        Me.ColumnInputCustomerCode.Name = "ColumnInputCustomerCode"
        Me.ColumnInputCustomerCode.ReadOnly = True
        Me.ColumnInputCustomerCode.Width = 80
        '
        'ColumnInputCustomerName
        '
        Me.ColumnInputCustomerName.DataPropertyName = "CustomerName"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnInputCustomerName.DefaultCellStyle = DataGridViewCellStyle58
        Me.ColumnInputCustomerName.HeaderText = "Cliente/Fornitore"
        Me.ColumnInputCustomerName.MinimumWidth = 10
        Me.ColumnInputCustomerName.Name = "ColumnInputCustomerName"
        Me.ColumnInputCustomerName.ReadOnly = True
        Me.ColumnInputCustomerName.Width = 140
        '
        'ColumnInputProgressive
        '
        Me.ColumnInputProgressive.DataPropertyName = "Progressive"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnInputProgressive.DefaultCellStyle = DataGridViewCellStyle59
        Me.ColumnInputProgressive.HeaderText = "ID Pesata"
        Me.ColumnInputProgressive.MinimumWidth = 10
        Me.ColumnInputProgressive.Name = "ColumnInputProgressive"
        Me.ColumnInputProgressive.ReadOnly = True
        Me.ColumnInputProgressive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnInputProgressive.Width = 60
        '
        'ColumnInputEmpty
        '
        Me.ColumnInputEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnInputEmpty.HeaderText = ""
        Me.ColumnInputEmpty.MinimumWidth = 20
        Me.ColumnInputEmpty.Name = "ColumnInputEmpty"
        Me.ColumnInputEmpty.ReadOnly = True
        Me.ColumnInputEmpty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InputBindingSource
        '
        Me.InputBindingSource.DataMember = "Transactions"
        Me.InputBindingSource.DataSource = Me.InputDataSet
        '
        'DataGridOutput
        '
        Me.DataGridOutput.AllowUserToAddRows = False
        Me.DataGridOutput.AllowUserToDeleteRows = False
        Me.DataGridOutput.AllowUserToOrderColumns = True
        Me.DataGridOutput.AllowUserToResizeRows = False
        Me.DataGridOutput.AutoGenerateColumns = False
        Me.DataGridOutput.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.DataGridOutput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridOutput.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(100, Byte), Integer))
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridOutput.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridOutput.ColumnHeadersHeight = 25
        Me.DataGridOutput.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridOutput.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnOutputDateTime, Me.ColumnOutputIdScale, Me.ColumnOutputPerUnit, Me.ColumnOutputQuantity, Me.ColumnOutputNet, Me.ColumnOutputTare, Me.ColumnOutputPrice, Me.ColumnOutputAmount, Me.ColumnOutputCategoryName, Me.ColumnOutputProductCode, Me.ColumnOutputProductName, Me.ColumnOutputFreetext01, Me.ColumnOutputFreetext02, Me.ColumnOutputFreetext03, Me.ColumnOutputFreetext04, Me.ColumnOutputFreetext05, Me.ColumnOutputFreetext06, Me.ColumnOutputFreetext07, Me.ColumnOutputFreetext08, Me.ColumnOutputFreetext09, Me.ColumnOutputFreetext10, Me.ColumnOutputCustomerCode, Me.ColumnOutputCustomerName, Me.ColumnOutputProgressive, Me.ColumnOutputEmpty})
        Me.DataGridOutput.DataSource = Me.OutputBindingSource
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(180, Byte), Integer))
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(35, Byte), Integer))
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(65, Byte), Integer))
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridOutput.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridOutput.EnableHeadersVisualStyles = False
        Me.DataGridOutput.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridOutput.Location = New System.Drawing.Point(3, 26)
        Me.DataGridOutput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.DataGridOutput.Name = "DataGridOutput"
        Me.DataGridOutput.ReadOnly = True
        Me.DataGridOutput.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(180, Byte), Integer))
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(35, Byte), Integer))
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(65, Byte), Integer))
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOutput.RowHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridOutput.RowHeadersWidth = 25
        Me.DataGridOutput.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridOutput.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridOutput.Size = New System.Drawing.Size(710, 118)
        Me.DataGridOutput.TabIndex = 13
        '
        'ColumnOutputDateTime
        '
        Me.ColumnOutputDateTime.DataPropertyName = "DateTime"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputDateTime.DefaultCellStyle = DataGridViewCellStyle63
        Me.ColumnOutputDateTime.HeaderText = "Data/Ora"
        Me.ColumnOutputDateTime.MinimumWidth = 10
        Me.ColumnOutputDateTime.Name = "ColumnOutputDateTime"
        Me.ColumnOutputDateTime.ReadOnly = True
        Me.ColumnOutputDateTime.Width = 90
        '
        'ColumnOutputIdScale
        '
        Me.ColumnOutputIdScale.DataPropertyName = "IdScale"
        Me.ColumnOutputIdScale.DataSource = Me.DevicesBindingSource
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputIdScale.DefaultCellStyle = DataGridViewCellStyle64
        Me.ColumnOutputIdScale.DisplayMember = "Name"
        Me.ColumnOutputIdScale.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.ColumnOutputIdScale.DisplayStyleForCurrentCellOnly = True
        Me.ColumnOutputIdScale.HeaderText = "Dispositivo"
        Me.ColumnOutputIdScale.MinimumWidth = 10
        Me.ColumnOutputIdScale.Name = "ColumnOutputIdScale"
        Me.ColumnOutputIdScale.ReadOnly = True
        Me.ColumnOutputIdScale.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnOutputIdScale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnOutputIdScale.ValueMember = "ID"
        Me.ColumnOutputIdScale.Width = 85
        '
        'ColumnOutputPerUnit
        '
        Me.ColumnOutputPerUnit.DataPropertyName = "PerUnit"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputPerUnit.DefaultCellStyle = DataGridViewCellStyle65
        Me.ColumnOutputPerUnit.HeaderText = "Tipo"
        Me.ColumnOutputPerUnit.MinimumWidth = 10
        Me.ColumnOutputPerUnit.Name = "ColumnOutputPerUnit"
        Me.ColumnOutputPerUnit.ReadOnly = True
        Me.ColumnOutputPerUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnOutputPerUnit.Width = 50
        '
        'ColumnOutputQuantity
        '
        Me.ColumnOutputQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputQuantity.DefaultCellStyle = DataGridViewCellStyle66
        Me.ColumnOutputQuantity.HeaderText = "Colli"
        Me.ColumnOutputQuantity.MinimumWidth = 10
        Me.ColumnOutputQuantity.Name = "ColumnOutputQuantity"
        Me.ColumnOutputQuantity.ReadOnly = True
        Me.ColumnOutputQuantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnOutputQuantity.Width = 80
        '
        'ColumnOutputNet
        '
        Me.ColumnOutputNet.DataPropertyName = "Net"
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnOutputNet.DefaultCellStyle = DataGridViewCellStyle67
        Me.ColumnOutputNet.HeaderText = "Netto (kg)"
        Me.ColumnOutputNet.MinimumWidth = 10
        Me.ColumnOutputNet.Name = "ColumnOutputNet"
        Me.ColumnOutputNet.ReadOnly = True
        Me.ColumnOutputNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnOutputNet.Width = 90
        '
        'ColumnOutputTare
        '
        Me.ColumnOutputTare.DataPropertyName = "Tare"
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnOutputTare.DefaultCellStyle = DataGridViewCellStyle68
        Me.ColumnOutputTare.HeaderText = "Tara (kg)"
        Me.ColumnOutputTare.MinimumWidth = 10
        Me.ColumnOutputTare.Name = "ColumnOutputTare"
        Me.ColumnOutputTare.ReadOnly = True
        Me.ColumnOutputTare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnOutputTare.Width = 70
        '
        'ColumnOutputPrice
        '
        Me.ColumnOutputPrice.DataPropertyName = "Price"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnOutputPrice.DefaultCellStyle = DataGridViewCellStyle69
        Me.ColumnOutputPrice.HeaderText = "Prezzo"
        Me.ColumnOutputPrice.MinimumWidth = 10
        Me.ColumnOutputPrice.Name = "ColumnOutputPrice"
        Me.ColumnOutputPrice.ReadOnly = True
        Me.ColumnOutputPrice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnOutputPrice.Width = 50
        '
        'ColumnOutputAmount
        '
        Me.ColumnOutputAmount.DataPropertyName = "Amount"
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnOutputAmount.DefaultCellStyle = DataGridViewCellStyle70
        Me.ColumnOutputAmount.HeaderText = "Importo"
        Me.ColumnOutputAmount.MinimumWidth = 10
        Me.ColumnOutputAmount.Name = "ColumnOutputAmount"
        Me.ColumnOutputAmount.ReadOnly = True
        Me.ColumnOutputAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnOutputAmount.Width = 60
        '
        'ColumnOutputCategoryName
        '
        Me.ColumnOutputCategoryName.DataPropertyName = "CategoryName"
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputCategoryName.DefaultCellStyle = DataGridViewCellStyle71
        Me.ColumnOutputCategoryName.HeaderText = "Categoria"
        Me.ColumnOutputCategoryName.MinimumWidth = 10
        Me.ColumnOutputCategoryName.Name = "ColumnOutputCategoryName"
        Me.ColumnOutputCategoryName.ReadOnly = True
        Me.ColumnOutputCategoryName.Width = 120
        '
        'ColumnOutputProductCode
        '
        Me.ColumnOutputProductCode.DataPropertyName = "ProductCode"
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputProductCode.DefaultCellStyle = DataGridViewCellStyle72
        Me.ColumnOutputProductCode.HeaderText = "Codice prodotto"
        Me.ColumnOutputProductCode.MinimumWidth = 10
        Me.ColumnOutputProductCode.Name = "ColumnOutputProductCode"
        Me.ColumnOutputProductCode.ReadOnly = True
        Me.ColumnOutputProductCode.Width = 80
        '
        'ColumnOutputProductName
        '
        Me.ColumnOutputProductName.DataPropertyName = "ProductName"
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnOutputProductName.DefaultCellStyle = DataGridViewCellStyle73
        Me.ColumnOutputProductName.HeaderText = "Prodotto"
        Me.ColumnOutputProductName.MinimumWidth = 10
        Me.ColumnOutputProductName.Name = "ColumnOutputProductName"
        Me.ColumnOutputProductName.ReadOnly = True
        Me.ColumnOutputProductName.Width = 140
        '
        'ColumnOutputFreetext01
        '
        Me.ColumnOutputFreetext01.DataPropertyName = "Freetext01"
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext01.DefaultCellStyle = DataGridViewCellStyle74
        Me.ColumnOutputFreetext01.HeaderText = "Freetext01"
        Me.ColumnOutputFreetext01.MinimumWidth = 10
        Me.ColumnOutputFreetext01.Name = "ColumnOutputFreetext01"
        Me.ColumnOutputFreetext01.ReadOnly = True
        Me.ColumnOutputFreetext01.Width = 200
        '
        'ColumnOutputFreetext02
        '
        Me.ColumnOutputFreetext02.DataPropertyName = "Freetext02"
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext02.DefaultCellStyle = DataGridViewCellStyle75
        Me.ColumnOutputFreetext02.HeaderText = "Freetext02"
        Me.ColumnOutputFreetext02.MinimumWidth = 10
        Me.ColumnOutputFreetext02.Name = "ColumnOutputFreetext02"
        Me.ColumnOutputFreetext02.ReadOnly = True
        Me.ColumnOutputFreetext02.Width = 200
        '
        'ColumnOutputFreetext03
        '
        Me.ColumnOutputFreetext03.DataPropertyName = "Freetext03"
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext03.DefaultCellStyle = DataGridViewCellStyle76
        Me.ColumnOutputFreetext03.HeaderText = "Freetext03"
        Me.ColumnOutputFreetext03.MinimumWidth = 10
        Me.ColumnOutputFreetext03.Name = "ColumnOutputFreetext03"
        Me.ColumnOutputFreetext03.ReadOnly = True
        Me.ColumnOutputFreetext03.Width = 200
        '
        'ColumnOutputFreetext04
        '
        Me.ColumnOutputFreetext04.DataPropertyName = "Freetext04"
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext04.DefaultCellStyle = DataGridViewCellStyle77
        Me.ColumnOutputFreetext04.HeaderText = "Freetext04"
        Me.ColumnOutputFreetext04.MinimumWidth = 10
        Me.ColumnOutputFreetext04.Name = "ColumnOutputFreetext04"
        Me.ColumnOutputFreetext04.ReadOnly = True
        Me.ColumnOutputFreetext04.Width = 200
        '
        'ColumnOutputFreetext05
        '
        Me.ColumnOutputFreetext05.DataPropertyName = "Freetext05"
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext05.DefaultCellStyle = DataGridViewCellStyle78
        Me.ColumnOutputFreetext05.HeaderText = "Freetext05"
        Me.ColumnOutputFreetext05.MinimumWidth = 10
        Me.ColumnOutputFreetext05.Name = "ColumnOutputFreetext05"
        Me.ColumnOutputFreetext05.ReadOnly = True
        Me.ColumnOutputFreetext05.Width = 200
        '
        'ColumnOutputFreetext06
        '
        Me.ColumnOutputFreetext06.DataPropertyName = "Freetext06"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext06.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColumnOutputFreetext06.HeaderText = "Freetext06"
        Me.ColumnOutputFreetext06.MinimumWidth = 10
        Me.ColumnOutputFreetext06.Name = "ColumnOutputFreetext06"
        Me.ColumnOutputFreetext06.ReadOnly = True
        Me.ColumnOutputFreetext06.Width = 200
        '
        'ColumnOutputFreetext07
        '
        Me.ColumnOutputFreetext07.DataPropertyName = "Freetext07"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext07.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColumnOutputFreetext07.HeaderText = "Freetext07"
        Me.ColumnOutputFreetext07.MinimumWidth = 10
        Me.ColumnOutputFreetext07.Name = "ColumnOutputFreetext07"
        Me.ColumnOutputFreetext07.ReadOnly = True
        Me.ColumnOutputFreetext07.Width = 200
        '
        'ColumnOutputFreetext08
        '
        Me.ColumnOutputFreetext08.DataPropertyName = "Freetext08"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext08.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnOutputFreetext08.HeaderText = "Freetext08"
        Me.ColumnOutputFreetext08.MinimumWidth = 10
        Me.ColumnOutputFreetext08.Name = "ColumnOutputFreetext08"
        Me.ColumnOutputFreetext08.ReadOnly = True
        Me.ColumnOutputFreetext08.Width = 200
        '
        'ColumnOutputFreetext09
        '
        Me.ColumnOutputFreetext09.DataPropertyName = "Freetext09"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext09.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnOutputFreetext09.HeaderText = "Freetext09"
        Me.ColumnOutputFreetext09.MinimumWidth = 10
        Me.ColumnOutputFreetext09.Name = "ColumnOutputFreetext09"
        Me.ColumnOutputFreetext09.ReadOnly = True
        Me.ColumnOutputFreetext09.Width = 200
        '
        'ColumnOutputFreetext10
        '
        Me.ColumnOutputFreetext10.DataPropertyName = "Freetext10"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputFreetext10.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnOutputFreetext10.HeaderText = "Freetext10"
        Me.ColumnOutputFreetext10.MinimumWidth = 10
        Me.ColumnOutputFreetext10.Name = "ColumnOutputFreetext10"
        Me.ColumnOutputFreetext10.ReadOnly = True
        Me.ColumnOutputFreetext10.Width = 200
        '
        'ColumnOutputCustomerCode
        '
        Me.ColumnOutputCustomerCode.DataPropertyName = "CustomerCode"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputCustomerCode.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnOutputCustomerCode.HeaderText = "Codice cliente"
        Me.ColumnOutputCustomerCode.MinimumWidth = 10
        Me.ColumnOutputCustomerCode.Name = "ColumnOutputCustomerCode"
        Me.ColumnOutputCustomerCode.ReadOnly = True
        Me.ColumnOutputCustomerCode.Width = 80
        '
        'ColumnOutputCustomerName
        '
        Me.ColumnOutputCustomerName.DataPropertyName = "CustomerName"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnOutputCustomerName.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnOutputCustomerName.HeaderText = "Cliente/Fornitore"
        Me.ColumnOutputCustomerName.MinimumWidth = 10
        Me.ColumnOutputCustomerName.Name = "ColumnOutputCustomerName"
        Me.ColumnOutputCustomerName.ReadOnly = True
        Me.ColumnOutputCustomerName.Width = 140
        '
        'ColumnOutputProgressive
        '
        Me.ColumnOutputProgressive.DataPropertyName = "Progressive"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOutputProgressive.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumnOutputProgressive.HeaderText = "ID Pesata"
        Me.ColumnOutputProgressive.MinimumWidth = 10
        Me.ColumnOutputProgressive.Name = "ColumnOutputProgressive"
        Me.ColumnOutputProgressive.ReadOnly = True
        Me.ColumnOutputProgressive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnOutputProgressive.Width = 60
        '
        'ColumnOutputEmpty
        '
        Me.ColumnOutputEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnOutputEmpty.HeaderText = ""
        Me.ColumnOutputEmpty.MinimumWidth = 20
        Me.ColumnOutputEmpty.Name = "ColumnOutputEmpty"
        Me.ColumnOutputEmpty.ReadOnly = True
        Me.ColumnOutputEmpty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OutputBindingSource
        '
        Me.OutputBindingSource.DataMember = "Transactions"
        Me.OutputBindingSource.DataSource = Me.OutputDataSet
        '
        'OutputDataSet
        '
        Me.OutputDataSet.DataSetName = "DataSetMain"
        Me.OutputDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PnlNavigatorOutput
        '
        Me.PnlNavigatorOutput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlNavigatorOutput.Controls.Add(Me.TlpNavigatorOutput)
        Me.PnlNavigatorOutput.Location = New System.Drawing.Point(3, 0)
        Me.PnlNavigatorOutput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlNavigatorOutput.Name = "PnlNavigatorOutput"
        Me.PnlNavigatorOutput.Size = New System.Drawing.Size(710, 26)
        Me.PnlNavigatorOutput.TabIndex = 15
        '
        'TlpNavigatorOutput
        '
        Me.TlpNavigatorOutput.ColumnCount = 10
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TlpNavigatorOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpNavigatorOutput.Controls.Add(Me.BtnPreviewOutput, 7, 0)
        Me.TlpNavigatorOutput.Controls.Add(Me.BtnPrintOutput, 6, 0)
        Me.TlpNavigatorOutput.Controls.Add(Me.BtnUpOutput, 0, 0)
        Me.TlpNavigatorOutput.Controls.Add(Me.LblTitleOutput, 4, 0)
        Me.TlpNavigatorOutput.Controls.Add(Me.TxbIdOutput, 1, 0)
        Me.TlpNavigatorOutput.Controls.Add(Me.BtnDownOutput, 2, 0)
        Me.TlpNavigatorOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpNavigatorOutput.Location = New System.Drawing.Point(0, 0)
        Me.TlpNavigatorOutput.Name = "TlpNavigatorOutput"
        Me.TlpNavigatorOutput.RowCount = 1
        Me.TlpNavigatorOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpNavigatorOutput.Size = New System.Drawing.Size(710, 26)
        Me.TlpNavigatorOutput.TabIndex = 3
        '
        'BtnPreviewOutput
        '
        Me.BtnPreviewOutput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnPreviewOutput.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnPreviewOutput.FlatAppearance.BorderSize = 0
        Me.BtnPreviewOutput.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnPreviewOutput.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnPreviewOutput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviewOutput.Image = CType(resources.GetObject("BtnPreviewOutput.Image"), System.Drawing.Image)
        Me.BtnPreviewOutput.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPreviewOutput.Location = New System.Drawing.Point(277, 1)
        Me.BtnPreviewOutput.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPreviewOutput.Name = "BtnPreviewOutput"
        Me.BtnPreviewOutput.Size = New System.Drawing.Size(25, 24)
        Me.BtnPreviewOutput.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.BtnPreviewOutput, "Anteprima di stampa")
        Me.BtnPreviewOutput.UseVisualStyleBackColor = True
        '
        'BtnPrintOutput
        '
        Me.BtnPrintOutput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnPrintOutput.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnPrintOutput.FlatAppearance.BorderSize = 0
        Me.BtnPrintOutput.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnPrintOutput.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnPrintOutput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrintOutput.Image = CType(resources.GetObject("BtnPrintOutput.Image"), System.Drawing.Image)
        Me.BtnPrintOutput.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPrintOutput.Location = New System.Drawing.Point(252, 1)
        Me.BtnPrintOutput.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrintOutput.Name = "BtnPrintOutput"
        Me.BtnPrintOutput.Size = New System.Drawing.Size(25, 24)
        Me.BtnPrintOutput.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.BtnPrintOutput, "Stampa")
        Me.BtnPrintOutput.UseVisualStyleBackColor = True
        '
        'BtnUpOutput
        '
        Me.BtnUpOutput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnUpOutput.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUpOutput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUpOutput.Location = New System.Drawing.Point(1, 1)
        Me.BtnUpOutput.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.BtnUpOutput.Name = "BtnUpOutput"
        Me.BtnUpOutput.Size = New System.Drawing.Size(24, 24)
        Me.BtnUpOutput.TabIndex = 0
        '
        'LblTitleOutput
        '
        Me.LblTitleOutput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTitleOutput.AutoEllipsis = True
        Me.LblTitleOutput.AutoSize = True
        Me.LblTitleOutput.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitleOutput.ForeColor = System.Drawing.Color.White
        Me.LblTitleOutput.Location = New System.Drawing.Point(100, 6)
        Me.LblTitleOutput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitleOutput.Name = "LblTitleOutput"
        Me.LblTitleOutput.Size = New System.Drawing.Size(139, 14)
        Me.LblTitleOutput.TabIndex = 2
        Me.LblTitleOutput.Text = "Transazioni in USCITA"
        '
        'TxbIdOutput
        '
        Me.TxbIdOutput.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TxbIdOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TxbIdOutput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdOutput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIdOutput.ForeColor = System.Drawing.Color.White
        Me.TxbIdOutput.Location = New System.Drawing.Point(29, 5)
        Me.TxbIdOutput.MaxLength = 5
        Me.TxbIdOutput.Name = "TxbIdOutput"
        Me.TxbIdOutput.Size = New System.Drawing.Size(34, 15)
        Me.TxbIdOutput.TabIndex = 1
        Me.TxbIdOutput.Text = "001"
        Me.TxbIdOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDownOutput
        '
        Me.BtnDownOutput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnDownOutput.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDownOutput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDownOutput.Location = New System.Drawing.Point(67, 1)
        Me.BtnDownOutput.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.BtnDownOutput.Name = "BtnDownOutput"
        Me.BtnDownOutput.Size = New System.Drawing.Size(24, 24)
        Me.BtnDownOutput.TabIndex = 2
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.MonthCalendar2.CalendarDimensions = New System.Drawing.Size(2, 2)
        Me.MonthCalendar2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar2.ForeColor = System.Drawing.Color.White
        Me.MonthCalendar2.Location = New System.Drawing.Point(220, 0)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.TabIndex = 25
        Me.MonthCalendar2.TitleBackColor = System.Drawing.Color.White
        Me.MonthCalendar2.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.MonthCalendar2.Visible = False
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.MonthCalendar1.CalendarDimensions = New System.Drawing.Size(2, 2)
        Me.MonthCalendar1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar1.ForeColor = System.Drawing.Color.White
        Me.MonthCalendar1.Location = New System.Drawing.Point(18, 0)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 25
        Me.MonthCalendar1.TitleBackColor = System.Drawing.Color.White
        Me.MonthCalendar1.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.MonthCalendar1.Visible = False
        '
        'TxbStartDate
        '
        Me.TxbStartDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxbStartDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.TxbStartDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbStartDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TxbStartDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbStartDate.ForeColor = System.Drawing.Color.White
        Me.TxbStartDate.Location = New System.Drawing.Point(27, 6)
        Me.TxbStartDate.Name = "TxbStartDate"
        Me.TxbStartDate.ReadOnly = True
        Me.TxbStartDate.Size = New System.Drawing.Size(172, 14)
        Me.TxbStartDate.TabIndex = 19
        '
        'TxbEndDate
        '
        Me.TxbEndDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxbEndDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.TxbEndDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbEndDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TxbEndDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbEndDate.ForeColor = System.Drawing.Color.White
        Me.TxbEndDate.Location = New System.Drawing.Point(222, 6)
        Me.TxbEndDate.Name = "TxbEndDate"
        Me.TxbEndDate.ReadOnly = True
        Me.TxbEndDate.Size = New System.Drawing.Size(172, 14)
        Me.TxbEndDate.TabIndex = 19
        '
        'LblDescrEndDate
        '
        Me.LblDescrEndDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrEndDate.AutoSize = True
        Me.LblDescrEndDate.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrEndDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrEndDate.ForeColor = System.Drawing.Color.White
        Me.LblDescrEndDate.Location = New System.Drawing.Point(202, 6)
        Me.LblDescrEndDate.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrEndDate.Name = "LblDescrEndDate"
        Me.LblDescrEndDate.Size = New System.Drawing.Size(17, 13)
        Me.LblDescrEndDate.TabIndex = 2
        Me.LblDescrEndDate.Text = "a:"
        Me.LblDescrEndDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblDescrStartDate
        '
        Me.LblDescrStartDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrStartDate.AutoSize = True
        Me.LblDescrStartDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrStartDate.ForeColor = System.Drawing.Color.White
        Me.LblDescrStartDate.Location = New System.Drawing.Point(0, 6)
        Me.LblDescrStartDate.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrStartDate.Name = "LblDescrStartDate"
        Me.LblDescrStartDate.Size = New System.Drawing.Size(24, 13)
        Me.LblDescrStartDate.TabIndex = 1
        Me.LblDescrStartDate.Text = "Da:"
        Me.LblDescrStartDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TimerApplication
        '
        Me.TimerApplication.Enabled = True
        Me.TimerApplication.Interval = 50
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 1
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Controls.Add(Me.GrbOutput, 0, 2)
        Me.TlpMain.Controls.Add(Me.GrbInput, 0, 1)
        Me.TlpMain.Controls.Add(Me.PnlFilters, 0, 0)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMain.Location = New System.Drawing.Point(0, 0)
        Me.TlpMain.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpMain.RowCount = 3
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpMain.Size = New System.Drawing.Size(734, 355)
        Me.TlpMain.TabIndex = 8
        '
        'GrbOutput
        '
        Me.GrbOutput.Controls.Add(Me.TlpOutput)
        Me.GrbOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrbOutput.Location = New System.Drawing.Point(6, 190)
        Me.GrbOutput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbOutput.Name = "GrbOutput"
        Me.GrbOutput.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbOutput.Size = New System.Drawing.Size(722, 159)
        Me.GrbOutput.TabIndex = 8
        Me.GrbOutput.TabStop = False
        '
        'TlpOutput
        '
        Me.TlpOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TlpOutput.ColumnCount = 1
        Me.TlpOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOutput.Controls.Add(Me.DataGridOutput, 0, 1)
        Me.TlpOutput.Controls.Add(Me.PnlNavigatorOutput, 0, 0)
        Me.TlpOutput.Location = New System.Drawing.Point(3, 9)
        Me.TlpOutput.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpOutput.Name = "TlpOutput"
        Me.TlpOutput.RowCount = 2
        Me.TlpOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TlpOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpOutput.Size = New System.Drawing.Size(716, 147)
        Me.TlpOutput.TabIndex = 1
        '
        'PnlFilters
        '
        Me.PnlFilters.Controls.Add(Me.TlpFilters)
        Me.PnlFilters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlFilters.Location = New System.Drawing.Point(3, 3)
        Me.PnlFilters.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.PnlFilters.Name = "PnlFilters"
        Me.PnlFilters.Size = New System.Drawing.Size(728, 25)
        Me.PnlFilters.TabIndex = 9
        '
        'TlpFilters
        '
        Me.TlpFilters.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpFilters.ColumnCount = 12
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFilters.Controls.Add(Me.BtnPreview, 8, 0)
        Me.TlpFilters.Controls.Add(Me.LblDescrGroupBy, 4, 0)
        Me.TlpFilters.Controls.Add(Me.BtnPrint, 7, 0)
        Me.TlpFilters.Controls.Add(Me.TxbEndDate, 3, 0)
        Me.TlpFilters.Controls.Add(Me.LblDescrEndDate, 2, 0)
        Me.TlpFilters.Controls.Add(Me.TxbStartDate, 1, 0)
        Me.TlpFilters.Controls.Add(Me.CmbGroupRecords, 5, 0)
        Me.TlpFilters.Controls.Add(Me.LblDescrStartDate, 0, 0)
        Me.TlpFilters.Controls.Add(Me.BtnHideProducts, 9, 0)
        Me.TlpFilters.Controls.Add(Me.BtnRefresh, 10, 0)
        Me.TlpFilters.Location = New System.Drawing.Point(12, 1)
        Me.TlpFilters.Name = "TlpFilters"
        Me.TlpFilters.RowCount = 1
        Me.TlpFilters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFilters.Size = New System.Drawing.Size(715, 26)
        Me.TlpFilters.TabIndex = 27
        '
        'BtnPreview
        '
        Me.BtnPreview.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnPreview.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnPreview.FlatAppearance.BorderSize = 0
        Me.BtnPreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreview.Image = CType(resources.GetObject("BtnPreview.Image"), System.Drawing.Image)
        Me.BtnPreview.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPreview.Location = New System.Drawing.Point(633, 1)
        Me.BtnPreview.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(25, 24)
        Me.BtnPreview.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.BtnPreview, "Anteprima di stampa")
        Me.BtnPreview.UseVisualStyleBackColor = True
        '
        'LblDescrGroupBy
        '
        Me.LblDescrGroupBy.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrGroupBy.AutoEllipsis = True
        Me.LblDescrGroupBy.AutoSize = True
        Me.LblDescrGroupBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrGroupBy.ForeColor = System.Drawing.Color.White
        Me.LblDescrGroupBy.Location = New System.Drawing.Point(397, 6)
        Me.LblDescrGroupBy.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrGroupBy.Name = "LblDescrGroupBy"
        Me.LblDescrGroupBy.Size = New System.Drawing.Size(83, 13)
        Me.LblDescrGroupBy.TabIndex = 26
        Me.LblDescrGroupBy.Text = "Raggruppa per:"
        Me.LblDescrGroupBy.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnPrint.FlatAppearance.BorderSize = 0
        Me.BtnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrint.Image = CType(resources.GetObject("BtnPrint.Image"), System.Drawing.Image)
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPrint.Location = New System.Drawing.Point(608, 1)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(25, 24)
        Me.BtnPrint.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.BtnPrint, "Stampa")
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'CmbGroupRecords
        '
        Me.CmbGroupRecords.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbGroupRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.CmbGroupRecords.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGroupRecords.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbGroupRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGroupRecords.ForeColor = System.Drawing.Color.White
        Me.CmbGroupRecords.FormattingEnabled = True
        Me.CmbGroupRecords.Items.AddRange(New Object() {"<non raggruppare>", "CATEGORIA", "PRODOTTO", "CLIENTE/FORNITORE"})
        Me.CmbGroupRecords.Location = New System.Drawing.Point(480, 3)
        Me.CmbGroupRecords.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.CmbGroupRecords.Name = "CmbGroupRecords"
        Me.CmbGroupRecords.Size = New System.Drawing.Size(120, 21)
        Me.CmbGroupRecords.TabIndex = 25
        '
        'BtnHideProducts
        '
        Me.BtnHideProducts.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnHideProducts.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnHideProducts.FlatAppearance.BorderSize = 0
        Me.BtnHideProducts.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnHideProducts.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnHideProducts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHideProducts.Image = CType(resources.GetObject("BtnHideProducts.Image"), System.Drawing.Image)
        Me.BtnHideProducts.Location = New System.Drawing.Point(658, 0)
        Me.BtnHideProducts.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.BtnHideProducts.Name = "BtnHideProducts"
        Me.BtnHideProducts.Size = New System.Drawing.Size(25, 24)
        Me.BtnHideProducts.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.BtnHideProducts, "Nascondi prodotti...")
        Me.BtnHideProducts.UseVisualStyleBackColor = True
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BtnRefresh.FlatAppearance.BorderSize = 0
        Me.BtnRefresh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.BtnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefresh.Image = CType(resources.GetObject("BtnRefresh.Image"), System.Drawing.Image)
        Me.BtnRefresh.Location = New System.Drawing.Point(683, 0)
        Me.BtnRefresh.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(25, 24)
        Me.BtnRefresh.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.BtnRefresh, "Aggiorna dati")
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'FreetextBindingSource
        '
        Me.FreetextBindingSource.DataMember = "Freetext"
        Me.FreetextBindingSource.DataSource = Me.InputDataSet
        '
        'FreetextTableAdapter
        '
        Me.FreetextTableAdapter.ClearBeforeFill = True
        '
        'DevicesTableAdapter
        '
        Me.DevicesTableAdapter.ClearBeforeFill = True
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.InputDataSet
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'FormGiacenze
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(734, 355)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.MonthCalendar2)
        Me.Controls.Add(Me.TlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(625, 255)
        Me.Name = "FormGiacenze"
        Me.Text = "Carico/Scarico Merce"
        Me.GrbInput.ResumeLayout(False)
        Me.TlpInput.ResumeLayout(False)
        Me.PnlNavigatorInput.ResumeLayout(False)
        Me.TlpNavigatorInput.ResumeLayout(False)
        Me.TlpNavigatorInput.PerformLayout()
        CType(Me.DataGridInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlNavigatorOutput.ResumeLayout(False)
        Me.TlpNavigatorOutput.ResumeLayout(False)
        Me.TlpNavigatorOutput.PerformLayout()
        Me.TlpMain.ResumeLayout(False)
        Me.GrbOutput.ResumeLayout(False)
        Me.TlpOutput.ResumeLayout(False)
        Me.PnlFilters.ResumeLayout(False)
        Me.TlpFilters.ResumeLayout(False)
        Me.TlpFilters.PerformLayout()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
