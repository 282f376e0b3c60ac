<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPesate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPesate))
        Me.GrbTransactions = New System.Windows.Forms.GroupBox
        Me.TlpTransactions = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridTransactions = New System.Windows.Forms.DataGridView
        Me.ColumnId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnMode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnModeBox = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnScale = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DevicesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain
        Me.ColumnType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnNet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnTare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCategoryBox = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.CategoriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ColumnProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductCodeBox = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ProductsCodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ColumnProduct = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductBox = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ProductsNameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.ColumnCustomerCodeBox = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.CustomersCodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ColumnCustomer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomerBox = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.CustomersNameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ColumnProgressive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnUser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnManaged = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColumnEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PnlTransactionsToolStrip = New System.Windows.Forms.Panel
        Me.TlpToolStrip = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimeTime = New System.Windows.Forms.DateTimePicker
        Me.DateTimeDate = New System.Windows.Forms.DateTimePicker
        Me.ToolStripPrint = New System.Windows.Forms.ToolStrip
        Me.PrintToolStrip = New System.Windows.Forms.ToolStripButton
        Me.PrintPreviewToolStrip = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.EnableEditToolStrip = New System.Windows.Forms.ToolStripButton
        Me.UndoToolStrip = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStrip = New System.Windows.Forms.ToolStripButton
        Me.AddToolStrip = New System.Windows.Forms.ToolStripButton
        Me.DeleteToolStrip = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.BtnSearch = New System.Windows.Forms.Panel
        Me.LblDescrDateTimeStart = New System.Windows.Forms.Label
        Me.TransactionsTableAdapter = New PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
        Me.ProductsTableAdapter = New PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
        Me.CategoriesTableAdapter = New PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
        Me.CustomersTableAdapter = New PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
        Me.FreetextBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FreetextTableAdapter = New PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DevicesTableAdapter = New PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.GrbTransactions.SuspendLayout()
        Me.TlpTransactions.SuspendLayout()
        CType(Me.DataGridTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsCodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsNameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersCodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersNameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTransactionsToolStrip.SuspendLayout()
        Me.TlpToolStrip.SuspendLayout()
        Me.ToolStripPrint.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMain.SuspendLayout()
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
        Me.GrbTransactions.Size = New System.Drawing.Size(610, 235)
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
        Me.TlpTransactions.Controls.Add(Me.DataGridTransactions, 0, 1)
        Me.TlpTransactions.Controls.Add(Me.PnlTransactionsToolStrip, 0, 0)
        Me.TlpTransactions.Location = New System.Drawing.Point(3, 9)
        Me.TlpTransactions.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpTransactions.Name = "TlpTransactions"
        Me.TlpTransactions.RowCount = 2
        Me.TlpTransactions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpTransactions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTransactions.Size = New System.Drawing.Size(604, 223)
        Me.TlpTransactions.TabIndex = 1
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
        Me.DataGridTransactions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnId, Me.ColumnDateTime, Me.ColumnMode, Me.ColumnModeBox, Me.ColumnScale, Me.ColumnType, Me.ColumnQuantity, Me.ColumnNet, Me.ColumnTare, Me.ColumnPrice, Me.ColumnAmount, Me.ColumnCategory, Me.ColumnCategoryBox, Me.ColumnProductCode, Me.ColumnProductCodeBox, Me.ColumnProduct, Me.ColumnProductBox, Me.ColumnFreetext01, Me.ColumnFreetext02, Me.ColumnFreetext03, Me.ColumnFreetext04, Me.ColumnFreetext05, Me.ColumnFreetext06, Me.ColumnFreetext07, Me.ColumnFreetext08, Me.ColumnFreetext09, Me.ColumnFreetext10, Me.ColumnCustomerCode, Me.ColumnCustomerCodeBox, Me.ColumnCustomer, Me.ColumnCustomerBox, Me.ColumnProgressive, Me.ColumnUser, Me.ColumnManaged, Me.ColumnEmpty})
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
        Me.DataGridTransactions.Location = New System.Drawing.Point(2, 26)
        Me.DataGridTransactions.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.DataGridTransactions.Name = "DataGridTransactions"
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
        Me.DataGridTransactions.Size = New System.Drawing.Size(600, 195)
        Me.DataGridTransactions.TabIndex = 10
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnDateTime.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnDateTime.HeaderText = "Data/Ora"
        Me.ColumnDateTime.MinimumWidth = 10
        Me.ColumnDateTime.Name = "ColumnDateTime"
        Me.ColumnDateTime.Width = 76
        '
        'ColumnMode
        '
        Me.ColumnMode.DataPropertyName = "Mode"
        Me.ColumnMode.HeaderText = "Modo"
        Me.ColumnMode.MinimumWidth = 10
        Me.ColumnMode.Name = "ColumnMode"
        Me.ColumnMode.ReadOnly = True
        Me.ColumnMode.Visible = False
        Me.ColumnMode.Width = 58
        '
        'ColumnModeBox
        '
        Me.ColumnModeBox.DataPropertyName = "Mode"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnModeBox.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnModeBox.DisplayStyleForCurrentCellOnly = True
        Me.ColumnModeBox.HeaderText = "Modo"
        Me.ColumnModeBox.Items.AddRange(New Object() {"<nessuno>", "INGRESSO", "USCITA"})
        Me.ColumnModeBox.MinimumWidth = 10
        Me.ColumnModeBox.Name = "ColumnModeBox"
        Me.ColumnModeBox.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnModeBox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnModeBox.Width = 58
        '
        'ColumnScale
        '
        Me.ColumnScale.DataPropertyName = "IdScale"
        Me.ColumnScale.DataSource = Me.DevicesBindingSource
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnScale.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnScale.DisplayMember = "Name"
        Me.ColumnScale.DisplayStyleForCurrentCellOnly = True
        Me.ColumnScale.HeaderText = "Dispositivo"
        Me.ColumnScale.MinimumWidth = 10
        Me.ColumnScale.Name = "ColumnScale"
        Me.ColumnScale.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnType.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnType.DisplayStyleForCurrentCellOnly = True
        Me.ColumnType.HeaderText = "Tipo"
        Me.ColumnType.Items.AddRange(New Object() {"PESO", "CORPO"})
        Me.ColumnType.MinimumWidth = 10
        Me.ColumnType.Name = "ColumnType"
        Me.ColumnType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnType.Width = 52
        '
        'ColumnQuantity
        '
        Me.ColumnQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = "1"
        Me.ColumnQuantity.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumnQuantity.HeaderText = "Colli"
        Me.ColumnQuantity.MinimumWidth = 10
        Me.ColumnQuantity.Name = "ColumnQuantity"
        Me.ColumnQuantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnQuantity.Width = 56
        '
        'ColumnNet
        '
        Me.ColumnNet.DataPropertyName = "Net"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.NullValue = "0"
        Me.ColumnNet.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColumnNet.HeaderText = "Netto (kg)"
        Me.ColumnNet.MinimumWidth = 10
        Me.ColumnNet.Name = "ColumnNet"
        Me.ColumnNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnNet.Width = 81
        '
        'ColumnTare
        '
        Me.ColumnTare.DataPropertyName = "Tare"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.NullValue = "0"
        Me.ColumnTare.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColumnTare.HeaderText = "Tara (kg)"
        Me.ColumnTare.MinimumWidth = 10
        Me.ColumnTare.Name = "ColumnTare"
        Me.ColumnTare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnTare.Width = 77
        '
        'ColumnPrice
        '
        Me.ColumnPrice.DataPropertyName = "Price"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "C2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.ColumnPrice.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColumnPrice.HeaderText = "Prezzo"
        Me.ColumnPrice.MinimumWidth = 10
        Me.ColumnPrice.Name = "ColumnPrice"
        Me.ColumnPrice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnPrice.Width = 63
        '
        'ColumnAmount
        '
        Me.ColumnAmount.DataPropertyName = "Amount"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "C2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.ColumnAmount.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColumnAmount.HeaderText = "Importo"
        Me.ColumnAmount.MinimumWidth = 10
        Me.ColumnAmount.Name = "ColumnAmount"
        Me.ColumnAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnAmount.Width = 66
        '
        'ColumnCategory
        '
        Me.ColumnCategory.DataPropertyName = "CategoryName"
        Me.ColumnCategory.HeaderText = "Categoria"
        Me.ColumnCategory.MinimumWidth = 10
        Me.ColumnCategory.Name = "ColumnCategory"
        Me.ColumnCategory.ReadOnly = True
        Me.ColumnCategory.Visible = False
        Me.ColumnCategory.Width = 120
        '
        'ColumnCategoryBox
        '
        Me.ColumnCategoryBox.DataPropertyName = "CategoryName"
        Me.ColumnCategoryBox.DataSource = Me.CategoriesBindingSource
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnCategoryBox.DefaultCellStyle = DataGridViewCellStyle13
        Me.ColumnCategoryBox.DisplayMember = "Name"
        Me.ColumnCategoryBox.DisplayStyleForCurrentCellOnly = True
        Me.ColumnCategoryBox.HeaderText = "Categoria"
        Me.ColumnCategoryBox.MinimumWidth = 10
        Me.ColumnCategoryBox.Name = "ColumnCategoryBox"
        Me.ColumnCategoryBox.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnCategoryBox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnCategoryBox.ValueMember = "Name"
        Me.ColumnCategoryBox.Width = 120
        '
        'CategoriesBindingSource
        '
        Me.CategoriesBindingSource.DataMember = "Categories"
        Me.CategoriesBindingSource.DataSource = Me.DataSetMain
        Me.CategoriesBindingSource.Filter = "Name <> ''"
        '
        'ColumnProductCode
        '
        Me.ColumnProductCode.DataPropertyName = "ProductCode"
        Me.ColumnProductCode.HeaderText = "Codice prodotto"
        Me.ColumnProductCode.MinimumWidth = 10
        Me.ColumnProductCode.Name = "ColumnProductCode"
        Me.ColumnProductCode.ReadOnly = True
        Me.ColumnProductCode.Visible = False
        Me.ColumnProductCode.Width = 80
        '
        'ColumnProductCodeBox
        '
        Me.ColumnProductCodeBox.DataPropertyName = "ProductCode"
        Me.ColumnProductCodeBox.DataSource = Me.ProductsCodeBindingSource
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnProductCodeBox.DefaultCellStyle = DataGridViewCellStyle14
        Me.ColumnProductCodeBox.DisplayMember = "Code"
        Me.ColumnProductCodeBox.DisplayStyleForCurrentCellOnly = True
        Me.ColumnProductCodeBox.HeaderText = "Codice prodotto"
        Me.ColumnProductCodeBox.MinimumWidth = 10
        Me.ColumnProductCodeBox.Name = "ColumnProductCodeBox"
        Me.ColumnProductCodeBox.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnProductCodeBox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnProductCodeBox.ValueMember = "Code"
        Me.ColumnProductCodeBox.Width = 80
        '
        'ProductsCodeBindingSource
        '
        Me.ProductsCodeBindingSource.DataMember = "Products"
        Me.ProductsCodeBindingSource.DataSource = Me.DataSetMain
        Me.ProductsCodeBindingSource.Filter = "Code <> ''"
        '
        'ColumnProduct
        '
        Me.ColumnProduct.DataPropertyName = "ProductName"
        Me.ColumnProduct.HeaderText = "Prodotto"
        Me.ColumnProduct.MinimumWidth = 10
        Me.ColumnProduct.Name = "ColumnProduct"
        Me.ColumnProduct.ReadOnly = True
        Me.ColumnProduct.Visible = False
        Me.ColumnProduct.Width = 120
        '
        'ColumnProductBox
        '
        Me.ColumnProductBox.DataPropertyName = "ProductName"
        Me.ColumnProductBox.DataSource = Me.ProductsNameBindingSource
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnProductBox.DefaultCellStyle = DataGridViewCellStyle15
        Me.ColumnProductBox.DisplayMember = "Name"
        Me.ColumnProductBox.DisplayStyleForCurrentCellOnly = True
        Me.ColumnProductBox.HeaderText = "Prodotto"
        Me.ColumnProductBox.MinimumWidth = 10
        Me.ColumnProductBox.Name = "ColumnProductBox"
        Me.ColumnProductBox.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnProductBox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnProductBox.ValueMember = "Name"
        Me.ColumnProductBox.Width = 120
        '
        'ProductsNameBindingSource
        '
        Me.ProductsNameBindingSource.DataMember = "Products"
        Me.ProductsNameBindingSource.DataSource = Me.DataSetMain
        Me.ProductsNameBindingSource.Filter = "Name <> ''"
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
        Me.ColumnCustomerCode.HeaderText = "Codice cliente"
        Me.ColumnCustomerCode.MinimumWidth = 10
        Me.ColumnCustomerCode.Name = "ColumnCustomerCode"
        Me.ColumnCustomerCode.ReadOnly = True
        Me.ColumnCustomerCode.Visible = False
        Me.ColumnCustomerCode.Width = 80
        '
        'ColumnCustomerCodeBox
        '
        Me.ColumnCustomerCodeBox.DataPropertyName = "CustomerCode"
        Me.ColumnCustomerCodeBox.DataSource = Me.CustomersCodeBindingSource
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnCustomerCodeBox.DefaultCellStyle = DataGridViewCellStyle16
        Me.ColumnCustomerCodeBox.DisplayMember = "Code"
        Me.ColumnCustomerCodeBox.DisplayStyleForCurrentCellOnly = True
        Me.ColumnCustomerCodeBox.HeaderText = "Codice cliente"
        Me.ColumnCustomerCodeBox.MinimumWidth = 10
        Me.ColumnCustomerCodeBox.Name = "ColumnCustomerCodeBox"
        Me.ColumnCustomerCodeBox.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnCustomerCodeBox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnCustomerCodeBox.ValueMember = "Code"
        Me.ColumnCustomerCodeBox.Width = 80
        '
        'CustomersCodeBindingSource
        '
        Me.CustomersCodeBindingSource.DataMember = "Customers"
        Me.CustomersCodeBindingSource.DataSource = Me.DataSetMain
        Me.CustomersCodeBindingSource.Filter = "Code <> ''"
        '
        'ColumnCustomer
        '
        Me.ColumnCustomer.DataPropertyName = "CustomerName"
        Me.ColumnCustomer.HeaderText = "Cliente/Fornitore"
        Me.ColumnCustomer.MinimumWidth = 10
        Me.ColumnCustomer.Name = "ColumnCustomer"
        Me.ColumnCustomer.ReadOnly = True
        Me.ColumnCustomer.Visible = False
        Me.ColumnCustomer.Width = 120
        '
        'ColumnCustomerBox
        '
        Me.ColumnCustomerBox.DataPropertyName = "CustomerName"
        Me.ColumnCustomerBox.DataSource = Me.CustomersNameBindingSource
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnCustomerBox.DefaultCellStyle = DataGridViewCellStyle17
        Me.ColumnCustomerBox.DisplayMember = "Name"
        Me.ColumnCustomerBox.DisplayStyleForCurrentCellOnly = True
        Me.ColumnCustomerBox.HeaderText = "Cliente/Fornitore"
        Me.ColumnCustomerBox.MinimumWidth = 10
        Me.ColumnCustomerBox.Name = "ColumnCustomerBox"
        Me.ColumnCustomerBox.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnCustomerBox.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnCustomerBox.ValueMember = "Name"
        Me.ColumnCustomerBox.Width = 120
        '
        'CustomersNameBindingSource
        '
        Me.CustomersNameBindingSource.DataMember = "Customers"
        Me.CustomersNameBindingSource.DataSource = Me.DataSetMain
        Me.CustomersNameBindingSource.Filter = "Name <> ''"
        '
        'ColumnProgressive
        '
        Me.ColumnProgressive.DataPropertyName = "Progressive"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnProgressive.DefaultCellStyle = DataGridViewCellStyle18
        Me.ColumnProgressive.HeaderText = "ID Pesata"
        Me.ColumnProgressive.MinimumWidth = 30
        Me.ColumnProgressive.Name = "ColumnProgressive"
        Me.ColumnProgressive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProgressive.Width = 78
        '
        'ColumnUser
        '
        Me.ColumnUser.DataPropertyName = "ScaleUser"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnUser.DefaultCellStyle = DataGridViewCellStyle19
        Me.ColumnUser.HeaderText = "Utente"
        Me.ColumnUser.MinimumWidth = 50
        Me.ColumnUser.Name = "ColumnUser"
        Me.ColumnUser.Width = 63
        '
        'ColumnManaged
        '
        Me.ColumnManaged.DataPropertyName = "Managed"
        Me.ColumnManaged.HeaderText = "Managed"
        Me.ColumnManaged.MinimumWidth = 10
        Me.ColumnManaged.Name = "ColumnManaged"
        Me.ColumnManaged.Visible = False
        Me.ColumnManaged.Width = 200
        '
        'ColumnEmpty
        '
        Me.ColumnEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnEmpty.HeaderText = ""
        Me.ColumnEmpty.MinimumWidth = 20
        Me.ColumnEmpty.Name = "ColumnEmpty"
        Me.ColumnEmpty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.DataSetMain
        '
        'PnlTransactionsToolStrip
        '
        Me.PnlTransactionsToolStrip.BackColor = System.Drawing.Color.DarkGray
        Me.PnlTransactionsToolStrip.Controls.Add(Me.TlpToolStrip)
        Me.PnlTransactionsToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTransactionsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.PnlTransactionsToolStrip.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlTransactionsToolStrip.Name = "PnlTransactionsToolStrip"
        Me.PnlTransactionsToolStrip.Size = New System.Drawing.Size(604, 25)
        Me.PnlTransactionsToolStrip.TabIndex = 10
        '
        'TlpToolStrip
        '
        Me.TlpToolStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpToolStrip.ColumnCount = 7
        Me.TlpToolStrip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpToolStrip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpToolStrip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpToolStrip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpToolStrip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpToolStrip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpToolStrip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpToolStrip.Controls.Add(Me.Label1, 3, 0)
        Me.TlpToolStrip.Controls.Add(Me.DateTimeTime, 4, 0)
        Me.TlpToolStrip.Controls.Add(Me.DateTimeDate, 2, 0)
        Me.TlpToolStrip.Controls.Add(Me.ToolStripPrint, 5, 0)
        Me.TlpToolStrip.Controls.Add(Me.ToolStrip, 0, 0)
        Me.TlpToolStrip.Controls.Add(Me.BtnSearch, 6, 0)
        Me.TlpToolStrip.Controls.Add(Me.LblDescrDateTimeStart, 1, 0)
        Me.TlpToolStrip.Location = New System.Drawing.Point(2, 0)
        Me.TlpToolStrip.Name = "TlpToolStrip"
        Me.TlpToolStrip.RowCount = 1
        Me.TlpToolStrip.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpToolStrip.Size = New System.Drawing.Size(599, 27)
        Me.TlpToolStrip.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(424, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "alle"
        '
        'DateTimeTime
        '
        Me.DateTimeTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DateTimeTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimeTime.Location = New System.Drawing.Point(450, 3)
        Me.DateTimeTime.Name = "DateTimeTime"
        Me.DateTimeTime.ShowUpDown = True
        Me.DateTimeTime.Size = New System.Drawing.Size(68, 20)
        Me.DateTimeTime.TabIndex = 8
        '
        'DateTimeDate
        '
        Me.DateTimeDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DateTimeDate.Location = New System.Drawing.Point(218, 3)
        Me.DateTimeDate.Name = "DateTimeDate"
        Me.DateTimeDate.Size = New System.Drawing.Size(200, 20)
        Me.DateTimeDate.TabIndex = 7
        '
        'ToolStripPrint
        '
        Me.ToolStripPrint.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripPrint.AutoSize = False
        Me.ToolStripPrint.BackColor = System.Drawing.Color.DarkGray
        Me.ToolStripPrint.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripPrint.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripPrint.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStrip, Me.PrintPreviewToolStrip})
        Me.ToolStripPrint.Location = New System.Drawing.Point(521, 0)
        Me.ToolStripPrint.Name = "ToolStripPrint"
        Me.ToolStripPrint.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.ToolStripPrint.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripPrint.Size = New System.Drawing.Size(49, 27)
        Me.ToolStripPrint.TabIndex = 8
        Me.ToolStripPrint.Text = "ToolStrip1"
        '
        'PrintToolStrip
        '
        Me.PrintToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStrip.Image = CType(resources.GetObject("PrintToolStrip.Image"), System.Drawing.Image)
        Me.PrintToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStrip.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.PrintToolStrip.Name = "PrintToolStrip"
        Me.PrintToolStrip.Size = New System.Drawing.Size(23, 24)
        Me.PrintToolStrip.Text = "Stampa lista pesate"
        '
        'PrintPreviewToolStrip
        '
        Me.PrintPreviewToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStrip.Image = CType(resources.GetObject("PrintPreviewToolStrip.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintPreviewToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewToolStrip.Name = "PrintPreviewToolStrip"
        Me.PrintPreviewToolStrip.Size = New System.Drawing.Size(23, 24)
        Me.PrintPreviewToolStrip.Text = "Anteprima di stampa..."
        '
        'ToolStrip
        '
        Me.ToolStrip.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip.BackColor = System.Drawing.Color.DarkGray
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableEditToolStrip, Me.UndoToolStrip, Me.SaveToolStrip, Me.AddToolStrip, Me.DeleteToolStrip, Me.ToolStripSeparator7})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(155, 27)
        Me.ToolStrip.TabIndex = 5
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'EnableEditToolStrip
        '
        Me.EnableEditToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EnableEditToolStrip.Image = CType(resources.GetObject("EnableEditToolStrip.Image"), System.Drawing.Image)
        Me.EnableEditToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnableEditToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EnableEditToolStrip.Name = "EnableEditToolStrip"
        Me.EnableEditToolStrip.Size = New System.Drawing.Size(23, 24)
        Me.EnableEditToolStrip.Text = "Abilita modifiche..."
        '
        'UndoToolStrip
        '
        Me.UndoToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UndoToolStrip.Enabled = False
        Me.UndoToolStrip.Image = CType(resources.GetObject("UndoToolStrip.Image"), System.Drawing.Image)
        Me.UndoToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UndoToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UndoToolStrip.Name = "UndoToolStrip"
        Me.UndoToolStrip.Size = New System.Drawing.Size(23, 24)
        Me.UndoToolStrip.Text = "Annulla Modifiche"
        '
        'SaveToolStrip
        '
        Me.SaveToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStrip.Enabled = False
        Me.SaveToolStrip.Image = CType(resources.GetObject("SaveToolStrip.Image"), System.Drawing.Image)
        Me.SaveToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStrip.Name = "SaveToolStrip"
        Me.SaveToolStrip.Size = New System.Drawing.Size(24, 24)
        Me.SaveToolStrip.Text = "Salva"
        '
        'AddToolStrip
        '
        Me.AddToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddToolStrip.Image = CType(resources.GetObject("AddToolStrip.Image"), System.Drawing.Image)
        Me.AddToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddToolStrip.Name = "AddToolStrip"
        Me.AddToolStrip.Size = New System.Drawing.Size(23, 24)
        Me.AddToolStrip.Text = "Aggiungi Pesata Manuale"
        '
        'DeleteToolStrip
        '
        Me.DeleteToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteToolStrip.Image = CType(resources.GetObject("DeleteToolStrip.Image"), System.Drawing.Image)
        Me.DeleteToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DeleteToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteToolStrip.Name = "DeleteToolStrip"
        Me.DeleteToolStrip.Size = New System.Drawing.Size(23, 24)
        Me.DeleteToolStrip.Text = "Elimina..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'BtnSearch
        '
        Me.BtnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSearch.BackgroundImage = My.Resources.WhiteSearchButton_normal
        Me.BtnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnSearch.Location = New System.Drawing.Point(573, 2)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(23, 23)
        Me.BtnSearch.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.BtnSearch, "Visualizza Dettagli Produzione")
        '
        'LblDescrDateTimeStart
        '
        Me.LblDescrDateTimeStart.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescrDateTimeStart.AutoSize = True
        Me.LblDescrDateTimeStart.ForeColor = System.Drawing.Color.White
        Me.LblDescrDateTimeStart.Location = New System.Drawing.Point(158, 7)
        Me.LblDescrDateTimeStart.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LblDescrDateTimeStart.Name = "LblDescrDateTimeStart"
        Me.LblDescrDateTimeStart.Size = New System.Drawing.Size(57, 13)
        Me.LblDescrDateTimeStart.TabIndex = 6
        Me.LblDescrDateTimeStart.Text = "Pesate dal"
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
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
        'FreetextBindingSource
        '
        Me.FreetextBindingSource.DataMember = "Freetext"
        Me.FreetextBindingSource.DataSource = Me.DataSetMain
        '
        'FreetextTableAdapter
        '
        Me.FreetextTableAdapter.ClearBeforeFill = True
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.GrbTransactions)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(0, 0)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(622, 240)
        Me.PnlMain.TabIndex = 7
        '
        'DevicesTableAdapter
        '
        Me.DevicesTableAdapter.ClearBeforeFill = True
        '
        'FormPesate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(622, 240)
        Me.Controls.Add(Me.PnlMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(625, 255)
        Me.Name = "FormPesate"
        Me.Text = "Lista Pesate"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.GrbTransactions.ResumeLayout(False)
        Me.TlpTransactions.ResumeLayout(False)
        CType(Me.DataGridTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsCodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsNameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersCodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersNameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTransactionsToolStrip.ResumeLayout(False)
        Me.TlpToolStrip.ResumeLayout(False)
        Me.TlpToolStrip.PerformLayout()
        Me.ToolStripPrint.ResumeLayout(False)
        Me.ToolStripPrint.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrbTransactions As System.Windows.Forms.GroupBox
    Friend WithEvents TlpTransactions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridTransactions As System.Windows.Forms.DataGridView
    Friend WithEvents PnlTransactionsToolStrip As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Panel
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
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents UndoToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FreetextBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FreetextTableAdapter As PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
    Friend WithEvents AddToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlpToolStrip As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDescrDateTimeStart As System.Windows.Forms.Label
    Friend WithEvents DateTimeDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStripPrint As System.Windows.Forms.ToolStrip
    Friend WithEvents PrintToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DevicesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DevicesTableAdapter As PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents DateTimeTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents EnableEditToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnModeBox As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnScale As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnNet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCategoryBox As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductCodeBox As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductBox As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnFreetext01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext06 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext08 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext09 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerCodeBox As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnCustomer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerBox As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnProgressive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnManaged As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnEmpty As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
