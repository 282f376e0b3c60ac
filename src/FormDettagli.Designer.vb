Partial Class FormDettagli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDettagli))
        Me.GrbTransactions = New System.Windows.Forms.GroupBox
        Me.TlpTransactions = New System.Windows.Forms.TableLayoutPanel
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.BtnUp = New System.Windows.Forms.Panel
        Me.TxbId = New System.Windows.Forms.TextBox
        Me.BtnDown = New System.Windows.Forms.Panel
        Me.LblDescrStartDate = New System.Windows.Forms.Label
        Me.TxbStartDate = New System.Windows.Forms.TextBox
        Me.LblDescrEndDate = New System.Windows.Forms.Label
        Me.TxbEndDate = New System.Windows.Forms.TextBox
        Me.BtnPreview = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnPrintCertificate = New System.Windows.Forms.Button
        Me.BtnExportData = New System.Windows.Forms.Button
        Me.BtnSearch = New System.Windows.Forms.Panel
        Me.DataGridTransactions = New System.Windows.Forms.DataGridView
        Me.ColumnId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnMode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnScale = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DevicesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain
        Me.ColumnType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnNet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnTare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnGross = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProduct = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext01 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext02 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext03 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext04 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext05 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext06 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext07 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext08 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext09 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetext10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomerCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProgressive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnUser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ContextMenuDataGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreviewContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintCertificateContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PnlTotals = New System.Windows.Forms.Panel
        Me.TlpTotals = New System.Windows.Forms.TableLayoutPanel
        Me.TlpTotalInput = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrInput = New System.Windows.Forms.Label
        Me.LblDescrInputNet = New System.Windows.Forms.Label
        Me.LblInputNet = New System.Windows.Forms.Label
        Me.LblUmInputNet = New System.Windows.Forms.Label
        Me.LblDescrInputTare = New System.Windows.Forms.Label
        Me.LblInputTare = New System.Windows.Forms.Label
        Me.LblUmInputTare = New System.Windows.Forms.Label
        Me.LblDescrInputQuantity = New System.Windows.Forms.Label
        Me.LblInputQuantity = New System.Windows.Forms.Label
        Me.LblDescrInputAmount = New System.Windows.Forms.Label
        Me.LblInputAmount = New System.Windows.Forms.Label
        Me.LblUmInputAmount = New System.Windows.Forms.Label
        Me.TlpTotalOutput = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrOutput = New System.Windows.Forms.Label
        Me.LblDescrOutputNet = New System.Windows.Forms.Label
        Me.LblOutputNet = New System.Windows.Forms.Label
        Me.LblUmOutputNet = New System.Windows.Forms.Label
        Me.LblDescrOutputTare = New System.Windows.Forms.Label
        Me.LblOutputTare = New System.Windows.Forms.Label
        Me.LblUmOutputTare = New System.Windows.Forms.Label
        Me.LblDescrOutputQuantity = New System.Windows.Forms.Label
        Me.LblOutputQuantity = New System.Windows.Forms.Label
        Me.LblDescrOutputAmount = New System.Windows.Forms.Label
        Me.LblOutputAmount = New System.Windows.Forms.Label
        Me.LblUmOutputAmount = New System.Windows.Forms.Label
        Me.TlpTotalResult = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrTotal = New System.Windows.Forms.Label
        Me.LblDescrResultNet = New System.Windows.Forms.Label
        Me.LblResultNet = New System.Windows.Forms.Label
        Me.LblUmResultNet = New System.Windows.Forms.Label
        Me.LblDescrResultTare = New System.Windows.Forms.Label
        Me.LblResultTare = New System.Windows.Forms.Label
        Me.LblUmResultTare = New System.Windows.Forms.Label
        Me.LblDescrResultQuantity = New System.Windows.Forms.Label
        Me.LblResultQuantity = New System.Windows.Forms.Label
        Me.LblDescrResultAmount = New System.Windows.Forms.Label
        Me.LblResultAmount = New System.Windows.Forms.Label
        Me.LblUmResultAmount = New System.Windows.Forms.Label
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExportDataDialog = New System.Windows.Forms.SaveFileDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.TransactionsTableAdapter = New PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
        Me.DevicesTableAdapter = New PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
        Me.FreetextBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FreetextTableAdapter = New PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
        Me.ProductsCodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsNameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CategoriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersCodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersNameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsTableAdapter = New PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
        Me.CategoriesTableAdapter = New PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
        Me.CustomersTableAdapter = New PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
        Me.GrbTransactions.SuspendLayout()
        Me.TlpTransactions.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        CType(Me.DataGridTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDataGrid.SuspendLayout()
        Me.PnlTotals.SuspendLayout()
        Me.TlpTotals.SuspendLayout()
        Me.TlpTotalInput.SuspendLayout()
        Me.TlpTotalOutput.SuspendLayout()
        Me.TlpTotalResult.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsCodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsNameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersCodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersNameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrbTransactions
        '
        Me.GrbTransactions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbTransactions.Controls.Add(Me.TlpTransactions)
        Me.GrbTransactions.Location = New System.Drawing.Point(6, 0)
        Me.GrbTransactions.Name = "GrbTransactions"
        Me.GrbTransactions.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbTransactions.Size = New System.Drawing.Size(610, 330)
        Me.GrbTransactions.TabIndex = 6
        Me.GrbTransactions.TabStop = False
        '
        'TlpTransactions
        '
        Me.TlpTransactions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpTransactions.BackColor = System.Drawing.Color.DarkGray
        Me.TlpTransactions.ColumnCount = 1
        Me.TlpTransactions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTransactions.Controls.Add(Me.PnlNavigator, 0, 0)
        Me.TlpTransactions.Controls.Add(Me.DataGridTransactions, 0, 1)
        Me.TlpTransactions.Controls.Add(Me.PnlTotals, 0, 2)
        Me.TlpTransactions.Location = New System.Drawing.Point(3, 9)
        Me.TlpTransactions.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpTransactions.Name = "TlpTransactions"
        Me.TlpTransactions.RowCount = 3
        Me.TlpTransactions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TlpTransactions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTransactions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TlpTransactions.Size = New System.Drawing.Size(604, 318)
        Me.TlpTransactions.TabIndex = 1
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.BtnUp)
        Me.PnlNavigator.Controls.Add(Me.TxbId)
        Me.PnlNavigator.Controls.Add(Me.BtnDown)
        Me.PnlNavigator.Controls.Add(Me.LblDescrStartDate)
        Me.PnlNavigator.Controls.Add(Me.TxbStartDate)
        Me.PnlNavigator.Controls.Add(Me.LblDescrEndDate)
        Me.PnlNavigator.Controls.Add(Me.TxbEndDate)
        Me.PnlNavigator.Controls.Add(Me.BtnPreview)
        Me.PnlNavigator.Controls.Add(Me.BtnPrint)
        Me.PnlNavigator.Controls.Add(Me.BtnPrintCertificate)
        Me.PnlNavigator.Controls.Add(Me.BtnExportData)
        Me.PnlNavigator.Controls.Add(Me.BtnSearch)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlNavigator.ForeColor = System.Drawing.Color.White
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlNavigator.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(604, 27)
        Me.PnlNavigator.TabIndex = 1
        '
        'BtnUp
        '
        Me.BtnUp.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUp.Location = New System.Drawing.Point(1, 1)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(24, 24)
        Me.BtnUp.TabIndex = 0
        '
        'TxbId
        '
        Me.TxbId.BackColor = System.Drawing.Color.DarkGray
        Me.TxbId.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbId.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbId.ForeColor = System.Drawing.Color.White
        Me.TxbId.Location = New System.Drawing.Point(29, 6)
        Me.TxbId.MaxLength = 5
        Me.TxbId.Name = "TxbId"
        Me.TxbId.Size = New System.Drawing.Size(34, 15)
        Me.TxbId.TabIndex = 1
        Me.TxbId.Text = "0"
        Me.TxbId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDown
        '
        Me.BtnDown.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDown.Location = New System.Drawing.Point(67, 1)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(24, 24)
        Me.BtnDown.TabIndex = 2
        '
        'LblDescrStartDate
        '
        Me.LblDescrStartDate.AutoSize = True
        Me.LblDescrStartDate.Location = New System.Drawing.Point(96, 7)
        Me.LblDescrStartDate.Name = "LblDescrStartDate"
        Me.LblDescrStartDate.Size = New System.Drawing.Size(24, 13)
        Me.LblDescrStartDate.TabIndex = 3
        Me.LblDescrStartDate.Text = "Dal:"
        '
        'TxbStartDate
        '
        Me.TxbStartDate.BackColor = System.Drawing.Color.Gray
        Me.TxbStartDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbStartDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TxbStartDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbStartDate.ForeColor = System.Drawing.Color.White
        Me.TxbStartDate.Location = New System.Drawing.Point(122, 7)
        Me.TxbStartDate.Name = "TxbStartDate"
        Me.TxbStartDate.ReadOnly = True
        Me.TxbStartDate.Size = New System.Drawing.Size(160, 14)
        Me.TxbStartDate.TabIndex = 4
        '
        'LblDescrEndDate
        '
        Me.LblDescrEndDate.AutoSize = True
        Me.LblDescrEndDate.Location = New System.Drawing.Point(286, 7)
        Me.LblDescrEndDate.Name = "LblDescrEndDate"
        Me.LblDescrEndDate.Size = New System.Drawing.Size(16, 13)
        Me.LblDescrEndDate.TabIndex = 5
        Me.LblDescrEndDate.Text = "al:"
        '
        'TxbEndDate
        '
        Me.TxbEndDate.BackColor = System.Drawing.Color.Gray
        Me.TxbEndDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbEndDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TxbEndDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbEndDate.ForeColor = System.Drawing.Color.White
        Me.TxbEndDate.Location = New System.Drawing.Point(304, 7)
        Me.TxbEndDate.Name = "TxbEndDate"
        Me.TxbEndDate.ReadOnly = True
        Me.TxbEndDate.Size = New System.Drawing.Size(160, 14)
        Me.TxbEndDate.TabIndex = 6
        '
        'BtnPreview
        '
        Me.BtnPreview.FlatAppearance.BorderSize = 0
        Me.BtnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreview.Image = CType(resources.GetObject("BtnPreview.Image"), System.Drawing.Image)
        Me.BtnPreview.Location = New System.Drawing.Point(468, 1)
        Me.BtnPreview.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(25, 24)
        Me.BtnPreview.TabIndex = 7
        Me.BtnPreview.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.FlatAppearance.BorderSize = 0
        Me.BtnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrint.Image = CType(resources.GetObject("BtnPrint.Image"), System.Drawing.Image)
        Me.BtnPrint.Location = New System.Drawing.Point(493, 1)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(25, 24)
        Me.BtnPrint.TabIndex = 8
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnPrintCertificate
        '
        Me.BtnPrintCertificate.FlatAppearance.BorderSize = 0
        Me.BtnPrintCertificate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrintCertificate.Image = CType(resources.GetObject("BtnPrintCertificate.Image"), System.Drawing.Image)
        Me.BtnPrintCertificate.Location = New System.Drawing.Point(518, 1)
        Me.BtnPrintCertificate.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrintCertificate.Name = "BtnPrintCertificate"
        Me.BtnPrintCertificate.Size = New System.Drawing.Size(25, 24)
        Me.BtnPrintCertificate.TabIndex = 9
        Me.BtnPrintCertificate.UseVisualStyleBackColor = True
        '
        'BtnExportData
        '
        Me.BtnExportData.FlatAppearance.BorderSize = 0
        Me.BtnExportData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExportData.Image = CType(resources.GetObject("BtnExportData.Image"), System.Drawing.Image)
        Me.BtnExportData.Location = New System.Drawing.Point(543, 1)
        Me.BtnExportData.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExportData.Name = "BtnExportData"
        Me.BtnExportData.Size = New System.Drawing.Size(25, 24)
        Me.BtnExportData.TabIndex = 10
        Me.BtnExportData.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        Me.BtnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSearch.BackgroundImage = My.Resources.Resources.WhiteSearchButton_normal
        Me.BtnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnSearch.Location = New System.Drawing.Point(575, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(23, 23)
        Me.BtnSearch.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BtnSearch, "Filtra pesate")
        '
        'DataGridTransactions
        '
        Me.DataGridTransactions.AllowUserToAddRows = False
        Me.DataGridTransactions.AllowUserToDeleteRows = False
        Me.DataGridTransactions.AllowUserToOrderColumns = True
        Me.DataGridTransactions.AllowUserToResizeRows = False
        Me.DataGridTransactions.AutoGenerateColumns = False
        Me.DataGridTransactions.BackgroundColor = System.Drawing.Color.Gray
        Me.DataGridTransactions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridTransactions.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTransactions.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridTransactions.ColumnHeadersHeight = 25
        Me.DataGridTransactions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridTransactions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnId, Me.ColumnDateTime, Me.ColumnMode, Me.ColumnScale, Me.ColumnType, Me.ColumnQuantity, Me.ColumnNet, Me.ColumnTare, Me.ColumnGross, Me.ColumnPrice, Me.ColumnAmount, Me.ColumnCategory, Me.ColumnProductCode, Me.ColumnProduct, Me.ColumnFreetext01, Me.ColumnFreetext02, Me.ColumnFreetext03, Me.ColumnFreetext04, Me.ColumnFreetext05, Me.ColumnFreetext06, Me.ColumnFreetext07, Me.ColumnFreetext08, Me.ColumnFreetext09, Me.ColumnFreetext10, Me.ColumnCustomerCode, Me.ColumnCustomer, Me.ColumnProgressive, Me.ColumnUser, Me.ColumnEmpty})
        Me.DataGridTransactions.ContextMenuStrip = Me.ContextMenuDataGrid
        Me.DataGridTransactions.DataSource = Me.TransactionsBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTransactions.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridTransactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridTransactions.EnableHeadersVisualStyles = False
        Me.DataGridTransactions.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTransactions.Location = New System.Drawing.Point(2, 28)
        Me.DataGridTransactions.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.DataGridTransactions.Name = "DataGridTransactions"
        Me.DataGridTransactions.ReadOnly = True
        Me.DataGridTransactions.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridTransactions.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridTransactions.RowHeadersWidth = 25
        Me.DataGridTransactions.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridTransactions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridTransactions.Size = New System.Drawing.Size(600, 192)
        Me.DataGridTransactions.TabIndex = 0
        '
        'ColumnId
        '
        Me.ColumnId.DataPropertyName = "ID"
        Me.ColumnId.HeaderText = "ID"
        Me.ColumnId.MinimumWidth = 10
        Me.ColumnId.Name = "ColumnId"
        Me.ColumnId.ReadOnly = True
        Me.ColumnId.Visible = False
        Me.ColumnId.Width = 200
        '
        'ColumnDateTime
        '
        Me.ColumnDateTime.DataPropertyName = "DateTime"
        Me.ColumnDateTime.HeaderText = "Data/Ora"
        Me.ColumnDateTime.MinimumWidth = 10
        Me.ColumnDateTime.Name = "ColumnDateTime"
        Me.ColumnDateTime.Width = 110
        '
        'ColumnMode
        '
        Me.ColumnMode.DataPropertyName = "Mode"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnMode.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnMode.HeaderText = "Modo"
        Me.ColumnMode.MinimumWidth = 10
        Me.ColumnMode.Name = "ColumnMode"
        Me.ColumnMode.Width = 70
        '
        'ColumnScale
        '
        Me.ColumnScale.DataPropertyName = "IdScale"
        Me.ColumnScale.DataSource = Me.DevicesBindingSource
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnScale.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnScale.DisplayMember = "Name"
        Me.ColumnScale.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.[Nothing]
        Me.ColumnScale.HeaderText = "Dispositivo"
        Me.ColumnScale.MinimumWidth = 10
        Me.ColumnScale.Name = "ColumnScale"
        Me.ColumnScale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnScale.ValueMember = "ID"
        Me.ColumnScale.Width = 82
        '
        'DevicesBindingSource
        '
        Me.DevicesBindingSource.DataMember = "Devices"
        Me.DevicesBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ColumnType
        '
        Me.ColumnType.DataPropertyName = "PerUnit"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnType.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnType.HeaderText = "Tipo"
        Me.ColumnType.MinimumWidth = 10
        Me.ColumnType.Name = "ColumnType"
        Me.ColumnType.Width = 52
        '
        'ColumnQuantity
        '
        Me.ColumnQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "N0"
        Me.ColumnQuantity.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnQuantity.HeaderText = "Pezzi"
        Me.ColumnQuantity.MinimumWidth = 10
        Me.ColumnQuantity.Name = "ColumnQuantity"
        Me.ColumnQuantity.Width = 56
        '
        'ColumnNet
        '
        Me.ColumnNet.DataPropertyName = "Net"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnNet.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumnNet.HeaderText = "Netto  (kg)"
        Me.ColumnNet.MinimumWidth = 10
        Me.ColumnNet.Name = "ColumnNet"
        Me.ColumnNet.Width = 81
        '
        'ColumnTare
        '
        Me.ColumnTare.DataPropertyName = "Tare"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnTare.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColumnTare.HeaderText = "Tara  (kg)"
        Me.ColumnTare.MinimumWidth = 10
        Me.ColumnTare.Name = "ColumnTare"
        Me.ColumnTare.Width = 77
        '
        'ColumnGross
        '
        Me.ColumnGross.DataPropertyName = "Gross"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnGross.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColumnGross.HeaderText = "Lordo  (kg)"
        Me.ColumnGross.MinimumWidth = 10
        Me.ColumnGross.Name = "ColumnGross"
        Me.ColumnGross.Width = 81
        '
        'ColumnPrice
        '
        Me.ColumnPrice.DataPropertyName = "Price"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "C2"
        Me.ColumnPrice.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColumnPrice.HeaderText = "Prezzo"
        Me.ColumnPrice.MinimumWidth = 10
        Me.ColumnPrice.Name = "ColumnPrice"
        Me.ColumnPrice.Width = 63
        '
        'ColumnAmount
        '
        Me.ColumnAmount.DataPropertyName = "Amount"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "C2"
        Me.ColumnAmount.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColumnAmount.HeaderText = "Importo"
        Me.ColumnAmount.MinimumWidth = 10
        Me.ColumnAmount.Name = "ColumnAmount"
        Me.ColumnAmount.Width = 66
        '
        'ColumnCategory
        '
        Me.ColumnCategory.DataPropertyName = "CategoryName"
        Me.ColumnCategory.HeaderText = "Categoria"
        Me.ColumnCategory.MinimumWidth = 10
        Me.ColumnCategory.Name = "ColumnCategory"
        Me.ColumnCategory.Width = 120
        '
        'ColumnProductCode
        '
        Me.ColumnProductCode.DataPropertyName = "ProductCode"
        Me.ColumnProductCode.HeaderText = "Codice Prodotto"
        Me.ColumnProductCode.MinimumWidth = 10
        Me.ColumnProductCode.Name = "ColumnProductCode"
        Me.ColumnProductCode.Width = 80
        '
        'ColumnProduct
        '
        Me.ColumnProduct.DataPropertyName = "ProductName"
        Me.ColumnProduct.HeaderText = "Prodotto"
        Me.ColumnProduct.MinimumWidth = 10
        Me.ColumnProduct.Name = "ColumnProduct"
        Me.ColumnProduct.Width = 120
        '
        'ColumnFreetext01
        '
        Me.ColumnFreetext01.DataPropertyName = "Freetext01"
        Me.ColumnFreetext01.HeaderText = "Freetext01"
        Me.ColumnFreetext01.MinimumWidth = 10
        Me.ColumnFreetext01.Name = "ColumnFreetext01"
        Me.ColumnFreetext01.Width = 200
        '
        'ColumnFreetext02
        '
        Me.ColumnFreetext02.DataPropertyName = "Freetext02"
        Me.ColumnFreetext02.HeaderText = "Freetext02"
        Me.ColumnFreetext02.MinimumWidth = 10
        Me.ColumnFreetext02.Name = "ColumnFreetext02"
        Me.ColumnFreetext02.Width = 200
        '
        'ColumnFreetext03
        '
        Me.ColumnFreetext03.DataPropertyName = "Freetext03"
        Me.ColumnFreetext03.HeaderText = "Freetext03"
        Me.ColumnFreetext03.MinimumWidth = 10
        Me.ColumnFreetext03.Name = "ColumnFreetext03"
        Me.ColumnFreetext03.Width = 200
        '
        'ColumnFreetext04
        '
        Me.ColumnFreetext04.DataPropertyName = "Freetext04"
        Me.ColumnFreetext04.HeaderText = "Freetext04"
        Me.ColumnFreetext04.MinimumWidth = 10
        Me.ColumnFreetext04.Name = "ColumnFreetext04"
        Me.ColumnFreetext04.Width = 200
        '
        'ColumnFreetext05
        '
        Me.ColumnFreetext05.DataPropertyName = "Freetext05"
        Me.ColumnFreetext05.HeaderText = "Freetext05"
        Me.ColumnFreetext05.MinimumWidth = 10
        Me.ColumnFreetext05.Name = "ColumnFreetext05"
        Me.ColumnFreetext05.Width = 200
        '
        'ColumnFreetext06
        '
        Me.ColumnFreetext06.DataPropertyName = "Freetext06"
        Me.ColumnFreetext06.HeaderText = "Freetext06"
        Me.ColumnFreetext06.MinimumWidth = 10
        Me.ColumnFreetext06.Name = "ColumnFreetext06"
        Me.ColumnFreetext06.Width = 200
        '
        'ColumnFreetext07
        '
        Me.ColumnFreetext07.DataPropertyName = "Freetext07"
        Me.ColumnFreetext07.HeaderText = "Freetext07"
        Me.ColumnFreetext07.MinimumWidth = 10
        Me.ColumnFreetext07.Name = "ColumnFreetext07"
        Me.ColumnFreetext07.Width = 200
        '
        'ColumnFreetext08
        '
        Me.ColumnFreetext08.DataPropertyName = "Freetext08"
        Me.ColumnFreetext08.HeaderText = "Freetext08"
        Me.ColumnFreetext08.MinimumWidth = 10
        Me.ColumnFreetext08.Name = "ColumnFreetext08"
        Me.ColumnFreetext08.Width = 200
        '
        'ColumnFreetext09
        '
        Me.ColumnFreetext09.DataPropertyName = "Freetext09"
        Me.ColumnFreetext09.HeaderText = "Freetext09"
        Me.ColumnFreetext09.MinimumWidth = 10
        Me.ColumnFreetext09.Name = "ColumnFreetext09"
        Me.ColumnFreetext09.Width = 200
        '
        'ColumnFreetext10
        '
        Me.ColumnFreetext10.DataPropertyName = "Freetext10"
        Me.ColumnFreetext10.HeaderText = "Freetext10"
        Me.ColumnFreetext10.MinimumWidth = 10
        Me.ColumnFreetext10.Name = "ColumnFreetext10"
        Me.ColumnFreetext10.Width = 200
        '
        'ColumnCustomerCode
        '
        Me.ColumnCustomerCode.DataPropertyName = "CustomerCode"
        Me.ColumnCustomerCode.HeaderText = "Codice Cliente"
        Me.ColumnCustomerCode.MinimumWidth = 10
        Me.ColumnCustomerCode.Name = "ColumnCustomerCode"
        Me.ColumnCustomerCode.Width = 80
        '
        'ColumnCustomer
        '
        Me.ColumnCustomer.DataPropertyName = "CustomerName"
        Me.ColumnCustomer.HeaderText = "Cliente/Fornitore"
        Me.ColumnCustomer.MinimumWidth = 10
        Me.ColumnCustomer.Name = "ColumnCustomer"
        Me.ColumnCustomer.Width = 120
        '
        'ColumnProgressive
        '
        Me.ColumnProgressive.DataPropertyName = "Progressive"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnProgressive.DefaultCellStyle = DataGridViewCellStyle13
        Me.ColumnProgressive.HeaderText = "ID Pesata"
        Me.ColumnProgressive.MinimumWidth = 10
        Me.ColumnProgressive.Name = "ColumnProgressive"
        Me.ColumnProgressive.Width = 78
        '
        'ColumnUser
        '
        Me.ColumnUser.DataPropertyName = "ScaleUser"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnUser.DefaultCellStyle = DataGridViewCellStyle14
        Me.ColumnUser.HeaderText = "User"
        Me.ColumnUser.MinimumWidth = 10
        Me.ColumnUser.Name = "ColumnUser"
        Me.ColumnUser.Width = 63
        '
        'ColumnEmpty
        '
        Me.ColumnEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnEmpty.HeaderText = ""
        Me.ColumnEmpty.MinimumWidth = 20
        Me.ColumnEmpty.Name = "ColumnEmpty"
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.DataSetMain
        '
        'ContextMenuDataGrid
        '
        Me.ContextMenuDataGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewContextMenu, Me.PrintContextMenu, Me.PrintCertificateContextMenu})
        Me.ContextMenuDataGrid.Name = "ContextMenuDataGrid"
        Me.ContextMenuDataGrid.Size = New System.Drawing.Size(223, 70)
        '
        'PreviewContextMenu
        '
        Me.PreviewContextMenu.Name = "PreviewContextMenu"
        Me.PreviewContextMenu.Size = New System.Drawing.Size(222, 22)
        Me.PreviewContextMenu.Text = "Anteprima Dettagli Produzione"
        '
        'PrintContextMenu
        '
        Me.PrintContextMenu.Name = "PrintContextMenu"
        Me.PrintContextMenu.Size = New System.Drawing.Size(222, 22)
        Me.PrintContextMenu.Text = "Stampa Dettagli Produzione"
        '
        'PrintCertificateContextMenu
        '
        Me.PrintCertificateContextMenu.Name = "PrintCertificateContextMenu"
        Me.PrintCertificateContextMenu.Size = New System.Drawing.Size(222, 22)
        Me.PrintCertificateContextMenu.Text = "Stampa Certificato"
        '
        'PnlTotals
        '
        Me.PnlTotals.Controls.Add(Me.TlpTotals)
        Me.PnlTotals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTotals.ForeColor = System.Drawing.Color.White
        Me.PnlTotals.Location = New System.Drawing.Point(0, 222)
        Me.PnlTotals.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlTotals.Name = "PnlTotals"
        Me.PnlTotals.Size = New System.Drawing.Size(604, 96)
        Me.PnlTotals.TabIndex = 2
        '
        'TlpTotals
        '
        Me.TlpTotals.ColumnCount = 3
        Me.TlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpTotals.Controls.Add(Me.TlpTotalInput, 0, 0)
        Me.TlpTotals.Controls.Add(Me.TlpTotalOutput, 1, 0)
        Me.TlpTotals.Controls.Add(Me.TlpTotalResult, 2, 0)
        Me.TlpTotals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTotals.Location = New System.Drawing.Point(0, 0)
        Me.TlpTotals.Name = "TlpTotals"
        Me.TlpTotals.RowCount = 1
        Me.TlpTotals.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotals.Size = New System.Drawing.Size(604, 96)
        Me.TlpTotals.TabIndex = 0
        '
        'TlpTotalInput
        '
        Me.TlpTotalInput.ColumnCount = 3
        Me.TlpTotalInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpTotalInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotalInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpTotalInput.Controls.Add(Me.LblDescrInput, 0, 0)
        Me.TlpTotalInput.Controls.Add(Me.LblDescrInputNet, 0, 1)
        Me.TlpTotalInput.Controls.Add(Me.LblInputNet, 1, 1)
        Me.TlpTotalInput.Controls.Add(Me.LblUmInputNet, 2, 1)
        Me.TlpTotalInput.Controls.Add(Me.LblDescrInputTare, 0, 2)
        Me.TlpTotalInput.Controls.Add(Me.LblInputTare, 1, 2)
        Me.TlpTotalInput.Controls.Add(Me.LblUmInputTare, 2, 2)
        Me.TlpTotalInput.Controls.Add(Me.LblDescrInputQuantity, 0, 3)
        Me.TlpTotalInput.Controls.Add(Me.LblInputQuantity, 1, 3)
        Me.TlpTotalInput.Controls.Add(Me.LblDescrInputAmount, 0, 4)
        Me.TlpTotalInput.Controls.Add(Me.LblInputAmount, 1, 4)
        Me.TlpTotalInput.Controls.Add(Me.LblUmInputAmount, 2, 4)
        Me.TlpTotalInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTotalInput.Location = New System.Drawing.Point(3, 3)
        Me.TlpTotalInput.Name = "TlpTotalInput"
        Me.TlpTotalInput.RowCount = 5
        Me.TlpTotalInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalInput.SetColumnSpan(Me.LblDescrInput, 3)
        Me.TlpTotalInput.Size = New System.Drawing.Size(195, 90)
        Me.TlpTotalInput.TabIndex = 0
        '
        'LblDescrInput
        '
        Me.LblDescrInput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrInput.AutoSize = True
        Me.LblDescrInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrInput.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrInput.Name = "LblDescrInput"
        Me.LblDescrInput.Size = New System.Drawing.Size(64, 13)
        Me.LblDescrInput.TabIndex = 0
        Me.LblDescrInput.Text = "INGRESSO"
        '
        'LblDescrInputNet
        '
        Me.LblDescrInputNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrInputNet.AutoSize = True
        Me.LblDescrInputNet.Location = New System.Drawing.Point(3, 20)
        Me.LblDescrInputNet.Name = "LblDescrInputNet"
        Me.LblDescrInputNet.Size = New System.Drawing.Size(42, 13)
        Me.LblDescrInputNet.TabIndex = 1
        Me.LblDescrInputNet.Text = "Netto :"
        '
        'LblInputNet
        '
        Me.LblInputNet.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblInputNet.AutoSize = True
        Me.LblInputNet.Location = New System.Drawing.Point(134, 20)
        Me.LblInputNet.Name = "LblInputNet"
        Me.LblInputNet.Size = New System.Drawing.Size(34, 13)
        Me.LblInputNet.TabIndex = 2
        Me.LblInputNet.Text = "0.000"
        '
        'LblUmInputNet
        '
        Me.LblUmInputNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmInputNet.AutoSize = True
        Me.LblUmInputNet.Location = New System.Drawing.Point(173, 20)
        Me.LblUmInputNet.Name = "LblUmInputNet"
        Me.LblUmInputNet.Size = New System.Drawing.Size(19, 13)
        Me.LblUmInputNet.TabIndex = 3
        Me.LblUmInputNet.Text = "kg"
        '
        'LblDescrInputTare
        '
        Me.LblDescrInputTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrInputTare.AutoSize = True
        Me.LblDescrInputTare.Location = New System.Drawing.Point(3, 38)
        Me.LblDescrInputTare.Name = "LblDescrInputTare"
        Me.LblDescrInputTare.Size = New System.Drawing.Size(36, 13)
        Me.LblDescrInputTare.TabIndex = 4
        Me.LblDescrInputTare.Text = "Tara :"
        '
        'LblInputTare
        '
        Me.LblInputTare.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblInputTare.AutoSize = True
        Me.LblInputTare.Location = New System.Drawing.Point(134, 38)
        Me.LblInputTare.Name = "LblInputTare"
        Me.LblInputTare.Size = New System.Drawing.Size(34, 13)
        Me.LblInputTare.TabIndex = 5
        Me.LblInputTare.Text = "0.000"
        '
        'LblUmInputTare
        '
        Me.LblUmInputTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmInputTare.AutoSize = True
        Me.LblUmInputTare.Location = New System.Drawing.Point(173, 38)
        Me.LblUmInputTare.Name = "LblUmInputTare"
        Me.LblUmInputTare.Size = New System.Drawing.Size(19, 13)
        Me.LblUmInputTare.TabIndex = 6
        Me.LblUmInputTare.Text = "kg"
        '
        'LblDescrInputQuantity
        '
        Me.LblDescrInputQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrInputQuantity.AutoSize = True
        Me.LblDescrInputQuantity.Location = New System.Drawing.Point(3, 56)
        Me.LblDescrInputQuantity.Name = "LblDescrInputQuantity"
        Me.LblDescrInputQuantity.Size = New System.Drawing.Size(42, 13)
        Me.LblDescrInputQuantity.TabIndex = 7
        Me.LblDescrInputQuantity.Text = "Pezzi :"
        '
        'LblInputQuantity
        '
        Me.LblInputQuantity.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblInputQuantity.AutoSize = True
        Me.LblInputQuantity.Location = New System.Drawing.Point(155, 56)
        Me.LblInputQuantity.Name = "LblInputQuantity"
        Me.LblInputQuantity.Size = New System.Drawing.Size(13, 13)
        Me.LblInputQuantity.TabIndex = 8
        Me.LblInputQuantity.Text = "0"
        '
        'LblDescrInputAmount
        '
        Me.LblDescrInputAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrInputAmount.AutoSize = True
        Me.LblDescrInputAmount.Location = New System.Drawing.Point(3, 74)
        Me.LblDescrInputAmount.Name = "LblDescrInputAmount"
        Me.LblDescrInputAmount.Size = New System.Drawing.Size(54, 13)
        Me.LblDescrInputAmount.TabIndex = 9
        Me.LblDescrInputAmount.Text = "Importo :"
        '
        'LblInputAmount
        '
        Me.LblInputAmount.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblInputAmount.AutoSize = True
        Me.LblInputAmount.Location = New System.Drawing.Point(134, 74)
        Me.LblInputAmount.Name = "LblInputAmount"
        Me.LblInputAmount.Size = New System.Drawing.Size(34, 13)
        Me.LblInputAmount.TabIndex = 10
        Me.LblInputAmount.Text = "0.00"
        '
        'LblUmInputAmount
        '
        Me.LblUmInputAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmInputAmount.AutoSize = True
        Me.LblUmInputAmount.Location = New System.Drawing.Point(173, 74)
        Me.LblUmInputAmount.Name = "LblUmInputAmount"
        Me.LblUmInputAmount.Size = New System.Drawing.Size(13, 13)
        Me.LblUmInputAmount.TabIndex = 11
        Me.LblUmInputAmount.Text = "€"
        '
        'TlpTotalOutput
        '
        Me.TlpTotalOutput.ColumnCount = 3
        Me.TlpTotalOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpTotalOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotalOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpTotalOutput.Controls.Add(Me.LblDescrOutput, 0, 0)
        Me.TlpTotalOutput.Controls.Add(Me.LblDescrOutputNet, 0, 1)
        Me.TlpTotalOutput.Controls.Add(Me.LblOutputNet, 1, 1)
        Me.TlpTotalOutput.Controls.Add(Me.LblUmOutputNet, 2, 1)
        Me.TlpTotalOutput.Controls.Add(Me.LblDescrOutputTare, 0, 2)
        Me.TlpTotalOutput.Controls.Add(Me.LblOutputTare, 1, 2)
        Me.TlpTotalOutput.Controls.Add(Me.LblUmOutputTare, 2, 2)
        Me.TlpTotalOutput.Controls.Add(Me.LblDescrOutputQuantity, 0, 3)
        Me.TlpTotalOutput.Controls.Add(Me.LblOutputQuantity, 1, 3)
        Me.TlpTotalOutput.Controls.Add(Me.LblDescrOutputAmount, 0, 4)
        Me.TlpTotalOutput.Controls.Add(Me.LblOutputAmount, 1, 4)
        Me.TlpTotalOutput.Controls.Add(Me.LblUmOutputAmount, 2, 4)
        Me.TlpTotalOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTotalOutput.Location = New System.Drawing.Point(204, 3)
        Me.TlpTotalOutput.Name = "TlpTotalOutput"
        Me.TlpTotalOutput.RowCount = 5
        Me.TlpTotalOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalOutput.SetColumnSpan(Me.LblDescrOutput, 3)
        Me.TlpTotalOutput.Size = New System.Drawing.Size(195, 90)
        Me.TlpTotalOutput.TabIndex = 1
        '
        'LblDescrOutput
        '
        Me.LblDescrOutput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrOutput.AutoSize = True
        Me.LblDescrOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrOutput.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrOutput.Name = "LblDescrOutput"
        Me.LblDescrOutput.Size = New System.Drawing.Size(48, 13)
        Me.LblDescrOutput.TabIndex = 12
        Me.LblDescrOutput.Text = "USCITA"
        '
        'LblDescrOutputNet
        '
        Me.LblDescrOutputNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrOutputNet.AutoSize = True
        Me.LblDescrOutputNet.Location = New System.Drawing.Point(3, 20)
        Me.LblDescrOutputNet.Name = "LblDescrOutputNet"
        Me.LblDescrOutputNet.Size = New System.Drawing.Size(42, 13)
        Me.LblDescrOutputNet.TabIndex = 13
        Me.LblDescrOutputNet.Text = "Netto :"
        '
        'LblOutputNet
        '
        Me.LblOutputNet.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblOutputNet.AutoSize = True
        Me.LblOutputNet.Location = New System.Drawing.Point(134, 20)
        Me.LblOutputNet.Name = "LblOutputNet"
        Me.LblOutputNet.Size = New System.Drawing.Size(34, 13)
        Me.LblOutputNet.TabIndex = 14
        Me.LblOutputNet.Text = "0.000"
        '
        'LblUmOutputNet
        '
        Me.LblUmOutputNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmOutputNet.AutoSize = True
        Me.LblUmOutputNet.Location = New System.Drawing.Point(173, 20)
        Me.LblUmOutputNet.Name = "LblUmOutputNet"
        Me.LblUmOutputNet.Size = New System.Drawing.Size(19, 13)
        Me.LblUmOutputNet.TabIndex = 15
        Me.LblUmOutputNet.Text = "kg"
        '
        'LblDescrOutputTare
        '
        Me.LblDescrOutputTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrOutputTare.AutoSize = True
        Me.LblDescrOutputTare.Location = New System.Drawing.Point(3, 38)
        Me.LblDescrOutputTare.Name = "LblDescrOutputTare"
        Me.LblDescrOutputTare.Size = New System.Drawing.Size(36, 13)
        Me.LblDescrOutputTare.TabIndex = 16
        Me.LblDescrOutputTare.Text = "Tara :"
        '
        'LblOutputTare
        '
        Me.LblOutputTare.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblOutputTare.AutoSize = True
        Me.LblOutputTare.Location = New System.Drawing.Point(134, 38)
        Me.LblOutputTare.Name = "LblOutputTare"
        Me.LblOutputTare.Size = New System.Drawing.Size(34, 13)
        Me.LblOutputTare.TabIndex = 17
        Me.LblOutputTare.Text = "0.000"
        '
        'LblUmOutputTare
        '
        Me.LblUmOutputTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmOutputTare.AutoSize = True
        Me.LblUmOutputTare.Location = New System.Drawing.Point(173, 38)
        Me.LblUmOutputTare.Name = "LblUmOutputTare"
        Me.LblUmOutputTare.Size = New System.Drawing.Size(19, 13)
        Me.LblUmOutputTare.TabIndex = 18
        Me.LblUmOutputTare.Text = "kg"
        '
        'LblDescrOutputQuantity
        '
        Me.LblDescrOutputQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrOutputQuantity.AutoSize = True
        Me.LblDescrOutputQuantity.Location = New System.Drawing.Point(3, 56)
        Me.LblDescrOutputQuantity.Name = "LblDescrOutputQuantity"
        Me.LblDescrOutputQuantity.Size = New System.Drawing.Size(42, 13)
        Me.LblDescrOutputQuantity.TabIndex = 19
        Me.LblDescrOutputQuantity.Text = "Pezzi :"
        '
        'LblOutputQuantity
        '
        Me.LblOutputQuantity.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblOutputQuantity.AutoSize = True
        Me.LblOutputQuantity.Location = New System.Drawing.Point(155, 56)
        Me.LblOutputQuantity.Name = "LblOutputQuantity"
        Me.LblOutputQuantity.Size = New System.Drawing.Size(13, 13)
        Me.LblOutputQuantity.TabIndex = 20
        Me.LblOutputQuantity.Text = "0"
        '
        'LblDescrOutputAmount
        '
        Me.LblDescrOutputAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrOutputAmount.AutoSize = True
        Me.LblDescrOutputAmount.Location = New System.Drawing.Point(3, 74)
        Me.LblDescrOutputAmount.Name = "LblDescrOutputAmount"
        Me.LblDescrOutputAmount.Size = New System.Drawing.Size(54, 13)
        Me.LblDescrOutputAmount.TabIndex = 21
        Me.LblDescrOutputAmount.Text = "Importo :"
        '
        'LblOutputAmount
        '
        Me.LblOutputAmount.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblOutputAmount.AutoSize = True
        Me.LblOutputAmount.Location = New System.Drawing.Point(134, 74)
        Me.LblOutputAmount.Name = "LblOutputAmount"
        Me.LblOutputAmount.Size = New System.Drawing.Size(34, 13)
        Me.LblOutputAmount.TabIndex = 22
        Me.LblOutputAmount.Text = "0.00"
        '
        'LblUmOutputAmount
        '
        Me.LblUmOutputAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmOutputAmount.AutoSize = True
        Me.LblUmOutputAmount.Location = New System.Drawing.Point(173, 74)
        Me.LblUmOutputAmount.Name = "LblUmOutputAmount"
        Me.LblUmOutputAmount.Size = New System.Drawing.Size(13, 13)
        Me.LblUmOutputAmount.TabIndex = 23
        Me.LblUmOutputAmount.Text = "€"
        '
        'TlpTotalResult
        '
        Me.TlpTotalResult.ColumnCount = 3
        Me.TlpTotalResult.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpTotalResult.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotalResult.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpTotalResult.Controls.Add(Me.LblDescrTotal, 0, 0)
        Me.TlpTotalResult.Controls.Add(Me.LblDescrResultNet, 0, 1)
        Me.TlpTotalResult.Controls.Add(Me.LblResultNet, 1, 1)
        Me.TlpTotalResult.Controls.Add(Me.LblUmResultNet, 2, 1)
        Me.TlpTotalResult.Controls.Add(Me.LblDescrResultTare, 0, 2)
        Me.TlpTotalResult.Controls.Add(Me.LblResultTare, 1, 2)
        Me.TlpTotalResult.Controls.Add(Me.LblUmResultTare, 2, 2)
        Me.TlpTotalResult.Controls.Add(Me.LblDescrResultQuantity, 0, 3)
        Me.TlpTotalResult.Controls.Add(Me.LblResultQuantity, 1, 3)
        Me.TlpTotalResult.Controls.Add(Me.LblDescrResultAmount, 0, 4)
        Me.TlpTotalResult.Controls.Add(Me.LblResultAmount, 1, 4)
        Me.TlpTotalResult.Controls.Add(Me.LblUmResultAmount, 2, 4)
        Me.TlpTotalResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTotalResult.Location = New System.Drawing.Point(405, 3)
        Me.TlpTotalResult.Name = "TlpTotalResult"
        Me.TlpTotalResult.RowCount = 5
        Me.TlpTotalResult.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalResult.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalResult.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalResult.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalResult.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpTotalResult.SetColumnSpan(Me.LblDescrTotal, 3)
        Me.TlpTotalResult.Size = New System.Drawing.Size(195, 90)
        Me.TlpTotalResult.TabIndex = 2
        '
        'LblDescrTotal
        '
        Me.LblDescrTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrTotal.AutoSize = True
        Me.LblDescrTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrTotal.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrTotal.Name = "LblDescrTotal"
        Me.LblDescrTotal.Size = New System.Drawing.Size(48, 13)
        Me.LblDescrTotal.TabIndex = 24
        Me.LblDescrTotal.Text = "TOTALE"
        '
        'LblDescrResultNet
        '
        Me.LblDescrResultNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrResultNet.AutoSize = True
        Me.LblDescrResultNet.Location = New System.Drawing.Point(3, 20)
        Me.LblDescrResultNet.Name = "LblDescrResultNet"
        Me.LblDescrResultNet.Size = New System.Drawing.Size(42, 13)
        Me.LblDescrResultNet.TabIndex = 25
        Me.LblDescrResultNet.Text = "Netto :"
        '
        'LblResultNet
        '
        Me.LblResultNet.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblResultNet.AutoSize = True
        Me.LblResultNet.Location = New System.Drawing.Point(134, 20)
        Me.LblResultNet.Name = "LblResultNet"
        Me.LblResultNet.Size = New System.Drawing.Size(34, 13)
        Me.LblResultNet.TabIndex = 26
        Me.LblResultNet.Text = "0.000"
        '
        'LblUmResultNet
        '
        Me.LblUmResultNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmResultNet.AutoSize = True
        Me.LblUmResultNet.Location = New System.Drawing.Point(173, 20)
        Me.LblUmResultNet.Name = "LblUmResultNet"
        Me.LblUmResultNet.Size = New System.Drawing.Size(19, 13)
        Me.LblUmResultNet.TabIndex = 27
        Me.LblUmResultNet.Text = "kg"
        '
        'LblDescrResultTare
        '
        Me.LblDescrResultTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrResultTare.AutoSize = True
        Me.LblDescrResultTare.Location = New System.Drawing.Point(3, 38)
        Me.LblDescrResultTare.Name = "LblDescrResultTare"
        Me.LblDescrResultTare.Size = New System.Drawing.Size(36, 13)
        Me.LblDescrResultTare.TabIndex = 28
        Me.LblDescrResultTare.Text = "Tara :"
        '
        'LblResultTare
        '
        Me.LblResultTare.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblResultTare.AutoSize = True
        Me.LblResultTare.Location = New System.Drawing.Point(134, 38)
        Me.LblResultTare.Name = "LblResultTare"
        Me.LblResultTare.Size = New System.Drawing.Size(34, 13)
        Me.LblResultTare.TabIndex = 29
        Me.LblResultTare.Text = "0.000"
        '
        'LblUmResultTare
        '
        Me.LblUmResultTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmResultTare.AutoSize = True
        Me.LblUmResultTare.Location = New System.Drawing.Point(173, 38)
        Me.LblUmResultTare.Name = "LblUmResultTare"
        Me.LblUmResultTare.Size = New System.Drawing.Size(19, 13)
        Me.LblUmResultTare.TabIndex = 30
        Me.LblUmResultTare.Text = "kg"
        '
        'LblDescrResultQuantity
        '
        Me.LblDescrResultQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrResultQuantity.AutoSize = True
        Me.LblDescrResultQuantity.Location = New System.Drawing.Point(3, 56)
        Me.LblDescrResultQuantity.Name = "LblDescrResultQuantity"
        Me.LblDescrResultQuantity.Size = New System.Drawing.Size(42, 13)
        Me.LblDescrResultQuantity.TabIndex = 31
        Me.LblDescrResultQuantity.Text = "Pezzi :"
        '
        'LblResultQuantity
        '
        Me.LblResultQuantity.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblResultQuantity.AutoSize = True
        Me.LblResultQuantity.Location = New System.Drawing.Point(155, 56)
        Me.LblResultQuantity.Name = "LblResultQuantity"
        Me.LblResultQuantity.Size = New System.Drawing.Size(13, 13)
        Me.LblResultQuantity.TabIndex = 32
        Me.LblResultQuantity.Text = "0"
        '
        'LblDescrResultAmount
        '
        Me.LblDescrResultAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrResultAmount.AutoSize = True
        Me.LblDescrResultAmount.Location = New System.Drawing.Point(3, 74)
        Me.LblDescrResultAmount.Name = "LblDescrResultAmount"
        Me.LblDescrResultAmount.Size = New System.Drawing.Size(54, 13)
        Me.LblDescrResultAmount.TabIndex = 33
        Me.LblDescrResultAmount.Text = "Importo :"
        '
        'LblResultAmount
        '
        Me.LblResultAmount.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblResultAmount.AutoSize = True
        Me.LblResultAmount.Location = New System.Drawing.Point(134, 74)
        Me.LblResultAmount.Name = "LblResultAmount"
        Me.LblResultAmount.Size = New System.Drawing.Size(34, 13)
        Me.LblResultAmount.TabIndex = 34
        Me.LblResultAmount.Text = "0.00"
        '
        'LblUmResultAmount
        '
        Me.LblUmResultAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblUmResultAmount.AutoSize = True
        Me.LblUmResultAmount.Location = New System.Drawing.Point(173, 74)
        Me.LblUmResultAmount.Name = "LblUmResultAmount"
        Me.LblUmResultAmount.Size = New System.Drawing.Size(13, 13)
        Me.LblUmResultAmount.TabIndex = 35
        Me.LblUmResultAmount.Text = "€"
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(131, 36)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 1
        Me.MonthCalendar1.Visible = False
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.Location = New System.Drawing.Point(313, 36)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.TabIndex = 2
        Me.MonthCalendar2.Visible = False
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.GrbTransactions)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(0, 0)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(622, 335)
        Me.PnlMain.TabIndex = 3
        '
        'TimerApplication
        '
        Me.TimerApplication.Enabled = True
        Me.TimerApplication.Interval = 50
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'DevicesTableAdapter
        '
        Me.DevicesTableAdapter.ClearBeforeFill = True
        '
        'FreetextBindingSource
        '
        Me.FreetextBindingSource.DataMember = "Freetext"
        Me.FreetextBindingSource.DataSource = Me.DataSetMain
        '
        'FreetextTableAdapter
        '
        Me.FreetextTableAdapter.ClearBeforeFill = True
        '
        'ProductsCodeBindingSource
        '
        Me.ProductsCodeBindingSource.DataMember = "Products"
        Me.ProductsCodeBindingSource.DataSource = Me.DataSetMain
        '
        'ProductsNameBindingSource
        '
        Me.ProductsNameBindingSource.DataMember = "Products"
        Me.ProductsNameBindingSource.DataSource = Me.DataSetMain
        '
        'CategoriesBindingSource
        '
        Me.CategoriesBindingSource.DataMember = "Categories"
        Me.CategoriesBindingSource.DataSource = Me.DataSetMain
        '
        'CustomersCodeBindingSource
        '
        Me.CustomersCodeBindingSource.DataMember = "Customers"
        Me.CustomersCodeBindingSource.DataSource = Me.DataSetMain
        '
        'CustomersNameBindingSource
        '
        Me.CustomersNameBindingSource.DataMember = "Customers"
        Me.CustomersNameBindingSource.DataSource = Me.DataSetMain
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'CategoriesTableAdapter
        '
        Me.CategoriesTableAdapter.ClearBeforeFill = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'FormDettagli
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(622, 335)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.MonthCalendar2)
        Me.Controls.Add(Me.PnlMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(625, 255)
        Me.Name = "FormDettagli"
        Me.Text = "Dettagli Produzione"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.GrbTransactions.ResumeLayout(False)
        Me.TlpTransactions.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.PnlNavigator.PerformLayout()
        CType(Me.DataGridTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDataGrid.ResumeLayout(False)
        Me.PnlTotals.ResumeLayout(False)
        Me.TlpTotals.ResumeLayout(False)
        Me.TlpTotalInput.ResumeLayout(False)
        Me.TlpTotalInput.PerformLayout()
        Me.TlpTotalOutput.ResumeLayout(False)
        Me.TlpTotalOutput.PerformLayout()
        Me.TlpTotalResult.ResumeLayout(False)
        Me.TlpTotalResult.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsCodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsNameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersCodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersNameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrbTransactions As System.Windows.Forms.GroupBox
    Friend WithEvents TlpTransactions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridTransactions As System.Windows.Forms.DataGridView
    Friend WithEvents DataSetMain As PC_Trace.DataSetMain
    Friend WithEvents TransactionsTableAdapter As PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
    Friend WithEvents ProductsTableAdapter As PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
    Friend WithEvents CategoriesTableAdapter As PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
    Friend WithEvents CustomersTableAdapter As PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Protected WithEvents ProductsCodeBindingSource As System.Windows.Forms.BindingSource
    Protected WithEvents ProductsNameBindingSource As System.Windows.Forms.BindingSource
    Protected WithEvents CategoriesBindingSource As System.Windows.Forms.BindingSource
    Protected WithEvents CustomersCodeBindingSource As System.Windows.Forms.BindingSource
    Protected WithEvents CustomersNameBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FreetextBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FreetextTableAdapter As PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Panel
    Friend WithEvents TxbId As System.Windows.Forms.TextBox
    Friend WithEvents BtnDown As System.Windows.Forms.Panel
    Friend WithEvents BtnUp As System.Windows.Forms.Panel
    Friend WithEvents LblDescrStartDate As System.Windows.Forms.Label
    Friend WithEvents LblDescrEndDate As System.Windows.Forms.Label
    Friend WithEvents TxbEndDate As System.Windows.Forms.TextBox
    Friend WithEvents TxbStartDate As System.Windows.Forms.TextBox
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents PnlTotals As System.Windows.Forms.Panel
    Friend WithEvents TlpTotals As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDescrInput As System.Windows.Forms.Label
    Friend WithEvents LblDescrInputNet As System.Windows.Forms.Label
    Friend WithEvents LblDescrInputTare As System.Windows.Forms.Label
    Friend WithEvents TlpTotalInput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDescrInputQuantity As System.Windows.Forms.Label
    Friend WithEvents LblDescrInputAmount As System.Windows.Forms.Label
    Friend WithEvents TlpTotalResult As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDescrTotal As System.Windows.Forms.Label
    Friend WithEvents LblDescrResultNet As System.Windows.Forms.Label
    Friend WithEvents LblDescrResultTare As System.Windows.Forms.Label
    Friend WithEvents LblDescrResultQuantity As System.Windows.Forms.Label
    Friend WithEvents LblDescrResultAmount As System.Windows.Forms.Label
    Friend WithEvents TlpTotalOutput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDescrOutput As System.Windows.Forms.Label
    Friend WithEvents LblDescrOutputNet As System.Windows.Forms.Label
    Friend WithEvents LblDescrOutputTare As System.Windows.Forms.Label
    Friend WithEvents LblDescrOutputQuantity As System.Windows.Forms.Label
    Friend WithEvents LblDescrOutputAmount As System.Windows.Forms.Label
    Friend WithEvents LblResultAmount As System.Windows.Forms.Label
    Friend WithEvents LblResultQuantity As System.Windows.Forms.Label
    Friend WithEvents LblResultNet As System.Windows.Forms.Label
    Friend WithEvents LblResultTare As System.Windows.Forms.Label
    Friend WithEvents LblOutputAmount As System.Windows.Forms.Label
    Friend WithEvents LblOutputQuantity As System.Windows.Forms.Label
    Friend WithEvents LblOutputNet As System.Windows.Forms.Label
    Friend WithEvents LblOutputTare As System.Windows.Forms.Label
    Friend WithEvents LblInputAmount As System.Windows.Forms.Label
    Friend WithEvents LblInputQuantity As System.Windows.Forms.Label
    Friend WithEvents LblInputNet As System.Windows.Forms.Label
    Friend WithEvents LblUmInputTare As System.Windows.Forms.Label
    Friend WithEvents LblInputTare As System.Windows.Forms.Label
    Friend WithEvents LblUmResultAmount As System.Windows.Forms.Label
End Class
