<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHideProducts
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHideProducts))
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.LblDescrHowToHide = New System.Windows.Forms.Label()
        Me.GrbMain = New System.Windows.Forms.GroupBox()
        Me.TlpProducts = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridProducts = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HideInStockDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain()
        Me.PnlProductsNavigator = New System.Windows.Forms.Panel()
        Me.LblSearchParameter = New System.Windows.Forms.Label()
        Me.TxbSearchProduct = New System.Windows.Forms.TextBox()
        Me.TxbIdProduct = New System.Windows.Forms.TextBox()
        Me.BtnDownProduct = New System.Windows.Forms.Panel()
        Me.BtnUpProduct = New System.Windows.Forms.Panel()
        Me.ProductsTableAdapter = New PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter()
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMain.SuspendLayout()
        Me.GrbMain.SuspendLayout()
        Me.TlpProducts.SuspendLayout()
        CType(Me.DataGridProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlProductsNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackgroundImage = My.Resources.Resources.WhiteCloseButton_normal
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Location = New System.Drawing.Point(590, 60)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(24, 24)
        Me.BtnClose.TabIndex = 16
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.Controls.Add(Me.LblDescrHowToHide)
        Me.PnlMain.Controls.Add(Me.BtnClose)
        Me.PnlMain.Controls.Add(Me.GrbMain)
        Me.PnlMain.Location = New System.Drawing.Point(0, 0)
        Me.PnlMain.MaximumSize = New System.Drawing.Size(622, 504)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(622, 240)
        Me.PnlMain.TabIndex = 17
        '
        'LblDescrHowToHide
        '
        Me.LblDescrHowToHide.AutoEllipsis = True
        Me.LblDescrHowToHide.AutoSize = True
        Me.LblDescrHowToHide.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrHowToHide.ForeColor = System.Drawing.Color.LightGray
        Me.LblDescrHowToHide.Location = New System.Drawing.Point(28, 45)
        Me.LblDescrHowToHide.Name = "LblDescrHowToHide"
        Me.LblDescrHowToHide.Size = New System.Drawing.Size(514, 14)
        Me.LblDescrHowToHide.TabIndex = 17
        Me.LblDescrHowToHide.Text = "Selezionare la casella ""Nascondi"" per i prodotti che si desidera escludere dalla re" &
    "portistica..."
        '
        'GrbMain
        '
        Me.GrbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbMain.Controls.Add(Me.TlpProducts)
        Me.GrbMain.Location = New System.Drawing.Point(20, 68)
        Me.GrbMain.Name = "GrbMain"
        Me.GrbMain.Size = New System.Drawing.Size(581, 119)
        Me.GrbMain.TabIndex = 0
        Me.GrbMain.TabStop = False
        '
        'TlpProducts
        '
        Me.TlpProducts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpProducts.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TlpProducts.ColumnCount = 1
        Me.TlpProducts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProducts.Controls.Add(Me.DataGridProducts, 0, 1)
        Me.TlpProducts.Controls.Add(Me.PnlProductsNavigator, 0, 0)
        Me.TlpProducts.Location = New System.Drawing.Point(11, 9)
        Me.TlpProducts.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TlpProducts.Name = "TlpProducts"
        Me.TlpProducts.RowCount = 2
        Me.TlpProducts.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TlpProducts.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpProducts.Size = New System.Drawing.Size(559, 99)
        Me.TlpProducts.TabIndex = 1
        '
        'DataGridProducts
        '
        Me.DataGridProducts.AllowUserToAddRows = False
        Me.DataGridProducts.AllowUserToDeleteRows = False
        Me.DataGridProducts.AllowUserToResizeRows = False
        Me.DataGridProducts.AutoGenerateColumns = False
        Me.DataGridProducts.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DataGridProducts.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridProducts.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridProducts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridProducts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridProducts.ColumnHeadersHeight = 25
        Me.DataGridProducts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridProducts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.CodeDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn, Me.ColumnEmpty, Me.HideInStockDataGridViewCheckBoxColumn})
        Me.DataGridProducts.DataSource = Me.ProductsBindingSource
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridProducts.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridProducts.EnableHeadersVisualStyles = False
        Me.DataGridProducts.GridColor = System.Drawing.Color.Gainsboro
        Me.DataGridProducts.Location = New System.Drawing.Point(2, 28)
        Me.DataGridProducts.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.DataGridProducts.MultiSelect = False
        Me.DataGridProducts.Name = "DataGridProducts"
        Me.DataGridProducts.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridProducts.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridProducts.RowHeadersWidth = 25
        Me.DataGridProducts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridProducts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridProducts.Size = New System.Drawing.Size(555, 69)
        Me.DataGridProducts.TabIndex = 11
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "No."
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDDataGridViewTextBoxColumn.Width = 48
        '
        'CodeDataGridViewTextBoxColumn
        '
        Me.CodeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CodeDataGridViewTextBoxColumn.DataPropertyName = "Code"
        Me.CodeDataGridViewTextBoxColumn.HeaderText = "Codice Prodotto"
        Me.CodeDataGridViewTextBoxColumn.Name = "CodeDataGridViewTextBoxColumn"
        Me.CodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodeDataGridViewTextBoxColumn.Width = 107
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Nome Prodotto"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.ReadOnly = True
        Me.NameDataGridViewTextBoxColumn.Width = 102
        '
        'ColumnEmpty
        '
        Me.ColumnEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnEmpty.HeaderText = " "
        Me.ColumnEmpty.Name = "ColumnEmpty"
        Me.ColumnEmpty.ReadOnly = True
        '
        'HideInStockDataGridViewCheckBoxColumn
        '
        Me.HideInStockDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.HideInStockDataGridViewCheckBoxColumn.DataPropertyName = "HideInStock"
        Me.HideInStockDataGridViewCheckBoxColumn.HeaderText = "Nascondi"
        Me.HideInStockDataGridViewCheckBoxColumn.Name = "HideInStockDataGridViewCheckBoxColumn"
        Me.HideInStockDataGridViewCheckBoxColumn.Width = 57
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PnlProductsNavigator
        '
        Me.PnlProductsNavigator.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlProductsNavigator.Controls.Add(Me.LblSearchParameter)
        Me.PnlProductsNavigator.Controls.Add(Me.TxbSearchProduct)
        Me.PnlProductsNavigator.Controls.Add(Me.TxbIdProduct)
        Me.PnlProductsNavigator.Controls.Add(Me.BtnDownProduct)
        Me.PnlProductsNavigator.Controls.Add(Me.BtnUpProduct)
        Me.PnlProductsNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProductsNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlProductsNavigator.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlProductsNavigator.Name = "PnlProductsNavigator"
        Me.PnlProductsNavigator.Size = New System.Drawing.Size(559, 27)
        Me.PnlProductsNavigator.TabIndex = 10
        '
        'LblSearchParameter
        '
        Me.LblSearchParameter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSearchParameter.ForeColor = System.Drawing.Color.White
        Me.LblSearchParameter.Location = New System.Drawing.Point(102, 6)
        Me.LblSearchParameter.Name = "LblSearchParameter"
        Me.LblSearchParameter.Size = New System.Drawing.Size(59, 15)
        Me.LblSearchParameter.TabIndex = 4
        Me.LblSearchParameter.Text = "Ricerca :"
        Me.LblSearchParameter.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxbSearchProduct
        '
        Me.TxbSearchProduct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbSearchProduct.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.TxbSearchProduct.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxbSearchProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TxbSearchProduct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbSearchProduct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbSearchProduct.ForeColor = System.Drawing.Color.White
        Me.TxbSearchProduct.Location = New System.Drawing.Point(167, 6)
        Me.TxbSearchProduct.MaxLength = 36
        Me.TxbSearchProduct.Name = "TxbSearchProduct"
        Me.TxbSearchProduct.Size = New System.Drawing.Size(247, 15)
        Me.TxbSearchProduct.TabIndex = 0
        Me.TxbSearchProduct.Text = "Ricerca"
        '
        'TxbIdProduct
        '
        Me.TxbIdProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TxbIdProduct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdProduct.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIdProduct.ForeColor = System.Drawing.Color.White
        Me.TxbIdProduct.Location = New System.Drawing.Point(29, 6)
        Me.TxbIdProduct.MaxLength = 3
        Me.TxbIdProduct.Name = "TxbIdProduct"
        Me.TxbIdProduct.Size = New System.Drawing.Size(35, 15)
        Me.TxbIdProduct.TabIndex = 14
        Me.TxbIdProduct.Text = "001"
        Me.TxbIdProduct.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnDownProduct
        '
        Me.BtnDownProduct.BackgroundImage = My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDownProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDownProduct.Location = New System.Drawing.Point(64, 2)
        Me.BtnDownProduct.Name = "BtnDownProduct"
        Me.BtnDownProduct.Size = New System.Drawing.Size(23, 23)
        Me.BtnDownProduct.TabIndex = 13
        '
        'BtnUpProduct
        '
        Me.BtnUpProduct.BackgroundImage = My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUpProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUpProduct.Location = New System.Drawing.Point(3, 2)
        Me.BtnUpProduct.Name = "BtnUpProduct"
        Me.BtnUpProduct.Size = New System.Drawing.Size(23, 23)
        Me.BtnUpProduct.TabIndex = 12
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'TimerApplication
        '
        Me.TimerApplication.Enabled = True
        Me.TimerApplication.Interval = 10
        '
        'FormHideProducts
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(622, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormHideProducts"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Nascondi Prodotti"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.GrbMain.ResumeLayout(False)
        Me.TlpProducts.ResumeLayout(False)
        CType(Me.DataGridProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlProductsNavigator.ResumeLayout(False)
        Me.PnlProductsNavigator.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents GrbMain As System.Windows.Forms.GroupBox
    Friend WithEvents TlpProducts As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridProducts As System.Windows.Forms.DataGridView
    Friend WithEvents PnlProductsNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblSearchParameter As System.Windows.Forms.Label
    Friend WithEvents TxbSearchProduct As System.Windows.Forms.TextBox
    Friend WithEvents TxbIdProduct As System.Windows.Forms.TextBox
    Friend WithEvents BtnDownProduct As System.Windows.Forms.Panel
    Friend WithEvents BtnUpProduct As System.Windows.Forms.Panel
    Friend WithEvents DataSetMain As PC_Trace.DataSetMain
    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProductsTableAdapter As PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
    Friend WithEvents TimerApplication As System.Windows.Forms.Timer
    Friend WithEvents LblDescrHowToHide As System.Windows.Forms.Label
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEmpty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HideInStockDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
