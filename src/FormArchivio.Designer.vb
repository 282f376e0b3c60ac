Partial Class FormArchivio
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormArchivio))
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CutContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.WriteRecordContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadRecordContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.GrbToolStrip = New System.Windows.Forms.GroupBox
        Me.PnlToolStrip = New System.Windows.Forms.Panel
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.UndoToolStrip = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStrip = New System.Windows.Forms.ToolStripButton
        Me.OptionsToolStrip = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStrip = New System.Windows.Forms.ToolStripButton
        Me.PrintPreviewToolStrip = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStrip = New System.Windows.Forms.ToolStripButton
        Me.CopyToolStrip = New System.Windows.Forms.ToolStripButton
        Me.PasteToolStrip = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ReadToolStrip = New System.Windows.Forms.ToolStripDropDownButton
        Me.ReadRecordToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ReadProductsToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadCustomersToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadCategoriesToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadFreetextToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ReadAllToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.WriteToolStrip = New System.Windows.Forms.ToolStripDropDownButton
        Me.WriteRecordToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.WriteProductsToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.WriteCustomersToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.WriteCategoriesToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.WriteFreetextToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.WriteAllToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.TlpButtons = New System.Windows.Forms.TableLayoutPanel
        Me.PnlFreetextButton = New System.Windows.Forms.Panel
        Me.GrbFreetextButton = New System.Windows.Forms.GroupBox
        Me.LblFreetextButton = New System.Windows.Forms.Label
        Me.ImageListButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlCategoriesButton = New System.Windows.Forms.Panel
        Me.GrbCategoriesButton = New System.Windows.Forms.GroupBox
        Me.LblCategoriesButton = New System.Windows.Forms.Label
        Me.PnlCustomersButton = New System.Windows.Forms.Panel
        Me.GrbCustomersButton = New System.Windows.Forms.GroupBox
        Me.LblCustomersButton = New System.Windows.Forms.Label
        Me.PnlProductsButton = New System.Windows.Forms.Panel
        Me.GrbProductsButton = New System.Windows.Forms.GroupBox
        Me.LblProductsButton = New System.Windows.Forms.Label
        Me.GrbProducts = New System.Windows.Forms.GroupBox
        Me.TlpProducts = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridProducts = New System.Windows.Forms.DataGridView
        Me.ColumnProductId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductTare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductExpiry = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductMode = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnProductUnitWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductEan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductPrintFormat = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnProductCategoryId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductCategoryIdName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.CategoriesBindingSourceFiltName = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain
        Me.ColumnProductCustomerId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnProductCustomerIdName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.CustomersBindingSourceFiltName = New System.Windows.Forms.BindingSource(Me.components)
        Me.ColumnProductDescriptions = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PnlProductsNavigator = New System.Windows.Forms.Panel
        Me.TlpDescriptionsEnabled = New System.Windows.Forms.TableLayoutPanel
        Me.PnlDescriptionsEnabled = New System.Windows.Forms.Panel
        Me.LblDescriptionsEnabled = New System.Windows.Forms.Label
        Me.PnlProductPage = New System.Windows.Forms.Panel
        Me.LblDescrProductPage = New System.Windows.Forms.Label
        Me.CmbProductPage = New System.Windows.Forms.ComboBox
        Me.BtnSearchProduct = New System.Windows.Forms.Panel
        Me.TxbIdProduct = New System.Windows.Forms.TextBox
        Me.BtnDownProduct = New System.Windows.Forms.Panel
        Me.BtnUpProduct = New System.Windows.Forms.Panel
        Me.GrbCustomers = New System.Windows.Forms.GroupBox
        Me.TlpCustomers = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridCustomers = New System.Windows.Forms.DataGridView
        Me.ColumnCustomerId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomerCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomerAddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomerCity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCustomerIva = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PnlCustomersNavigator = New System.Windows.Forms.Panel
        Me.BtnSearchCustomer = New System.Windows.Forms.Panel
        Me.TxbIdCustomer = New System.Windows.Forms.TextBox
        Me.BtnDownCustomer = New System.Windows.Forms.Panel
        Me.BtnUpCustomer = New System.Windows.Forms.Panel
        Me.GrbCategories = New System.Windows.Forms.GroupBox
        Me.TlpCategories = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridCategories = New System.Windows.Forms.DataGridView
        Me.ColumnCategoryId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCategoryName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CategoriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PnlCategoriesNavigator = New System.Windows.Forms.Panel
        Me.BtnSearchCategory = New System.Windows.Forms.Panel
        Me.TxbIdCategory = New System.Windows.Forms.TextBox
        Me.BtnDownCategory = New System.Windows.Forms.Panel
        Me.BtnUpCategory = New System.Windows.Forms.Panel
        Me.GrbFreetext = New System.Windows.Forms.GroupBox
        Me.TlpFreetext = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridFreetext = New System.Windows.Forms.DataGridView
        Me.ColumnFreetextId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetextHead = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnFreetextText = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FreetextBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PnlFreetextNavigator = New System.Windows.Forms.Panel
        Me.TxbIdFreetext = New System.Windows.Forms.TextBox
        Me.BtnDownFreetext = New System.Windows.Forms.Panel
        Me.BtnUpFreetext = New System.Windows.Forms.Panel
        Me.PrintProducts = New System.Drawing.Printing.PrintDocument
        Me.PrintCustomers = New System.Drawing.Printing.PrintDocument
        Me.PrintCategories = New System.Drawing.Printing.PrintDocument
        Me.PrintFreetext = New System.Drawing.Printing.PrintDocument
        Me.PreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.ProductsTableAdapter = New PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
        Me.CustomersTableAdapter = New PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
        Me.CategoriesTableAdapter = New PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
        Me.FreetextTableAdapter = New PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridContextMenu.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.GrbToolStrip.SuspendLayout()
        Me.PnlToolStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpButtons.SuspendLayout()
        Me.PnlFreetextButton.SuspendLayout()
        Me.GrbFreetextButton.SuspendLayout()
        Me.PnlCategoriesButton.SuspendLayout()
        Me.GrbCategoriesButton.SuspendLayout()
        Me.PnlCustomersButton.SuspendLayout()
        Me.GrbCustomersButton.SuspendLayout()
        Me.PnlProductsButton.SuspendLayout()
        Me.GrbProductsButton.SuspendLayout()
        Me.GrbProducts.SuspendLayout()
        Me.TlpProducts.SuspendLayout()
        CType(Me.DataGridProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesBindingSourceFiltName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSourceFiltName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlProductsNavigator.SuspendLayout()
        Me.TlpDescriptionsEnabled.SuspendLayout()
        Me.PnlProductPage.SuspendLayout()
        Me.GrbCustomers.SuspendLayout()
        Me.TlpCustomers.SuspendLayout()
        CType(Me.DataGridCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCustomersNavigator.SuspendLayout()
        Me.GrbCategories.SuspendLayout()
        Me.TlpCategories.SuspendLayout()
        CType(Me.DataGridCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCategoriesNavigator.SuspendLayout()
        Me.GrbFreetext.SuspendLayout()
        Me.TlpFreetext.SuspendLayout()
        CType(Me.DataGridFreetext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlFreetextNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerApplication
        '
        Me.TimerApplication.Enabled = True
        Me.TimerApplication.Interval = 10
        '
        'DataGridContextMenu
        '
        Me.DataGridContextMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.DataGridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutContextMenu, Me.CopyContextMenu, Me.PasteContextMenu, Me.ContextMenuSeparator1, Me.WriteRecordContextMenu, Me.ReadRecordContextMenu, Me.ContextMenuSeparator2, Me.SelectAllContextMenu})
        Me.DataGridContextMenu.Name = "DataGridContextMenu"
        Me.DataGridContextMenu.Size = New System.Drawing.Size(189, 184)
        '
        'CutContextMenu
        '
        Me.CutContextMenu.AutoSize = False
        Me.CutContextMenu.Image = CType(resources.GetObject("CutContextMenu.Image"), System.Drawing.Image)
        Me.CutContextMenu.Name = "CutContextMenu"
        Me.CutContextMenu.Size = New System.Drawing.Size(196, 28)
        Me.CutContextMenu.Text = "Taglia"
        '
        'CopyContextMenu
        '
        Me.CopyContextMenu.AutoSize = False
        Me.CopyContextMenu.Image = CType(resources.GetObject("CopyContextMenu.Image"), System.Drawing.Image)
        Me.CopyContextMenu.Name = "CopyContextMenu"
        Me.CopyContextMenu.Size = New System.Drawing.Size(196, 28)
        Me.CopyContextMenu.Text = "Copia"
        '
        'PasteContextMenu
        '
        Me.PasteContextMenu.AutoSize = False
        Me.PasteContextMenu.Image = CType(resources.GetObject("PasteContextMenu.Image"), System.Drawing.Image)
        Me.PasteContextMenu.Name = "PasteContextMenu"
        Me.PasteContextMenu.Size = New System.Drawing.Size(196, 28)
        Me.PasteContextMenu.Text = "Incolla"
        '
        'ContextMenuSeparator1
        '
        Me.ContextMenuSeparator1.Name = "ContextMenuSeparator1"
        Me.ContextMenuSeparator1.Size = New System.Drawing.Size(185, 6)
        '
        'WriteRecordContextMenu
        '
        Me.WriteRecordContextMenu.AutoSize = False
        Me.WriteRecordContextMenu.Image = CType(resources.GetObject("WriteRecordContextMenu.Image"), System.Drawing.Image)
        Me.WriteRecordContextMenu.Name = "WriteRecordContextMenu"
        Me.WriteRecordContextMenu.Size = New System.Drawing.Size(196, 28)
        Me.WriteRecordContextMenu.Text = "Trasmetti selezionati"
        '
        'ReadRecordContextMenu
        '
        Me.ReadRecordContextMenu.AutoSize = False
        Me.ReadRecordContextMenu.Image = CType(resources.GetObject("ReadRecordContextMenu.Image"), System.Drawing.Image)
        Me.ReadRecordContextMenu.Name = "ReadRecordContextMenu"
        Me.ReadRecordContextMenu.Size = New System.Drawing.Size(196, 28)
        Me.ReadRecordContextMenu.Text = "Importa Selezionati"
        '
        'ContextMenuSeparator2
        '
        Me.ContextMenuSeparator2.Name = "ContextMenuSeparator2"
        Me.ContextMenuSeparator2.Size = New System.Drawing.Size(185, 6)
        '
        'SelectAllContextMenu
        '
        Me.SelectAllContextMenu.AutoSize = False
        Me.SelectAllContextMenu.Name = "SelectAllContextMenu"
        Me.SelectAllContextMenu.Size = New System.Drawing.Size(196, 28)
        Me.SelectAllContextMenu.Text = "Seleziona Tutto"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "odcl"
        Me.SaveFileDialog.FileName = "Nuovo archivio"
        Me.SaveFileDialog.Filter = "Archivio Ixdezo (*.odcl; *.odcw)|*.odcl; *.odcw"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "odcl"
        Me.OpenFileDialog.FileName = "Nuovo archivio"
        Me.OpenFileDialog.Filter = "Archivio Ixdezo (*.odcl; *.odcw)|*.odcl; *.odcw"
        Me.OpenFileDialog.FilterIndex = 2
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 1
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Controls.Add(Me.GrbToolStrip, 0, 0)
        Me.TlpMain.Controls.Add(Me.PnlMain, 0, 1)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMain.Location = New System.Drawing.Point(0, 0)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.RowCount = 2
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Size = New System.Drawing.Size(622, 240)
        Me.TlpMain.TabIndex = 9
        '
        'GrbToolStrip
        '
        Me.GrbToolStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbToolStrip.Controls.Add(Me.PnlToolStrip)
        Me.GrbToolStrip.Location = New System.Drawing.Point(12, 0)
        Me.GrbToolStrip.Margin = New System.Windows.Forms.Padding(12, 0, 12, 3)
        Me.GrbToolStrip.Name = "GrbToolStrip"
        Me.GrbToolStrip.Size = New System.Drawing.Size(598, 35)
        Me.GrbToolStrip.TabIndex = 6
        Me.GrbToolStrip.TabStop = False
        '
        'PnlToolStrip
        '
        Me.PnlToolStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlToolStrip.BackColor = System.Drawing.Color.DarkGray
        Me.PnlToolStrip.Controls.Add(Me.ToolStrip)
        Me.PnlToolStrip.Location = New System.Drawing.Point(3, 9)
        Me.PnlToolStrip.Name = "PnlToolStrip"
        Me.PnlToolStrip.Size = New System.Drawing.Size(592, 23)
        Me.PnlToolStrip.TabIndex = 0
        '
        'ToolStrip
        '
        Me.ToolStrip.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip.AutoSize = False
        Me.ToolStrip.BackColor = System.Drawing.Color.DarkGray
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStrip, Me.SaveToolStrip, Me.OptionsToolStrip, Me.ToolStripSeparator7, Me.PrintToolStrip, Me.PrintPreviewToolStrip, Me.ToolStripSeparator6, Me.CutToolStrip, Me.CopyToolStrip, Me.PasteToolStrip, Me.ToolStripSeparator2, Me.ReadToolStrip, Me.WriteToolStrip})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(590, 25)
        Me.ToolStrip.TabIndex = 4
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'UndoToolStrip
        '
        Me.UndoToolStrip.AutoSize = False
        Me.UndoToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UndoToolStrip.Enabled = False
        Me.UndoToolStrip.Image = CType(resources.GetObject("UndoToolStrip.Image"), System.Drawing.Image)
        Me.UndoToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UndoToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.UndoToolStrip.Name = "UndoToolStrip"
        Me.UndoToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.UndoToolStrip.Text = "Annulla Modifiche"
        '
        'SaveToolStrip
        '
        Me.SaveToolStrip.AutoSize = False
        Me.SaveToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStrip.Enabled = False
        Me.SaveToolStrip.Image = CType(resources.GetObject("SaveToolStrip.Image"), System.Drawing.Image)
        Me.SaveToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.SaveToolStrip.Name = "SaveToolStrip"
        Me.SaveToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.SaveToolStrip.Text = "Salva"
        '
        'OptionsToolStrip
        '
        Me.OptionsToolStrip.AutoSize = False
        Me.OptionsToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionsToolStrip.Image = CType(resources.GetObject("OptionsToolStrip.Image"), System.Drawing.Image)
        Me.OptionsToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OptionsToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.OptionsToolStrip.Name = "OptionsToolStrip"
        Me.OptionsToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.OptionsToolStrip.Text = "Opzioni..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStrip
        '
        Me.PrintToolStrip.AutoSize = False
        Me.PrintToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStrip.Image = CType(resources.GetObject("PrintToolStrip.Image"), System.Drawing.Image)
        Me.PrintToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.PrintToolStrip.Name = "PrintToolStrip"
        Me.PrintToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.PrintToolStrip.Text = "Stampa archivio selezionato"
        '
        'PrintPreviewToolStrip
        '
        Me.PrintPreviewToolStrip.AutoSize = False
        Me.PrintPreviewToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStrip.Image = CType(resources.GetObject("PrintPreviewToolStrip.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.PrintPreviewToolStrip.Name = "PrintPreviewToolStrip"
        Me.PrintPreviewToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.PrintPreviewToolStrip.Text = "Anteprima di stampa..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'CutToolStrip
        '
        Me.CutToolStrip.AutoSize = False
        Me.CutToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStrip.Image = CType(resources.GetObject("CutToolStrip.Image"), System.Drawing.Image)
        Me.CutToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.CutToolStrip.Name = "CutToolStrip"
        Me.CutToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.CutToolStrip.Text = "Taglia"
        '
        'CopyToolStrip
        '
        Me.CopyToolStrip.AutoSize = False
        Me.CopyToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStrip.Image = CType(resources.GetObject("CopyToolStrip.Image"), System.Drawing.Image)
        Me.CopyToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.CopyToolStrip.Name = "CopyToolStrip"
        Me.CopyToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.CopyToolStrip.Text = "Copia"
        '
        'PasteToolStrip
        '
        Me.PasteToolStrip.AutoSize = False
        Me.PasteToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStrip.Image = CType(resources.GetObject("PasteToolStrip.Image"), System.Drawing.Image)
        Me.PasteToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.PasteToolStrip.Name = "PasteToolStrip"
        Me.PasteToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.PasteToolStrip.Text = "Incolla"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ReadToolStrip
        '
        Me.ReadToolStrip.AutoSize = False
        Me.ReadToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReadToolStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadRecordToolStrip, Me.ToolStripSeparator3, Me.ReadProductsToolStrip, Me.ReadCustomersToolStrip, Me.ReadCategoriesToolStrip, Me.ReadFreetextToolStrip, Me.ToolStripSeparator4, Me.ReadAllToolStrip})
        Me.ReadToolStrip.Image = CType(resources.GetObject("ReadToolStrip.Image"), System.Drawing.Image)
        Me.ReadToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReadToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.ReadToolStrip.Name = "ReadToolStrip"
        Me.ReadToolStrip.ShowDropDownArrow = False
        Me.ReadToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.ReadToolStrip.Text = "Importazione..."
        '
        'ReadRecordToolStrip
        '
        Me.ReadRecordToolStrip.AutoSize = False
        Me.ReadRecordToolStrip.Image = CType(resources.GetObject("ReadRecordToolStrip.Image"), System.Drawing.Image)
        Me.ReadRecordToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReadRecordToolStrip.Name = "ReadRecordToolStrip"
        Me.ReadRecordToolStrip.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.ReadRecordToolStrip.Size = New System.Drawing.Size(306, 28)
        Me.ReadRecordToolStrip.Text = "Importa"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(295, 6)
        '
        'ReadProductsToolStrip
        '
        Me.ReadProductsToolStrip.AutoSize = False
        Me.ReadProductsToolStrip.Image = CType(resources.GetObject("ReadProductsToolStrip.Image"), System.Drawing.Image)
        Me.ReadProductsToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReadProductsToolStrip.Name = "ReadProductsToolStrip"
        Me.ReadProductsToolStrip.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.ReadProductsToolStrip.Size = New System.Drawing.Size(306, 28)
        Me.ReadProductsToolStrip.Text = "Importa Archivio Prodotti"
        '
        'ReadCustomersToolStrip
        '
        Me.ReadCustomersToolStrip.AutoSize = False
        Me.ReadCustomersToolStrip.Image = CType(resources.GetObject("ReadCustomersToolStrip.Image"), System.Drawing.Image)
        Me.ReadCustomersToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReadCustomersToolStrip.Name = "ReadCustomersToolStrip"
        Me.ReadCustomersToolStrip.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.ReadCustomersToolStrip.Size = New System.Drawing.Size(306, 28)
        Me.ReadCustomersToolStrip.Text = "Importa Archivio Clienti"
        '
        'ReadCategoriesToolStrip
        '
        Me.ReadCategoriesToolStrip.AutoSize = False
        Me.ReadCategoriesToolStrip.Image = CType(resources.GetObject("ReadCategoriesToolStrip.Image"), System.Drawing.Image)
        Me.ReadCategoriesToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReadCategoriesToolStrip.Name = "ReadCategoriesToolStrip"
        Me.ReadCategoriesToolStrip.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.ReadCategoriesToolStrip.Size = New System.Drawing.Size(306, 28)
        Me.ReadCategoriesToolStrip.Text = "Importa Archivio Categorie"
        '
        'ReadFreetextToolStrip
        '
        Me.ReadFreetextToolStrip.AutoSize = False
        Me.ReadFreetextToolStrip.Image = CType(resources.GetObject("ReadFreetextToolStrip.Image"), System.Drawing.Image)
        Me.ReadFreetextToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReadFreetextToolStrip.Name = "ReadFreetextToolStrip"
        Me.ReadFreetextToolStrip.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.ReadFreetextToolStrip.Size = New System.Drawing.Size(306, 28)
        Me.ReadFreetextToolStrip.Text = "Importa Testi Liberi"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(295, 6)
        '
        'ReadAllToolStrip
        '
        Me.ReadAllToolStrip.AutoSize = False
        Me.ReadAllToolStrip.Image = CType(resources.GetObject("ReadAllToolStrip.Image"), System.Drawing.Image)
        Me.ReadAllToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReadAllToolStrip.Name = "ReadAllToolStrip"
        Me.ReadAllToolStrip.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.ReadAllToolStrip.Size = New System.Drawing.Size(306, 28)
        Me.ReadAllToolStrip.Text = "Importa Tutto"
        '
        'WriteToolStrip
        '
        Me.WriteToolStrip.AutoSize = False
        Me.WriteToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WriteToolStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WriteRecordToolStrip, Me.ToolStripSeparator1, Me.WriteProductsToolStrip, Me.WriteCustomersToolStrip, Me.WriteCategoriesToolStrip, Me.WriteFreetextToolStrip, Me.ToolStripSeparator5, Me.WriteAllToolStrip})
        Me.WriteToolStrip.Image = CType(resources.GetObject("WriteToolStrip.Image"), System.Drawing.Image)
        Me.WriteToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.WriteToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.WriteToolStrip.Name = "WriteToolStrip"
        Me.WriteToolStrip.ShowDropDownArrow = False
        Me.WriteToolStrip.Size = New System.Drawing.Size(25, 24)
        Me.WriteToolStrip.Text = "Trasmissione..."
        '
        'WriteRecordToolStrip
        '
        Me.WriteRecordToolStrip.AutoSize = False
        Me.WriteRecordToolStrip.Image = CType(resources.GetObject("WriteRecordToolStrip.Image"), System.Drawing.Image)
        Me.WriteRecordToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WriteRecordToolStrip.Name = "WriteRecordToolStrip"
        Me.WriteRecordToolStrip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.WriteRecordToolStrip.Size = New System.Drawing.Size(285, 28)
        Me.WriteRecordToolStrip.Text = "Trasmetti"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(274, 6)
        '
        'WriteProductsToolStrip
        '
        Me.WriteProductsToolStrip.AutoSize = False
        Me.WriteProductsToolStrip.Image = CType(resources.GetObject("WriteProductsToolStrip.Image"), System.Drawing.Image)
        Me.WriteProductsToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WriteProductsToolStrip.Name = "WriteProductsToolStrip"
        Me.WriteProductsToolStrip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.WriteProductsToolStrip.Size = New System.Drawing.Size(285, 28)
        Me.WriteProductsToolStrip.Text = "Trasmetti Archivio Prodotti"
        '
        'WriteCustomersToolStrip
        '
        Me.WriteCustomersToolStrip.AutoSize = False
        Me.WriteCustomersToolStrip.Image = CType(resources.GetObject("WriteCustomersToolStrip.Image"), System.Drawing.Image)
        Me.WriteCustomersToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WriteCustomersToolStrip.Name = "WriteCustomersToolStrip"
        Me.WriteCustomersToolStrip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.WriteCustomersToolStrip.Size = New System.Drawing.Size(285, 28)
        Me.WriteCustomersToolStrip.Text = "Trasmetti Archivio Clienti"
        '
        'WriteCategoriesToolStrip
        '
        Me.WriteCategoriesToolStrip.AutoSize = False
        Me.WriteCategoriesToolStrip.Image = CType(resources.GetObject("WriteCategoriesToolStrip.Image"), System.Drawing.Image)
        Me.WriteCategoriesToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WriteCategoriesToolStrip.Name = "WriteCategoriesToolStrip"
        Me.WriteCategoriesToolStrip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.WriteCategoriesToolStrip.Size = New System.Drawing.Size(285, 28)
        Me.WriteCategoriesToolStrip.Text = "Trasmetti Archivio Categorie"
        '
        'WriteFreetextToolStrip
        '
        Me.WriteFreetextToolStrip.AutoSize = False
        Me.WriteFreetextToolStrip.Image = CType(resources.GetObject("WriteFreetextToolStrip.Image"), System.Drawing.Image)
        Me.WriteFreetextToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WriteFreetextToolStrip.Name = "WriteFreetextToolStrip"
        Me.WriteFreetextToolStrip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.WriteFreetextToolStrip.Size = New System.Drawing.Size(285, 28)
        Me.WriteFreetextToolStrip.Text = "Trasmetti Testi Liberi"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(274, 6)
        '
        'WriteAllToolStrip
        '
        Me.WriteAllToolStrip.AutoSize = False
        Me.WriteAllToolStrip.Image = CType(resources.GetObject("WriteAllToolStrip.Image"), System.Drawing.Image)
        Me.WriteAllToolStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WriteAllToolStrip.Name = "WriteAllToolStrip"
        Me.WriteAllToolStrip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.WriteAllToolStrip.Size = New System.Drawing.Size(285, 28)
        Me.WriteAllToolStrip.Text = "Trasmetti Tutto"
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.TlpButtons)
        Me.PnlMain.Controls.Add(Me.GrbProducts)
        Me.PnlMain.Controls.Add(Me.GrbCustomers)
        Me.PnlMain.Controls.Add(Me.GrbCategories)
        Me.PnlMain.Controls.Add(Me.GrbFreetext)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(10, 44)
        Me.PnlMain.Margin = New System.Windows.Forms.Padding(10, 6, 10, 10)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(602, 186)
        Me.PnlMain.TabIndex = 7
        '
        'TlpButtons
        '
        Me.TlpButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpButtons.ColumnCount = 4
        Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TlpButtons.Controls.Add(Me.PnlFreetextButton, 3, 0)
        Me.TlpButtons.Controls.Add(Me.PnlCategoriesButton, 2, 0)
        Me.TlpButtons.Controls.Add(Me.PnlCustomersButton, 1, 0)
        Me.TlpButtons.Controls.Add(Me.PnlProductsButton, 0, 0)
        Me.TlpButtons.Location = New System.Drawing.Point(0, 0)
        Me.TlpButtons.MaximumSize = New System.Drawing.Size(551, 34)
        Me.TlpButtons.Name = "TlpButtons"
        Me.TlpButtons.RowCount = 1
        Me.TlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpButtons.Size = New System.Drawing.Size(551, 34)
        Me.TlpButtons.TabIndex = 8
        '
        'PnlFreetextButton
        '
        Me.PnlFreetextButton.Controls.Add(Me.GrbFreetextButton)
        Me.PnlFreetextButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlFreetextButton.Location = New System.Drawing.Point(411, 0)
        Me.PnlFreetextButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlFreetextButton.Name = "PnlFreetextButton"
        Me.PnlFreetextButton.Size = New System.Drawing.Size(140, 34)
        Me.PnlFreetextButton.TabIndex = 3
        '
        'GrbFreetextButton
        '
        Me.GrbFreetextButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbFreetextButton.BackColor = System.Drawing.Color.DimGray
        Me.GrbFreetextButton.Controls.Add(Me.LblFreetextButton)
        Me.GrbFreetextButton.ForeColor = System.Drawing.Color.White
        Me.GrbFreetextButton.Location = New System.Drawing.Point(2, -5)
        Me.GrbFreetextButton.Name = "GrbFreetextButton"
        Me.GrbFreetextButton.Size = New System.Drawing.Size(126, 37)
        Me.GrbFreetextButton.TabIndex = 3
        Me.GrbFreetextButton.TabStop = False
        '
        'LblFreetextButton
        '
        Me.LblFreetextButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFreetextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFreetextButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextButton.ForeColor = System.Drawing.Color.White
        Me.LblFreetextButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblFreetextButton.ImageIndex = 0
        Me.LblFreetextButton.ImageList = Me.ImageListButtons
        Me.LblFreetextButton.Location = New System.Drawing.Point(3, 9)
        Me.LblFreetextButton.Name = "LblFreetextButton"
        Me.LblFreetextButton.Size = New System.Drawing.Size(120, 25)
        Me.LblFreetextButton.TabIndex = 3
        Me.LblFreetextButton.Text = "TESTI LIBERI"
        Me.LblFreetextButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageListButtons
        '
        Me.ImageListButtons.ImageStream = CType(resources.GetObject("ImageListButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListButtons.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListButtons.Images.SetKeyName(0, "Vuota16x16.png")
        Me.ImageListButtons.Images.SetKeyName(1, "premium.png")
        Me.ImageListButtons.Images.SetKeyName(2, "customers.png")
        Me.ImageListButtons.Images.SetKeyName(3, "category.png")
        Me.ImageListButtons.Images.SetKeyName(4, "communication.png")
        '
        'PnlCategoriesButton
        '
        Me.PnlCategoriesButton.Controls.Add(Me.GrbCategoriesButton)
        Me.PnlCategoriesButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCategoriesButton.Location = New System.Drawing.Point(274, 0)
        Me.PnlCategoriesButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlCategoriesButton.Name = "PnlCategoriesButton"
        Me.PnlCategoriesButton.Size = New System.Drawing.Size(137, 34)
        Me.PnlCategoriesButton.TabIndex = 2
        '
        'GrbCategoriesButton
        '
        Me.GrbCategoriesButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbCategoriesButton.BackColor = System.Drawing.Color.DimGray
        Me.GrbCategoriesButton.Controls.Add(Me.LblCategoriesButton)
        Me.GrbCategoriesButton.ForeColor = System.Drawing.Color.White
        Me.GrbCategoriesButton.Location = New System.Drawing.Point(2, -5)
        Me.GrbCategoriesButton.Name = "GrbCategoriesButton"
        Me.GrbCategoriesButton.Size = New System.Drawing.Size(125, 37)
        Me.GrbCategoriesButton.TabIndex = 2
        Me.GrbCategoriesButton.TabStop = False
        '
        'LblCategoriesButton
        '
        Me.LblCategoriesButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCategoriesButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblCategoriesButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCategoriesButton.ForeColor = System.Drawing.Color.White
        Me.LblCategoriesButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCategoriesButton.ImageIndex = 0
        Me.LblCategoriesButton.ImageList = Me.ImageListButtons
        Me.LblCategoriesButton.Location = New System.Drawing.Point(3, 9)
        Me.LblCategoriesButton.Name = "LblCategoriesButton"
        Me.LblCategoriesButton.Size = New System.Drawing.Size(119, 25)
        Me.LblCategoriesButton.TabIndex = 2
        Me.LblCategoriesButton.Text = "CATEGORIE"
        Me.LblCategoriesButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlCustomersButton
        '
        Me.PnlCustomersButton.Controls.Add(Me.GrbCustomersButton)
        Me.PnlCustomersButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCustomersButton.Location = New System.Drawing.Point(137, 0)
        Me.PnlCustomersButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlCustomersButton.Name = "PnlCustomersButton"
        Me.PnlCustomersButton.Size = New System.Drawing.Size(137, 34)
        Me.PnlCustomersButton.TabIndex = 1
        '
        'GrbCustomersButton
        '
        Me.GrbCustomersButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbCustomersButton.BackColor = System.Drawing.Color.DimGray
        Me.GrbCustomersButton.Controls.Add(Me.LblCustomersButton)
        Me.GrbCustomersButton.ForeColor = System.Drawing.Color.White
        Me.GrbCustomersButton.Location = New System.Drawing.Point(2, -5)
        Me.GrbCustomersButton.Name = "GrbCustomersButton"
        Me.GrbCustomersButton.Size = New System.Drawing.Size(125, 37)
        Me.GrbCustomersButton.TabIndex = 1
        Me.GrbCustomersButton.TabStop = False
        '
        'LblCustomersButton
        '
        Me.LblCustomersButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomersButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblCustomersButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomersButton.ForeColor = System.Drawing.Color.White
        Me.LblCustomersButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCustomersButton.ImageIndex = 0
        Me.LblCustomersButton.ImageList = Me.ImageListButtons
        Me.LblCustomersButton.Location = New System.Drawing.Point(3, 9)
        Me.LblCustomersButton.Name = "LblCustomersButton"
        Me.LblCustomersButton.Size = New System.Drawing.Size(119, 25)
        Me.LblCustomersButton.TabIndex = 1
        Me.LblCustomersButton.Text = "CLIENTI"
        Me.LblCustomersButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlProductsButton
        '
        Me.PnlProductsButton.Controls.Add(Me.GrbProductsButton)
        Me.PnlProductsButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProductsButton.Location = New System.Drawing.Point(0, 0)
        Me.PnlProductsButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlProductsButton.Name = "PnlProductsButton"
        Me.PnlProductsButton.Size = New System.Drawing.Size(137, 34)
        Me.PnlProductsButton.TabIndex = 0
        '
        'GrbProductsButton
        '
        Me.GrbProductsButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbProductsButton.BackColor = System.Drawing.Color.DimGray
        Me.GrbProductsButton.Controls.Add(Me.LblProductsButton)
        Me.GrbProductsButton.ForeColor = System.Drawing.Color.White
        Me.GrbProductsButton.Location = New System.Drawing.Point(2, -5)
        Me.GrbProductsButton.Name = "GrbProductsButton"
        Me.GrbProductsButton.Size = New System.Drawing.Size(125, 37)
        Me.GrbProductsButton.TabIndex = 0
        Me.GrbProductsButton.TabStop = False
        '
        'LblProductsButton
        '
        Me.LblProductsButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProductsButton.BackColor = System.Drawing.Color.DarkGray
        Me.LblProductsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblProductsButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProductsButton.ForeColor = System.Drawing.Color.White
        Me.LblProductsButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblProductsButton.ImageIndex = 1
        Me.LblProductsButton.ImageList = Me.ImageListButtons
        Me.LblProductsButton.Location = New System.Drawing.Point(3, 9)
        Me.LblProductsButton.Name = "LblProductsButton"
        Me.LblProductsButton.Size = New System.Drawing.Size(119, 25)
        Me.LblProductsButton.TabIndex = 0
        Me.LblProductsButton.Text = "PRODOTTI"
        Me.LblProductsButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrbProducts
        '
        Me.GrbProducts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbProducts.Controls.Add(Me.TlpProducts)
        Me.GrbProducts.Location = New System.Drawing.Point(2, 35)
        Me.GrbProducts.Name = "GrbProducts"
        Me.GrbProducts.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbProducts.Size = New System.Drawing.Size(598, 149)
        Me.GrbProducts.TabIndex = 3
        Me.GrbProducts.TabStop = False
        '
        'TlpProducts
        '
        Me.TlpProducts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpProducts.BackColor = System.Drawing.Color.DarkGray
        Me.TlpProducts.ColumnCount = 1
        Me.TlpProducts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProducts.Controls.Add(Me.DataGridProducts, 0, 1)
        Me.TlpProducts.Controls.Add(Me.PnlProductsNavigator, 0, 0)
        Me.TlpProducts.Location = New System.Drawing.Point(3, 9)
        Me.TlpProducts.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpProducts.Name = "TlpProducts"
        Me.TlpProducts.RowCount = 2
        Me.TlpProducts.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpProducts.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProducts.Size = New System.Drawing.Size(592, 137)
        Me.TlpProducts.TabIndex = 0
        '
        'DataGridProducts
        '
        Me.DataGridProducts.AllowUserToAddRows = False
        Me.DataGridProducts.AllowUserToDeleteRows = False
        Me.DataGridProducts.AllowUserToResizeRows = False
        Me.DataGridProducts.AutoGenerateColumns = False
        Me.DataGridProducts.BackgroundColor = System.Drawing.Color.Gray
        Me.DataGridProducts.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridProducts.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DataGridProducts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridProducts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridProducts.ColumnHeadersHeight = 25
        Me.DataGridProducts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridProducts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnProductId, Me.ColumnProductCode, Me.ColumnProductName, Me.ColumnProductTare, Me.ColumnProductPrice, Me.ColumnProductExpiry, Me.ColumnProductMode, Me.ColumnProductUnitWeight, Me.ColumnProductEan, Me.ColumnProductPrintFormat, Me.ColumnProductCategoryId, Me.ColumnProductCategoryIdName, Me.ColumnProductCustomerId, Me.ColumnProductCustomerIdName, Me.ColumnProductDescriptions})
        Me.DataGridProducts.ContextMenuStrip = Me.DataGridContextMenu
        Me.DataGridProducts.DataSource = Me.ProductsBindingSource
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer))
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridProducts.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridProducts.EnableHeadersVisualStyles = False
        Me.DataGridProducts.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridProducts.Location = New System.Drawing.Point(2, 26)
        Me.DataGridProducts.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.DataGridProducts.Name = "DataGridProducts"
        Me.DataGridProducts.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridProducts.RowHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridProducts.RowHeadersWidth = 25
        Me.DataGridProducts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridProducts.Size = New System.Drawing.Size(588, 109)
        Me.DataGridProducts.TabIndex = 3
        '
        'ColumnProductId
        '
        Me.ColumnProductId.DataPropertyName = "ID"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.Format = "000"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.ColumnProductId.DefaultCellStyle = DataGridViewCellStyle43
        Me.ColumnProductId.Frozen = True
        Me.ColumnProductId.HeaderText = "No."
        Me.ColumnProductId.MaxInputLength = 3
        Me.ColumnProductId.MinimumWidth = 20
        Me.ColumnProductId.Name = "ColumnProductId"
        Me.ColumnProductId.ReadOnly = True
        Me.ColumnProductId.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnProductId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductId.Width = 40
        '
        'ColumnProductCode
        '
        Me.ColumnProductCode.DataPropertyName = "Code"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnProductCode.DefaultCellStyle = DataGridViewCellStyle44
        Me.ColumnProductCode.HeaderText = "Codice"
        Me.ColumnProductCode.MaxInputLength = 12
        Me.ColumnProductCode.MinimumWidth = 80
        Me.ColumnProductCode.Name = "ColumnProductCode"
        Me.ColumnProductCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductCode.ToolTipText = "Codice prodotto"
        Me.ColumnProductCode.Width = 80
        '
        'ColumnProductName
        '
        Me.ColumnProductName.DataPropertyName = "Name"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnProductName.DefaultCellStyle = DataGridViewCellStyle45
        Me.ColumnProductName.HeaderText = "Nome"
        Me.ColumnProductName.MaxInputLength = 36
        Me.ColumnProductName.MinimumWidth = 140
        Me.ColumnProductName.Name = "ColumnProductName"
        Me.ColumnProductName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductName.ToolTipText = "Nome prodotto"
        Me.ColumnProductName.Width = 140
        '
        'ColumnProductTare
        '
        Me.ColumnProductTare.DataPropertyName = "Tare"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N3"
        DataGridViewCellStyle21.NullValue = "0,000"
        Me.ColumnProductTare.DefaultCellStyle = DataGridViewCellStyle21
        Me.ColumnProductTare.HeaderText = "Tara"
        Me.ColumnProductTare.MaxInputLength = 7
        Me.ColumnProductTare.MinimumWidth = 60
        Me.ColumnProductTare.Name = "ColumnProductTare"
        Me.ColumnProductTare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductTare.ToolTipText = "Tara associata"
        Me.ColumnProductTare.Width = 60
        '
        'ColumnProductPrice
        '
        Me.ColumnProductPrice.DataPropertyName = "Price"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = "0,00"
        Me.ColumnProductPrice.DefaultCellStyle = DataGridViewCellStyle22
        Me.ColumnProductPrice.HeaderText = "Prezzo"
        Me.ColumnProductPrice.MaxInputLength = 6
        Me.ColumnProductPrice.MinimumWidth = 80
        Me.ColumnProductPrice.Name = "ColumnProductPrice"
        Me.ColumnProductPrice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductPrice.ToolTipText = "Prezzo prodotto"
        Me.ColumnProductPrice.Width = 80
        '
        'ColumnProductExpiry
        '
        Me.ColumnProductExpiry.DataPropertyName = "Expiry"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Format = "N0"
        DataGridViewCellStyle23.NullValue = "0"
        Me.ColumnProductExpiry.DefaultCellStyle = DataGridViewCellStyle23
        Me.ColumnProductExpiry.HeaderText = "Scadenza"
        Me.ColumnProductExpiry.MaxInputLength = 4
        Me.ColumnProductExpiry.MinimumWidth = 60
        Me.ColumnProductExpiry.Name = "ColumnProductExpiry"
        Me.ColumnProductExpiry.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductExpiry.ToolTipText = "Giorni validità prodotto"
        Me.ColumnProductExpiry.Width = 60
        '
        'ColumnProductMode
        '
        Me.ColumnProductMode.DataPropertyName = "Mode"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnProductMode.DefaultCellStyle = DataGridViewCellStyle24
        Me.ColumnProductMode.DisplayStyleForCurrentCellOnly = True
        Me.ColumnProductMode.HeaderText = "Tipo"
        Me.ColumnProductMode.MinimumWidth = 60
        Me.ColumnProductMode.Name = "ColumnProductMode"
        Me.ColumnProductMode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnProductMode.ToolTipText = "Tipo di vendita a peso o a corpo"
        Me.ColumnProductMode.Width = 60
        '
        'ColumnProductUnitWeight
        '
        Me.ColumnProductUnitWeight.DataPropertyName = "UnitWeight"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N3"
        Me.ColumnProductUnitWeight.DefaultCellStyle = DataGridViewCellStyle25
        Me.ColumnProductUnitWeight.HeaderText = "Netto ( e )"
        Me.ColumnProductUnitWeight.MaxInputLength = 7
        Me.ColumnProductUnitWeight.MinimumWidth = 60
        Me.ColumnProductUnitWeight.Name = "ColumnProductUnitWeight"
        Me.ColumnProductUnitWeight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductUnitWeight.ToolTipText = "Peso nominale per vendita a corpo"
        Me.ColumnProductUnitWeight.Width = 60
        '
        'ColumnProductEan
        '
        Me.ColumnProductEan.DataPropertyName = "Ean"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.Format = "000000"
        Me.ColumnProductEan.DefaultCellStyle = DataGridViewCellStyle26
        Me.ColumnProductEan.HeaderText = "Codice EAN"
        Me.ColumnProductEan.MaxInputLength = 6
        Me.ColumnProductEan.MinimumWidth = 90
        Me.ColumnProductEan.Name = "ColumnProductEan"
        Me.ColumnProductEan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductEan.ToolTipText = "Codice per barcode EAN-13"
        Me.ColumnProductEan.Width = 90
        '
        'ColumnProductPrintFormat
        '
        Me.ColumnProductPrintFormat.DataPropertyName = "PrintFormat"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnProductPrintFormat.DefaultCellStyle = DataGridViewCellStyle27
        Me.ColumnProductPrintFormat.DisplayStyleForCurrentCellOnly = True
        Me.ColumnProductPrintFormat.HeaderText = "Stampa"
        Me.ColumnProductPrintFormat.Items.AddRange(New Object() {"Std", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ColumnProductPrintFormat.MaxDropDownItems = 10
        Me.ColumnProductPrintFormat.MinimumWidth = 50
        Me.ColumnProductPrintFormat.Name = "ColumnProductPrintFormat"
        Me.ColumnProductPrintFormat.ToolTipText = "Numero formato stampa associato"
        Me.ColumnProductPrintFormat.Width = 50
        '
        'ColumnProductCategoryId
        '
        Me.ColumnProductCategoryId.DataPropertyName = "CategoryId"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.Format = "000"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.ColumnProductCategoryId.DefaultCellStyle = DataGridViewCellStyle28
        Me.ColumnProductCategoryId.HeaderText = "N°"
        Me.ColumnProductCategoryId.MaxInputLength = 2
        Me.ColumnProductCategoryId.MinimumWidth = 20
        Me.ColumnProductCategoryId.Name = "ColumnProductCategoryId"
        Me.ColumnProductCategoryId.ReadOnly = True
        Me.ColumnProductCategoryId.ToolTipText = "Numero categoria prodotto"
        Me.ColumnProductCategoryId.Width = 30
        '
        'ColumnProductCategoryIdName
        '
        Me.ColumnProductCategoryIdName.DataPropertyName = "CategoryId"
        Me.ColumnProductCategoryIdName.DataSource = Me.CategoriesBindingSourceFiltName
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnProductCategoryIdName.DefaultCellStyle = DataGridViewCellStyle33
        Me.ColumnProductCategoryIdName.DisplayMember = "Name"
        Me.ColumnProductCategoryIdName.DisplayStyleForCurrentCellOnly = True
        Me.ColumnProductCategoryIdName.HeaderText = "Categoria"
        Me.ColumnProductCategoryIdName.MaxDropDownItems = 20
        Me.ColumnProductCategoryIdName.MinimumWidth = 140
        Me.ColumnProductCategoryIdName.Name = "ColumnProductCategoryIdName"
        Me.ColumnProductCategoryIdName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnProductCategoryIdName.ToolTipText = "Categoria prodotto"
        Me.ColumnProductCategoryIdName.ValueMember = "ID"
        Me.ColumnProductCategoryIdName.Width = 140
        '
        'CategoriesBindingSourceFiltName
        '
        Me.CategoriesBindingSourceFiltName.DataMember = "Categories"
        Me.CategoriesBindingSourceFiltName.DataSource = Me.DataSetMain
        Me.CategoriesBindingSourceFiltName.Filter = "Name <> ''"
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ColumnProductCustomerId
        '
        Me.ColumnProductCustomerId.DataPropertyName = "CustomerId"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.Format = "000"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.ColumnProductCustomerId.DefaultCellStyle = DataGridViewCellStyle34
        Me.ColumnProductCustomerId.HeaderText = "N°"
        Me.ColumnProductCustomerId.MaxInputLength = 3
        Me.ColumnProductCustomerId.MinimumWidth = 20
        Me.ColumnProductCustomerId.Name = "ColumnProductCustomerId"
        Me.ColumnProductCustomerId.ReadOnly = True
        Me.ColumnProductCustomerId.ToolTipText = "Numero cliente associato al prodotto"
        Me.ColumnProductCustomerId.Width = 30
        '
        'ColumnProductCustomerIdName
        '
        Me.ColumnProductCustomerIdName.DataPropertyName = "CustomerId"
        Me.ColumnProductCustomerIdName.DataSource = Me.CustomersBindingSourceFiltName
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnProductCustomerIdName.DefaultCellStyle = DataGridViewCellStyle35
        Me.ColumnProductCustomerIdName.DisplayMember = "Name"
        Me.ColumnProductCustomerIdName.DisplayStyleForCurrentCellOnly = True
        Me.ColumnProductCustomerIdName.HeaderText = "Cliente Associato"
        Me.ColumnProductCustomerIdName.MaxDropDownItems = 20
        Me.ColumnProductCustomerIdName.MinimumWidth = 140
        Me.ColumnProductCustomerIdName.Name = "ColumnProductCustomerIdName"
        Me.ColumnProductCustomerIdName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnProductCustomerIdName.ToolTipText = "Cliente associato al prodotto"
        Me.ColumnProductCustomerIdName.ValueMember = "ID"
        Me.ColumnProductCustomerIdName.Width = 140
        '
        'CustomersBindingSourceFiltName
        '
        Me.CustomersBindingSourceFiltName.DataMember = "Customers"
        Me.CustomersBindingSourceFiltName.DataSource = Me.DataSetMain
        Me.CustomersBindingSourceFiltName.Filter = "Name <> ''"
        '
        'ColumnProductDescriptions
        '
        Me.ColumnProductDescriptions.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnProductDescriptions.DataPropertyName = "Descriptions"
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnProductDescriptions.DefaultCellStyle = DataGridViewCellStyle36
        Me.ColumnProductDescriptions.HeaderText = "Descrizioni"
        Me.ColumnProductDescriptions.MaxInputLength = 750
        Me.ColumnProductDescriptions.MinimumWidth = 140
        Me.ColumnProductDescriptions.Name = "ColumnProductDescriptions"
        Me.ColumnProductDescriptions.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnProductDescriptions.ToolTipText = "Descrizioni aggiuntive prodotto"
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.DataSetMain
        Me.ProductsBindingSource.Filter = ""
        '
        'PnlProductsNavigator
        '
        Me.PnlProductsNavigator.BackColor = System.Drawing.Color.DarkGray
        Me.PnlProductsNavigator.Controls.Add(Me.TlpDescriptionsEnabled)
        Me.PnlProductsNavigator.Controls.Add(Me.PnlProductPage)
        Me.PnlProductsNavigator.Controls.Add(Me.BtnSearchProduct)
        Me.PnlProductsNavigator.Controls.Add(Me.TxbIdProduct)
        Me.PnlProductsNavigator.Controls.Add(Me.BtnDownProduct)
        Me.PnlProductsNavigator.Controls.Add(Me.BtnUpProduct)
        Me.PnlProductsNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProductsNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlProductsNavigator.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlProductsNavigator.Name = "PnlProductsNavigator"
        Me.PnlProductsNavigator.Size = New System.Drawing.Size(592, 25)
        Me.PnlProductsNavigator.TabIndex = 10
        '
        'TlpDescriptionsEnabled
        '
        Me.TlpDescriptionsEnabled.ColumnCount = 4
        Me.TlpDescriptionsEnabled.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpDescriptionsEnabled.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDescriptionsEnabled.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TlpDescriptionsEnabled.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpDescriptionsEnabled.Controls.Add(Me.PnlDescriptionsEnabled, 1, 0)
        Me.TlpDescriptionsEnabled.Controls.Add(Me.LblDescriptionsEnabled, 2, 0)
        Me.TlpDescriptionsEnabled.Location = New System.Drawing.Point(269, 1)
        Me.TlpDescriptionsEnabled.Name = "TlpDescriptionsEnabled"
        Me.TlpDescriptionsEnabled.RowCount = 1
        Me.TlpDescriptionsEnabled.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDescriptionsEnabled.Size = New System.Drawing.Size(265, 24)
        Me.TlpDescriptionsEnabled.TabIndex = 8
        '
        'PnlDescriptionsEnabled
        '
        Me.PnlDescriptionsEnabled.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PnlDescriptionsEnabled.BackgroundImage = My.Resources.Resources.ItemCheck_Gray
        Me.PnlDescriptionsEnabled.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlDescriptionsEnabled.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PnlDescriptionsEnabled.Location = New System.Drawing.Point(27, 1)
        Me.PnlDescriptionsEnabled.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.PnlDescriptionsEnabled.Name = "PnlDescriptionsEnabled"
        Me.PnlDescriptionsEnabled.Size = New System.Drawing.Size(23, 23)
        Me.PnlDescriptionsEnabled.TabIndex = 8
        '
        'LblDescriptionsEnabled
        '
        Me.LblDescriptionsEnabled.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblDescriptionsEnabled.AutoSize = True
        Me.LblDescriptionsEnabled.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblDescriptionsEnabled.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescriptionsEnabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.LblDescriptionsEnabled.Location = New System.Drawing.Point(50, 5)
        Me.LblDescriptionsEnabled.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescriptionsEnabled.Name = "LblDescriptionsEnabled"
        Me.LblDescriptionsEnabled.Size = New System.Drawing.Size(185, 14)
        Me.LblDescriptionsEnabled.TabIndex = 4
        Me.LblDescriptionsEnabled.Text = "Abilita Descrizioni Aggiuntive"
        Me.LblDescriptionsEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlProductPage
        '
        Me.PnlProductPage.Controls.Add(Me.LblDescrProductPage)
        Me.PnlProductPage.Controls.Add(Me.CmbProductPage)
        Me.PnlProductPage.Location = New System.Drawing.Point(94, 0)
        Me.PnlProductPage.Name = "PnlProductPage"
        Me.PnlProductPage.Size = New System.Drawing.Size(162, 25)
        Me.PnlProductPage.TabIndex = 7
        '
        'LblDescrProductPage
        '
        Me.LblDescrProductPage.AutoSize = True
        Me.LblDescrProductPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDescrProductPage.ForeColor = System.Drawing.Color.White
        Me.LblDescrProductPage.Location = New System.Drawing.Point(0, 6)
        Me.LblDescrProductPage.Name = "LblDescrProductPage"
        Me.LblDescrProductPage.Size = New System.Drawing.Size(51, 13)
        Me.LblDescrProductPage.TabIndex = 6
        Me.LblDescrProductPage.Text = "Sezione :"
        '
        'CmbProductPage
        '
        Me.CmbProductPage.BackColor = System.Drawing.Color.DarkGray
        Me.CmbProductPage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProductPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbProductPage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProductPage.ForeColor = System.Drawing.Color.Maroon
        Me.CmbProductPage.FormattingEnabled = True
        Me.CmbProductPage.Items.AddRange(New Object() {"PAGINA 1", "PAGINA 2", "PAGINA 3", "PAGINA 4", "PAGINA 5", "PAGINA 6", "PAGINA 7", "PAGINA 8", "PAGINA 9", "PAGINA 10"})
        Me.CmbProductPage.Location = New System.Drawing.Point(52, 2)
        Me.CmbProductPage.Name = "CmbProductPage"
        Me.CmbProductPage.Size = New System.Drawing.Size(100, 21)
        Me.CmbProductPage.TabIndex = 5
        '
        'BtnSearchProduct
        '
        Me.BtnSearchProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSearchProduct.BackgroundImage = My.Resources.Resources.WhiteSearchButton_normal
        Me.BtnSearchProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnSearchProduct.Location = New System.Drawing.Point(559, 1)
        Me.BtnSearchProduct.Name = "BtnSearchProduct"
        Me.BtnSearchProduct.Size = New System.Drawing.Size(23, 23)
        Me.BtnSearchProduct.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.BtnSearchProduct, "Ricerca prodotto...")
        '
        'TxbIdProduct
        '
        Me.TxbIdProduct.BackColor = System.Drawing.Color.DarkGray
        Me.TxbIdProduct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdProduct.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIdProduct.ForeColor = System.Drawing.Color.White
        Me.TxbIdProduct.Location = New System.Drawing.Point(29, 5)
        Me.TxbIdProduct.MaxLength = 3
        Me.TxbIdProduct.Name = "TxbIdProduct"
        Me.TxbIdProduct.Size = New System.Drawing.Size(35, 15)
        Me.TxbIdProduct.TabIndex = 1
        Me.TxbIdProduct.Text = "001"
        Me.TxbIdProduct.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDownProduct
        '
        Me.BtnDownProduct.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDownProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDownProduct.Location = New System.Drawing.Point(64, 1)
        Me.BtnDownProduct.Name = "BtnDownProduct"
        Me.BtnDownProduct.Size = New System.Drawing.Size(23, 23)
        Me.BtnDownProduct.TabIndex = 2
        '
        'BtnUpProduct
        '
        Me.BtnUpProduct.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUpProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUpProduct.Location = New System.Drawing.Point(3, 1)
        Me.BtnUpProduct.Name = "BtnUpProduct"
        Me.BtnUpProduct.Size = New System.Drawing.Size(23, 23)
        Me.BtnUpProduct.TabIndex = 0
        '
        'GrbCustomers
        '
        Me.GrbCustomers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbCustomers.Controls.Add(Me.TlpCustomers)
        Me.GrbCustomers.Location = New System.Drawing.Point(2, 35)
        Me.GrbCustomers.Name = "GrbCustomers"
        Me.GrbCustomers.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbCustomers.Size = New System.Drawing.Size(598, 149)
        Me.GrbCustomers.TabIndex = 4
        Me.GrbCustomers.TabStop = False
        Me.GrbCustomers.Visible = False
        '
        'TlpCustomers
        '
        Me.TlpCustomers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpCustomers.BackColor = System.Drawing.Color.DarkGray
        Me.TlpCustomers.ColumnCount = 1
        Me.TlpCustomers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCustomers.Controls.Add(Me.DataGridCustomers, 0, 1)
        Me.TlpCustomers.Controls.Add(Me.PnlCustomersNavigator, 0, 0)
        Me.TlpCustomers.Location = New System.Drawing.Point(3, 9)
        Me.TlpCustomers.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpCustomers.Name = "TlpCustomers"
        Me.TlpCustomers.RowCount = 2
        Me.TlpCustomers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpCustomers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCustomers.Size = New System.Drawing.Size(592, 137)
        Me.TlpCustomers.TabIndex = 1
        '
        'DataGridCustomers
        '
        Me.DataGridCustomers.AllowUserToAddRows = False
        Me.DataGridCustomers.AllowUserToDeleteRows = False
        Me.DataGridCustomers.AllowUserToResizeRows = False
        Me.DataGridCustomers.AutoGenerateColumns = False
        Me.DataGridCustomers.BackgroundColor = System.Drawing.Color.Gray
        Me.DataGridCustomers.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridCustomers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCustomers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridCustomers.ColumnHeadersHeight = 25
        Me.DataGridCustomers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridCustomers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnCustomerId, Me.ColumnCustomerCode, Me.ColumnCustomerName, Me.ColumnCustomerAddress, Me.ColumnCustomerCity, Me.ColumnCustomerIva})
        Me.DataGridCustomers.ContextMenuStrip = Me.DataGridContextMenu
        Me.DataGridCustomers.DataSource = Me.CustomersBindingSource
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(176, Byte), Integer))
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridCustomers.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridCustomers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridCustomers.EnableHeadersVisualStyles = False
        Me.DataGridCustomers.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridCustomers.Location = New System.Drawing.Point(2, 26)
        Me.DataGridCustomers.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.DataGridCustomers.Name = "DataGridCustomers"
        Me.DataGridCustomers.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(176, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCustomers.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridCustomers.RowHeadersWidth = 25
        Me.DataGridCustomers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridCustomers.Size = New System.Drawing.Size(588, 109)
        Me.DataGridCustomers.TabIndex = 10
        '
        'ColumnCustomerId
        '
        Me.ColumnCustomerId.DataPropertyName = "ID"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.Format = "000"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.ColumnCustomerId.DefaultCellStyle = DataGridViewCellStyle30
        Me.ColumnCustomerId.Frozen = True
        Me.ColumnCustomerId.HeaderText = "No."
        Me.ColumnCustomerId.MaxInputLength = 3
        Me.ColumnCustomerId.Name = "ColumnCustomerId"
        Me.ColumnCustomerId.ReadOnly = True
        Me.ColumnCustomerId.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnCustomerId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCustomerId.Width = 40
        '
        'ColumnCustomerCode
        '
        Me.ColumnCustomerCode.DataPropertyName = "Code"
        Me.ColumnCustomerCode.HeaderText = "Codice"
        Me.ColumnCustomerCode.MaxInputLength = 12
        Me.ColumnCustomerCode.MinimumWidth = 80
        Me.ColumnCustomerCode.Name = "ColumnCustomerCode"
        Me.ColumnCustomerCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCustomerCode.ToolTipText = "Codice cliente"
        Me.ColumnCustomerCode.Width = 80
        '
        'ColumnCustomerName
        '
        Me.ColumnCustomerName.DataPropertyName = "Name"
        Me.ColumnCustomerName.HeaderText = "Nome Cliente"
        Me.ColumnCustomerName.MaxInputLength = 36
        Me.ColumnCustomerName.MinimumWidth = 140
        Me.ColumnCustomerName.Name = "ColumnCustomerName"
        Me.ColumnCustomerName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCustomerName.ToolTipText = "Nominativo o descrizione cliente"
        Me.ColumnCustomerName.Width = 160
        '
        'ColumnCustomerAddress
        '
        Me.ColumnCustomerAddress.DataPropertyName = "Address"
        Me.ColumnCustomerAddress.HeaderText = "Indirizzo"
        Me.ColumnCustomerAddress.MaxInputLength = 36
        Me.ColumnCustomerAddress.MinimumWidth = 140
        Me.ColumnCustomerAddress.Name = "ColumnCustomerAddress"
        Me.ColumnCustomerAddress.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCustomerAddress.ToolTipText = "Indirizzo cliente  (Via/P.za, n° civico)"
        Me.ColumnCustomerAddress.Width = 160
        '
        'ColumnCustomerCity
        '
        Me.ColumnCustomerCity.DataPropertyName = "City"
        Me.ColumnCustomerCity.HeaderText = "Città"
        Me.ColumnCustomerCity.MaxInputLength = 24
        Me.ColumnCustomerCity.MinimumWidth = 130
        Me.ColumnCustomerCity.Name = "ColumnCustomerCity"
        Me.ColumnCustomerCity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCustomerCity.ToolTipText = "Citta cliente  (CAP, città, località)"
        Me.ColumnCustomerCity.Width = 150
        '
        'ColumnCustomerIva
        '
        Me.ColumnCustomerIva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnCustomerIva.DataPropertyName = "Iva"
        Me.ColumnCustomerIva.HeaderText = "P. Iva/Cod. Fiscale"
        Me.ColumnCustomerIva.MaxInputLength = 16
        Me.ColumnCustomerIva.MinimumWidth = 120
        Me.ColumnCustomerIva.Name = "ColumnCustomerIva"
        Me.ColumnCustomerIva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCustomerIva.ToolTipText = "Partita IVA o codice fiscale cliente"
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.DataSetMain
        Me.CustomersBindingSource.Filter = "ID > 0"
        '
        'PnlCustomersNavigator
        '
        Me.PnlCustomersNavigator.BackColor = System.Drawing.Color.DarkGray
        Me.PnlCustomersNavigator.Controls.Add(Me.BtnSearchCustomer)
        Me.PnlCustomersNavigator.Controls.Add(Me.TxbIdCustomer)
        Me.PnlCustomersNavigator.Controls.Add(Me.BtnDownCustomer)
        Me.PnlCustomersNavigator.Controls.Add(Me.BtnUpCustomer)
        Me.PnlCustomersNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCustomersNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlCustomersNavigator.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlCustomersNavigator.Name = "PnlCustomersNavigator"
        Me.PnlCustomersNavigator.Size = New System.Drawing.Size(592, 25)
        Me.PnlCustomersNavigator.TabIndex = 10
        '
        'BtnSearchCustomer
        '
        Me.BtnSearchCustomer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSearchCustomer.BackgroundImage = My.Resources.Resources.WhiteSearchButton_normal
        Me.BtnSearchCustomer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnSearchCustomer.Location = New System.Drawing.Point(559, 1)
        Me.BtnSearchCustomer.Name = "BtnSearchCustomer"
        Me.BtnSearchCustomer.Size = New System.Drawing.Size(23, 23)
        Me.BtnSearchCustomer.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.BtnSearchCustomer, "Ricerca cliente...")
        '
        'TxbIdCustomer
        '
        Me.TxbIdCustomer.BackColor = System.Drawing.Color.DarkGray
        Me.TxbIdCustomer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdCustomer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIdCustomer.ForeColor = System.Drawing.Color.White
        Me.TxbIdCustomer.Location = New System.Drawing.Point(29, 5)
        Me.TxbIdCustomer.MaxLength = 3
        Me.TxbIdCustomer.Name = "TxbIdCustomer"
        Me.TxbIdCustomer.Size = New System.Drawing.Size(35, 15)
        Me.TxbIdCustomer.TabIndex = 2
        Me.TxbIdCustomer.Text = "001"
        Me.TxbIdCustomer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDownCustomer
        '
        Me.BtnDownCustomer.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDownCustomer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDownCustomer.Location = New System.Drawing.Point(64, 1)
        Me.BtnDownCustomer.Name = "BtnDownCustomer"
        Me.BtnDownCustomer.Size = New System.Drawing.Size(23, 23)
        Me.BtnDownCustomer.TabIndex = 1
        '
        'BtnUpCustomer
        '
        Me.BtnUpCustomer.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUpCustomer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUpCustomer.Location = New System.Drawing.Point(3, 1)
        Me.BtnUpCustomer.Name = "BtnUpCustomer"
        Me.BtnUpCustomer.Size = New System.Drawing.Size(23, 23)
        Me.BtnUpCustomer.TabIndex = 0
        '
        'GrbCategories
        '
        Me.GrbCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbCategories.Controls.Add(Me.TlpCategories)
        Me.GrbCategories.Location = New System.Drawing.Point(2, 35)
        Me.GrbCategories.Name = "GrbCategories"
        Me.GrbCategories.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbCategories.Size = New System.Drawing.Size(598, 149)
        Me.GrbCategories.TabIndex = 5
        Me.GrbCategories.TabStop = False
        Me.GrbCategories.Visible = False
        '
        'TlpCategories
        '
        Me.TlpCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpCategories.BackColor = System.Drawing.Color.DarkGray
        Me.TlpCategories.ColumnCount = 1
        Me.TlpCategories.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCategories.Controls.Add(Me.DataGridCategories, 0, 1)
        Me.TlpCategories.Controls.Add(Me.PnlCategoriesNavigator, 0, 0)
        Me.TlpCategories.Location = New System.Drawing.Point(3, 9)
        Me.TlpCategories.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpCategories.Name = "TlpCategories"
        Me.TlpCategories.RowCount = 2
        Me.TlpCategories.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpCategories.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCategories.Size = New System.Drawing.Size(592, 137)
        Me.TlpCategories.TabIndex = 1
        '
        'DataGridCategories
        '
        Me.DataGridCategories.AllowUserToAddRows = False
        Me.DataGridCategories.AllowUserToDeleteRows = False
        Me.DataGridCategories.AllowUserToResizeRows = False
        Me.DataGridCategories.AutoGenerateColumns = False
        Me.DataGridCategories.BackgroundColor = System.Drawing.Color.Gray
        Me.DataGridCategories.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridCategories.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridCategories.ColumnHeadersHeight = 25
        Me.DataGridCategories.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridCategories.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnCategoryId, Me.ColumnCategoryName})
        Me.DataGridCategories.ContextMenuStrip = Me.DataGridContextMenu
        Me.DataGridCategories.DataSource = Me.CategoriesBindingSource
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(181, Byte), Integer))
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(11, Byte), Integer))
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.Peru
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridCategories.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridCategories.EnableHeadersVisualStyles = False
        Me.DataGridCategories.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridCategories.Location = New System.Drawing.Point(2, 26)
        Me.DataGridCategories.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.DataGridCategories.Name = "DataGridCategories"
        Me.DataGridCategories.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(181, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(11, Byte), Integer))
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Peru
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCategories.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridCategories.RowHeadersWidth = 25
        Me.DataGridCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridCategories.Size = New System.Drawing.Size(588, 109)
        Me.DataGridCategories.TabIndex = 10
        '
        'ColumnCategoryId
        '
        Me.ColumnCategoryId.DataPropertyName = "ID"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Format = "000"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.ColumnCategoryId.DefaultCellStyle = DataGridViewCellStyle18
        Me.ColumnCategoryId.Frozen = True
        Me.ColumnCategoryId.HeaderText = "No."
        Me.ColumnCategoryId.MaxInputLength = 3
        Me.ColumnCategoryId.Name = "ColumnCategoryId"
        Me.ColumnCategoryId.ReadOnly = True
        Me.ColumnCategoryId.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnCategoryId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCategoryId.Width = 40
        '
        'ColumnCategoryName
        '
        Me.ColumnCategoryName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnCategoryName.DataPropertyName = "Name"
        Me.ColumnCategoryName.HeaderText = "Nome Categoria"
        Me.ColumnCategoryName.MaxInputLength = 36
        Me.ColumnCategoryName.MinimumWidth = 140
        Me.ColumnCategoryName.Name = "ColumnCategoryName"
        Me.ColumnCategoryName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCategoryName.ToolTipText = "Nome o descrizione della categoria"
        '
        'CategoriesBindingSource
        '
        Me.CategoriesBindingSource.DataMember = "Categories"
        Me.CategoriesBindingSource.DataSource = Me.DataSetMain
        Me.CategoriesBindingSource.Filter = "ID > 0"
        '
        'PnlCategoriesNavigator
        '
        Me.PnlCategoriesNavigator.BackColor = System.Drawing.Color.DarkGray
        Me.PnlCategoriesNavigator.Controls.Add(Me.BtnSearchCategory)
        Me.PnlCategoriesNavigator.Controls.Add(Me.TxbIdCategory)
        Me.PnlCategoriesNavigator.Controls.Add(Me.BtnDownCategory)
        Me.PnlCategoriesNavigator.Controls.Add(Me.BtnUpCategory)
        Me.PnlCategoriesNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCategoriesNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlCategoriesNavigator.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlCategoriesNavigator.Name = "PnlCategoriesNavigator"
        Me.PnlCategoriesNavigator.Size = New System.Drawing.Size(592, 25)
        Me.PnlCategoriesNavigator.TabIndex = 10
        '
        'BtnSearchCategory
        '
        Me.BtnSearchCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSearchCategory.BackgroundImage = My.Resources.Resources.WhiteSearchButton_normal
        Me.BtnSearchCategory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnSearchCategory.Location = New System.Drawing.Point(559, 1)
        Me.BtnSearchCategory.Name = "BtnSearchCategory"
        Me.BtnSearchCategory.Size = New System.Drawing.Size(23, 23)
        Me.BtnSearchCategory.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.BtnSearchCategory, "Ricerca categoria...")
        '
        'TxbIdCategory
        '
        Me.TxbIdCategory.BackColor = System.Drawing.Color.DarkGray
        Me.TxbIdCategory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdCategory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIdCategory.ForeColor = System.Drawing.Color.White
        Me.TxbIdCategory.Location = New System.Drawing.Point(29, 5)
        Me.TxbIdCategory.MaxLength = 2
        Me.TxbIdCategory.Name = "TxbIdCategory"
        Me.TxbIdCategory.Size = New System.Drawing.Size(35, 15)
        Me.TxbIdCategory.TabIndex = 2
        Me.TxbIdCategory.Text = "001"
        Me.TxbIdCategory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDownCategory
        '
        Me.BtnDownCategory.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDownCategory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDownCategory.Location = New System.Drawing.Point(64, 1)
        Me.BtnDownCategory.Name = "BtnDownCategory"
        Me.BtnDownCategory.Size = New System.Drawing.Size(23, 23)
        Me.BtnDownCategory.TabIndex = 1
        '
        'BtnUpCategory
        '
        Me.BtnUpCategory.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUpCategory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUpCategory.Location = New System.Drawing.Point(3, 1)
        Me.BtnUpCategory.Name = "BtnUpCategory"
        Me.BtnUpCategory.Size = New System.Drawing.Size(23, 23)
        Me.BtnUpCategory.TabIndex = 0
        '
        'GrbFreetext
        '
        Me.GrbFreetext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbFreetext.Controls.Add(Me.TlpFreetext)
        Me.GrbFreetext.Location = New System.Drawing.Point(2, 35)
        Me.GrbFreetext.Name = "GrbFreetext"
        Me.GrbFreetext.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GrbFreetext.Size = New System.Drawing.Size(598, 149)
        Me.GrbFreetext.TabIndex = 7
        Me.GrbFreetext.TabStop = False
        Me.GrbFreetext.Visible = False
        '
        'TlpFreetext
        '
        Me.TlpFreetext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpFreetext.BackColor = System.Drawing.Color.DarkGray
        Me.TlpFreetext.ColumnCount = 1
        Me.TlpFreetext.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext.Controls.Add(Me.DataGridFreetext, 0, 1)
        Me.TlpFreetext.Controls.Add(Me.PnlFreetextNavigator, 0, 0)
        Me.TlpFreetext.Location = New System.Drawing.Point(3, 9)
        Me.TlpFreetext.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpFreetext.Name = "TlpFreetext"
        Me.TlpFreetext.RowCount = 2
        Me.TlpFreetext.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpFreetext.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext.Size = New System.Drawing.Size(592, 137)
        Me.TlpFreetext.TabIndex = 1
        '
        'DataGridFreetext
        '
        Me.DataGridFreetext.AllowUserToAddRows = False
        Me.DataGridFreetext.AllowUserToDeleteRows = False
        Me.DataGridFreetext.AllowUserToResizeRows = False
        Me.DataGridFreetext.AutoGenerateColumns = False
        Me.DataGridFreetext.BackgroundColor = System.Drawing.Color.Gray
        Me.DataGridFreetext.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridFreetext.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridFreetext.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridFreetext.ColumnHeadersHeight = 25
        Me.DataGridFreetext.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridFreetext.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnFreetextId, Me.ColumnFreetextHead, Me.ColumnFreetextText})
        Me.DataGridFreetext.ContextMenuStrip = Me.DataGridContextMenu
        Me.DataGridFreetext.DataSource = Me.FreetextBindingSource
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridFreetext.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridFreetext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridFreetext.EnableHeadersVisualStyles = False
        Me.DataGridFreetext.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridFreetext.Location = New System.Drawing.Point(2, 26)
        Me.DataGridFreetext.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.DataGridFreetext.Name = "DataGridFreetext"
        Me.DataGridFreetext.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridFreetext.RowHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridFreetext.RowHeadersWidth = 25
        Me.DataGridFreetext.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridFreetext.Size = New System.Drawing.Size(588, 109)
        Me.DataGridFreetext.TabIndex = 10
        '
        'ColumnFreetextId
        '
        Me.ColumnFreetextId.DataPropertyName = "ID"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.Format = "000"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.ColumnFreetextId.DefaultCellStyle = DataGridViewCellStyle46
        Me.ColumnFreetextId.Frozen = True
        Me.ColumnFreetextId.HeaderText = "No."
        Me.ColumnFreetextId.MaxInputLength = 3
        Me.ColumnFreetextId.Name = "ColumnFreetextId"
        Me.ColumnFreetextId.ReadOnly = True
        Me.ColumnFreetextId.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnFreetextId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnFreetextId.Width = 40
        '
        'ColumnFreetextHead
        '
        Me.ColumnFreetextHead.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnFreetextHead.DataPropertyName = "Head"
        Me.ColumnFreetextHead.FillWeight = 40.0!
        Me.ColumnFreetextHead.HeaderText = "Descrizione"
        Me.ColumnFreetextHead.MaxInputLength = 16
        Me.ColumnFreetextHead.Name = "ColumnFreetextHead"
        Me.ColumnFreetextHead.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnFreetextHead.ToolTipText = "Intestazione del testo libero"
        '
        'ColumnFreetextText
        '
        Me.ColumnFreetextText.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnFreetextText.DataPropertyName = "Text"
        Me.ColumnFreetextText.FillWeight = 60.0!
        Me.ColumnFreetextText.HeaderText = "Testo Corrente"
        Me.ColumnFreetextText.MaxInputLength = 24
        Me.ColumnFreetextText.Name = "ColumnFreetextText"
        Me.ColumnFreetextText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnFreetextText.ToolTipText = "Testo attualmente selezionato"
        '
        'FreetextBindingSource
        '
        Me.FreetextBindingSource.DataMember = "Freetext"
        Me.FreetextBindingSource.DataSource = Me.DataSetMain
        '
        'PnlFreetextNavigator
        '
        Me.PnlFreetextNavigator.BackColor = System.Drawing.Color.DarkGray
        Me.PnlFreetextNavigator.Controls.Add(Me.TxbIdFreetext)
        Me.PnlFreetextNavigator.Controls.Add(Me.BtnDownFreetext)
        Me.PnlFreetextNavigator.Controls.Add(Me.BtnUpFreetext)
        Me.PnlFreetextNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlFreetextNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlFreetextNavigator.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlFreetextNavigator.Name = "PnlFreetextNavigator"
        Me.PnlFreetextNavigator.Size = New System.Drawing.Size(592, 25)
        Me.PnlFreetextNavigator.TabIndex = 10
        '
        'TxbIdFreetext
        '
        Me.TxbIdFreetext.BackColor = System.Drawing.Color.DarkGray
        Me.TxbIdFreetext.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdFreetext.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIdFreetext.ForeColor = System.Drawing.Color.White
        Me.TxbIdFreetext.Location = New System.Drawing.Point(29, 5)
        Me.TxbIdFreetext.MaxLength = 2
        Me.TxbIdFreetext.Name = "TxbIdFreetext"
        Me.TxbIdFreetext.Size = New System.Drawing.Size(35, 15)
        Me.TxbIdFreetext.TabIndex = 2
        Me.TxbIdFreetext.Text = "001"
        Me.TxbIdFreetext.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDownFreetext
        '
        Me.BtnDownFreetext.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDownFreetext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDownFreetext.Location = New System.Drawing.Point(64, 1)
        Me.BtnDownFreetext.Name = "BtnDownFreetext"
        Me.BtnDownFreetext.Size = New System.Drawing.Size(23, 23)
        Me.BtnDownFreetext.TabIndex = 1
        '
        'BtnUpFreetext
        '
        Me.BtnUpFreetext.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUpFreetext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUpFreetext.Location = New System.Drawing.Point(3, 1)
        Me.BtnUpFreetext.Name = "BtnUpFreetext"
        Me.BtnUpFreetext.Size = New System.Drawing.Size(23, 23)
        Me.BtnUpFreetext.TabIndex = 0
        '
        'PreviewDialog
        '
        Me.PreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PreviewDialog.Enabled = True
        Me.PreviewDialog.Icon = CType(resources.GetObject("PreviewDialog.Icon"), System.Drawing.Icon)
        Me.PreviewDialog.Name = "PreviewDialog"
        Me.PreviewDialog.ShowIcon = False
        Me.PreviewDialog.Visible = False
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
        'FreetextTableAdapter
        '
        Me.FreetextTableAdapter.ClearBeforeFill = True
        '
        'FormArchivio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(622, 240)
        Me.Controls.Add(Me.TlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(625, 255)
        Me.Name = "FormArchivio"
        Me.Text = "Archivio Bilance"
        Me.DataGridContextMenu.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.GrbToolStrip.ResumeLayout(False)
        Me.PnlToolStrip.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.TlpButtons.ResumeLayout(False)
        Me.PnlFreetextButton.ResumeLayout(False)
        Me.GrbFreetextButton.ResumeLayout(False)
        Me.PnlCategoriesButton.ResumeLayout(False)
        Me.GrbCategoriesButton.ResumeLayout(False)
        Me.PnlCustomersButton.ResumeLayout(False)
        Me.GrbCustomersButton.ResumeLayout(False)
        Me.PnlProductsButton.ResumeLayout(False)
        Me.GrbProductsButton.ResumeLayout(False)
        Me.GrbProducts.ResumeLayout(False)
        Me.TlpProducts.ResumeLayout(False)
        CType(Me.DataGridProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesBindingSourceFiltName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSourceFiltName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlProductsNavigator.ResumeLayout(False)
        Me.PnlProductsNavigator.PerformLayout()
        Me.TlpDescriptionsEnabled.ResumeLayout(False)
        Me.TlpDescriptionsEnabled.PerformLayout()
        Me.PnlProductPage.ResumeLayout(False)
        Me.PnlProductPage.PerformLayout()
        Me.GrbCustomers.ResumeLayout(False)
        Me.TlpCustomers.ResumeLayout(False)
        CType(Me.DataGridCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCustomersNavigator.ResumeLayout(False)
        Me.PnlCustomersNavigator.PerformLayout()
        Me.GrbCategories.ResumeLayout(False)
        Me.TlpCategories.ResumeLayout(False)
        CType(Me.DataGridCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCategoriesNavigator.ResumeLayout(False)
        Me.PnlCategoriesNavigator.PerformLayout()
        Me.GrbFreetext.ResumeLayout(False)
        Me.TlpFreetext.ResumeLayout(False)
        CType(Me.DataGridFreetext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlFreetextNavigator.ResumeLayout(False)
        Me.PnlFreetextNavigator.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
