Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArchivioBilanciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListaPesateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DettagliProduzioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GiacenzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScaleMenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale1MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale2MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale3MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale4MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale5MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale6MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale7MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale8MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectScale9MenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.LblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.TlpScale = New System.Windows.Forms.TableLayoutPanel
        Me.FlpScaleList = New System.Windows.Forms.FlowLayoutPanel
        Me.PnlScale1 = New System.Windows.Forms.Panel
        Me.BtnCloseScale1 = New System.Windows.Forms.Button
        Me.GrbScale1 = New System.Windows.Forms.GroupBox
        Me.LblNameScale1 = New System.Windows.Forms.Label
        Me.LblNetScale1 = New System.Windows.Forms.Label
        Me.LblUmScale1 = New System.Windows.Forms.Label
        Me.PnlScale2 = New System.Windows.Forms.Panel
        Me.BtnCloseScale2 = New System.Windows.Forms.Button
        Me.GrbScale2 = New System.Windows.Forms.GroupBox
        Me.LblNameScale2 = New System.Windows.Forms.Label
        Me.LblNetScale2 = New System.Windows.Forms.Label
        Me.LblUmScale2 = New System.Windows.Forms.Label
        Me.PnlScale3 = New System.Windows.Forms.Panel
        Me.BtnCloseScale3 = New System.Windows.Forms.Button
        Me.GrbScale3 = New System.Windows.Forms.GroupBox
        Me.LblNameScale3 = New System.Windows.Forms.Label
        Me.LblNetScale3 = New System.Windows.Forms.Label
        Me.LblUmScale3 = New System.Windows.Forms.Label
        Me.PnlScale4 = New System.Windows.Forms.Panel
        Me.BtnCloseScale4 = New System.Windows.Forms.Button
        Me.GrbScale4 = New System.Windows.Forms.GroupBox
        Me.LblNameScale4 = New System.Windows.Forms.Label
        Me.LblNetScale4 = New System.Windows.Forms.Label
        Me.LblUmScale4 = New System.Windows.Forms.Label
        Me.PnlScale5 = New System.Windows.Forms.Panel
        Me.BtnCloseScale5 = New System.Windows.Forms.Button
        Me.GrbScale5 = New System.Windows.Forms.GroupBox
        Me.LblNameScale5 = New System.Windows.Forms.Label
        Me.LblNetScale5 = New System.Windows.Forms.Label
        Me.LblUmScale5 = New System.Windows.Forms.Label
        Me.PnlScale6 = New System.Windows.Forms.Panel
        Me.BtnCloseScale6 = New System.Windows.Forms.Button
        Me.GrbScale6 = New System.Windows.Forms.GroupBox
        Me.LblNameScale6 = New System.Windows.Forms.Label
        Me.LblNetScale6 = New System.Windows.Forms.Label
        Me.LblUmScale6 = New System.Windows.Forms.Label
        Me.PnlScale7 = New System.Windows.Forms.Panel
        Me.BtnCloseScale7 = New System.Windows.Forms.Button
        Me.GrbScale7 = New System.Windows.Forms.GroupBox
        Me.LblNameScale7 = New System.Windows.Forms.Label
        Me.LblNetScale7 = New System.Windows.Forms.Label
        Me.LblUmScale7 = New System.Windows.Forms.Label
        Me.PnlScale8 = New System.Windows.Forms.Panel
        Me.BtnCloseScale8 = New System.Windows.Forms.Button
        Me.GrbScale8 = New System.Windows.Forms.GroupBox
        Me.LblNameScale8 = New System.Windows.Forms.Label
        Me.LblNetScale8 = New System.Windows.Forms.Label
        Me.LblUmScale8 = New System.Windows.Forms.Label
        Me.PnlScale9 = New System.Windows.Forms.Panel
        Me.BtnCloseScale9 = New System.Windows.Forms.Button
        Me.GrbScale9 = New System.Windows.Forms.GroupBox
        Me.LblNameScale9 = New System.Windows.Forms.Label
        Me.LblNetScale9 = New System.Windows.Forms.Label
        Me.LblUmScale9 = New System.Windows.Forms.Label
        Me.TlpCurrentScale = New System.Windows.Forms.TableLayoutPanel
        Me.PnlCurrentScale = New System.Windows.Forms.Panel
        Me.BtnCloseScale = New System.Windows.Forms.Button
        Me.GrbCurrentScale = New System.Windows.Forms.GroupBox
        Me.TlpAmountScale = New System.Windows.Forms.TableLayoutPanel
        Me.LblAmountScale = New System.Windows.Forms.Label
        Me.LblUmAmountScale = New System.Windows.Forms.Label
        Me.TlpTareScale = New System.Windows.Forms.TableLayoutPanel
        Me.LblTareScale = New System.Windows.Forms.Label
        Me.LblUmTareScale = New System.Windows.Forms.Label
        Me.LblDescrAmountScale = New System.Windows.Forms.Label
        Me.TlpPriceScale = New System.Windows.Forms.TableLayoutPanel
        Me.LblPriceScale = New System.Windows.Forms.Label
        Me.LblUmPriceScale = New System.Windows.Forms.Label
        Me.LblCustomerScale = New System.Windows.Forms.Label
        Me.LblDescrPriceScale = New System.Windows.Forms.Label
        Me.LblStable = New System.Windows.Forms.Label
        Me.LblDescrCustomerScale = New System.Windows.Forms.Label
        Me.LblNameScale = New System.Windows.Forms.Label
        Me.LblDescrNetScale = New System.Windows.Forms.Label
        Me.LblProductScale = New System.Windows.Forms.Label
        Me.LblNetScale = New System.Windows.Forms.Label
        Me.LblDescrProductScale = New System.Windows.Forms.Label
        Me.LblUmScale = New System.Windows.Forms.Label
        Me.LblDescrTareScale = New System.Windows.Forms.Label
        Me.PnlMainTransaction = New System.Windows.Forms.Panel
        Me.PnlTransaction = New System.Windows.Forms.Panel
        Me.TlpTransaction = New System.Windows.Forms.TableLayoutPanel
        Me.PnlInOut = New System.Windows.Forms.Panel
        Me.LblInOut = New System.Windows.Forms.Label
        Me.PicInOut = New System.Windows.Forms.PictureBox
        Me.TlpFreetext10 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead10 = New System.Windows.Forms.Label
        Me.LblFreetextText10 = New System.Windows.Forms.Label
        Me.TlpDate = New System.Windows.Forms.TableLayoutPanel
        Me.LblDateTime = New System.Windows.Forms.Label
        Me.LblTransactionScale = New System.Windows.Forms.Label
        Me.LblDescrDate = New System.Windows.Forms.Label
        Me.TlpFreetext09 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead09 = New System.Windows.Forms.Label
        Me.LblFreetextText09 = New System.Windows.Forms.Label
        Me.TlpQuantity = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrQuantity = New System.Windows.Forms.Label
        Me.LblUmQuantity = New System.Windows.Forms.Label
        Me.LblQuantity = New System.Windows.Forms.Label
        Me.TlpFreetext08 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead08 = New System.Windows.Forms.Label
        Me.LblFreetextText08 = New System.Windows.Forms.Label
        Me.TlpTare = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrTare = New System.Windows.Forms.Label
        Me.LblTare = New System.Windows.Forms.Label
        Me.LblUmTare = New System.Windows.Forms.Label
        Me.TlpFreetext07 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead07 = New System.Windows.Forms.Label
        Me.LblFreetextText07 = New System.Windows.Forms.Label
        Me.TlpAmount = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrAmount = New System.Windows.Forms.Label
        Me.LblAmount = New System.Windows.Forms.Label
        Me.LblUmAmount = New System.Windows.Forms.Label
        Me.TlpFreetext06 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead06 = New System.Windows.Forms.Label
        Me.LblFreetextText06 = New System.Windows.Forms.Label
        Me.TlpNet = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrNet = New System.Windows.Forms.Label
        Me.LblNet = New System.Windows.Forms.Label
        Me.LblUmNet = New System.Windows.Forms.Label
        Me.TlpFreetext05 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead05 = New System.Windows.Forms.Label
        Me.LblFreetextText05 = New System.Windows.Forms.Label
        Me.TlpFreetext01 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead01 = New System.Windows.Forms.Label
        Me.LblFreetextText01 = New System.Windows.Forms.Label
        Me.TlpFreetext04 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead04 = New System.Windows.Forms.Label
        Me.LblFreetextText04 = New System.Windows.Forms.Label
        Me.TlpUnitWeight = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrUnitWeight = New System.Windows.Forms.Label
        Me.LblUnitWeight = New System.Windows.Forms.Label
        Me.LblUmUnitWeight = New System.Windows.Forms.Label
        Me.TlpFreetext03 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead03 = New System.Windows.Forms.Label
        Me.LblFreetextText03 = New System.Windows.Forms.Label
        Me.TlpPrice = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrPrice = New System.Windows.Forms.Label
        Me.LblPrice = New System.Windows.Forms.Label
        Me.LblUmPrice = New System.Windows.Forms.Label
        Me.TlpFreetext02 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFreetextHead02 = New System.Windows.Forms.Label
        Me.LblFreetextText02 = New System.Windows.Forms.Label
        Me.TlpProduct = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrProduct = New System.Windows.Forms.Label
        Me.LblProductName = New System.Windows.Forms.Label
        Me.LblCategoryName = New System.Windows.Forms.Label
        Me.TlpCustomer = New System.Windows.Forms.TableLayoutPanel
        Me.LblDescrCustomer = New System.Windows.Forms.Label
        Me.LblCustomerName = New System.Windows.Forms.Label
        Me.GrbTransaction = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.FlpTransaction = New System.Windows.Forms.FlowLayoutPanel
        Me.LblDescrCountRecord = New System.Windows.Forms.Label
        Me.TxbCountRecord = New System.Windows.Forms.TextBox
        Me.LblDescrNumRecords = New System.Windows.Forms.Label
        Me.LblNumRecords = New System.Windows.Forms.Label
        Me.BtnUp = New System.Windows.Forms.Button
        Me.BtnDown = New System.Windows.Forms.Button
        Me.PnlBorderLeft = New System.Windows.Forms.Panel
        Me.PnlBorderRight = New System.Windows.Forms.Panel
        Me.PnlBorderBottom = New System.Windows.Forms.Panel
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.PnlAnimationScale = New System.Windows.Forms.Panel
        Me.BtnAnimationScale = New System.Windows.Forms.Button
        Me.GrbAnimationScale = New System.Windows.Forms.GroupBox
        Me.LblAnimationScaleName = New System.Windows.Forms.Label
        Me.LblAnimationScaleNet = New System.Windows.Forms.Label
        Me.LblAnimationScaleUm = New System.Windows.Forms.Label
        Me.FillDatabaseBackgroundWorker = New System.ComponentModel.BackgroundWorker
        Me.SerialPortValidation = New System.IO.Ports.SerialPort(Me.components)
        Me.DataSetMain = New PC_Trace.DataSetMain
        Me.CategoriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CategoriesTableAdapter = New PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
        Me.FreetextBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FreetextTableAdapter = New PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsTableAdapter = New PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TransactionsTableAdapter = New PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
        Me.DevicesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DevicesTableAdapter = New PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.TlpScale.SuspendLayout()
        Me.FlpScaleList.SuspendLayout()
        Me.PnlScale1.SuspendLayout()
        Me.GrbScale1.SuspendLayout()
        Me.PnlScale2.SuspendLayout()
        Me.GrbScale2.SuspendLayout()
        Me.PnlScale3.SuspendLayout()
        Me.GrbScale3.SuspendLayout()
        Me.PnlScale4.SuspendLayout()
        Me.GrbScale4.SuspendLayout()
        Me.PnlScale5.SuspendLayout()
        Me.GrbScale5.SuspendLayout()
        Me.PnlScale6.SuspendLayout()
        Me.GrbScale6.SuspendLayout()
        Me.PnlScale7.SuspendLayout()
        Me.GrbScale7.SuspendLayout()
        Me.PnlScale8.SuspendLayout()
        Me.GrbScale8.SuspendLayout()
        Me.PnlScale9.SuspendLayout()
        Me.GrbScale9.SuspendLayout()
        Me.TlpCurrentScale.SuspendLayout()
        Me.PnlCurrentScale.SuspendLayout()
        Me.GrbCurrentScale.SuspendLayout()
        Me.TlpAmountScale.SuspendLayout()
        Me.TlpTareScale.SuspendLayout()
        Me.TlpPriceScale.SuspendLayout()
        Me.PnlMainTransaction.SuspendLayout()
        Me.PnlTransaction.SuspendLayout()
        Me.TlpTransaction.SuspendLayout()
        Me.PnlInOut.SuspendLayout()
        CType(Me.PicInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpFreetext10.SuspendLayout()
        Me.TlpDate.SuspendLayout()
        Me.TlpFreetext09.SuspendLayout()
        Me.TlpQuantity.SuspendLayout()
        Me.TlpFreetext08.SuspendLayout()
        Me.TlpTare.SuspendLayout()
        Me.TlpFreetext07.SuspendLayout()
        Me.TlpAmount.SuspendLayout()
        Me.TlpFreetext06.SuspendLayout()
        Me.TlpNet.SuspendLayout()
        Me.TlpFreetext05.SuspendLayout()
        Me.TlpFreetext01.SuspendLayout()
        Me.TlpFreetext04.SuspendLayout()
        Me.TlpUnitWeight.SuspendLayout()
        Me.TlpFreetext03.SuspendLayout()
        Me.TlpPrice.SuspendLayout()
        Me.TlpFreetext02.SuspendLayout()
        Me.TlpProduct.SuspendLayout()
        Me.TlpCustomer.SuspendLayout()
        Me.GrbTransaction.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FlpTransaction.SuspendLayout()
        Me.PnlAnimationScale.SuspendLayout()
        Me.GrbAnimationScale.SuspendLayout()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.ConnectScaleMenuStrip})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(3, 1, 0, 1)
        Me.MenuStrip.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintSetupToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 22)
        Me.FileMenu.Text = "&File"
        Me.FileMenu.Visible = False
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.AutoSize = False
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.NewToolStripMenuItem.Text = "&Nuovo"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.AutoSize = False
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.OpenToolStripMenuItem.Text = "&Apri"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(190, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.AutoSize = False
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.SaveToolStripMenuItem.Text = "&Salva"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.AutoSize = False
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.SaveAsToolStripMenuItem.Text = "Salva &con nome"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(190, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.AutoSize = False
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.PrintToolStripMenuItem.Text = "&Stampa"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.AutoSize = False
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.PrintPreviewToolStripMenuItem.Text = "Anteprima &di stampa"
        '
        'PrintSetupToolStripMenuItem
        '
        Me.PrintSetupToolStripMenuItem.AutoSize = False
        Me.PrintSetupToolStripMenuItem.Name = "PrintSetupToolStripMenuItem"
        Me.PrintSetupToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.PrintSetupToolStripMenuItem.Text = "Imposta stampante"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(190, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.AutoSize = False
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(201, 28)
        Me.ExitToolStripMenuItem.Text = "E&sci"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(66, 22)
        Me.EditMenu.Text = "&Modifica"
        Me.EditMenu.Visible = False
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(210, 30)
        Me.UndoToolStripMenuItem.Text = "&Annulla"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(210, 30)
        Me.RedoToolStripMenuItem.Text = "&Ripristina"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(207, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(210, 30)
        Me.CutToolStripMenuItem.Text = "&Taglia"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(210, 30)
        Me.CopyToolStripMenuItem.Text = "&Copia"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(210, 30)
        Me.PasteToolStripMenuItem.Text = "&Incolla"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(207, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(210, 30)
        Me.SelectAllToolStripMenuItem.Text = "Seleziona &tutto"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.ArchivioBilanciaToolStripMenuItem, Me.ListaPesateToolStripMenuItem, Me.DettagliProduzioneToolStripMenuItem, Me.GiacenzaToolStripMenuItem})
        Me.ViewMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(69, 22)
        Me.ViewMenu.Text = "&Visualizza"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.ToolBarToolStripMenuItem.Text = "&Barra degli strumenti"
        Me.ToolBarToolStripMenuItem.Visible = False
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.StatusBarToolStripMenuItem.Text = "Barra di &stato"
        Me.StatusBarToolStripMenuItem.Visible = False
        '
        'ArchivioBilanciaToolStripMenuItem
        '
        Me.ArchivioBilanciaToolStripMenuItem.Image = CType(resources.GetObject("ArchivioBilanciaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArchivioBilanciaToolStripMenuItem.Name = "ArchivioBilanciaToolStripMenuItem"
        Me.ArchivioBilanciaToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.ArchivioBilanciaToolStripMenuItem.Text = "Archivio Bilancia"
        '
        'ListaPesateToolStripMenuItem
        '
        Me.ListaPesateToolStripMenuItem.Image = CType(resources.GetObject("ListaPesateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListaPesateToolStripMenuItem.Name = "ListaPesateToolStripMenuItem"
        Me.ListaPesateToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.ListaPesateToolStripMenuItem.Text = "Lista Pesate"
        '
        'DettagliProduzioneToolStripMenuItem
        '
        Me.DettagliProduzioneToolStripMenuItem.Image = CType(resources.GetObject("DettagliProduzioneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DettagliProduzioneToolStripMenuItem.Name = "DettagliProduzioneToolStripMenuItem"
        Me.DettagliProduzioneToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.DettagliProduzioneToolStripMenuItem.Text = "Dettagli Produzione"
        '
        'GiacenzaToolStripMenuItem
        '
        Me.GiacenzaToolStripMenuItem.Image = CType(resources.GetObject("GiacenzaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GiacenzaToolStripMenuItem.Name = "GiacenzaToolStripMenuItem"
        Me.GiacenzaToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.GiacenzaToolStripMenuItem.Text = "Carico/Scarico Merce"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.ToolStripSeparator1, Me.SettingsToolStripMenuItem})
        Me.ToolsMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(71, 22)
        Me.ToolsMenu.Text = "&Strumenti"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(188, 30)
        Me.OptionsToolStripMenuItem.Text = "&Opzioni"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(185, 6)
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Image = CType(resources.GetObject("SettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(188, 30)
        Me.SettingsToolStripMenuItem.Text = "Impostazioni"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(60, 22)
        Me.WindowsMenu.Text = "&Finestre"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.NewWindowToolStripMenuItem.Text = "&Nuova finestra"
        Me.NewWindowToolStripMenuItem.Visible = False
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Image = CType(resources.GetObject("CascadeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.CascadeToolStripMenuItem.Text = "&Sovrapponi"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Image = CType(resources.GetObject("TileVerticalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.TileVerticalToolStripMenuItem.Text = "Affianca &verticalmente"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Image = CType(resources.GetObject("TileHorizontalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.TileHorizontalToolStripMenuItem.Text = "Affianca &orizzontalmente"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.CloseAllToolStripMenuItem.Text = "C&hiudi tutte"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Disponi icone"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(24, 22)
        Me.HelpMenu.Text = "&?"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        Me.ContentsToolStripMenuItem.Visible = False
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.IndexToolStripMenuItem.Text = "&Indice"
        Me.IndexToolStripMenuItem.Visible = False
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SearchToolStripMenuItem.Text = "&Cerca"
        Me.SearchToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(173, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AboutToolStripMenuItem.Text = "&Informazioni su..."
        '
        'ConnectScaleMenuStrip
        '
        Me.ConnectScaleMenuStrip.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ConnectScaleMenuStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectScale1MenuStrip, Me.ConnectScale2MenuStrip, Me.ConnectScale3MenuStrip, Me.ConnectScale4MenuStrip, Me.ConnectScale5MenuStrip, Me.ConnectScale6MenuStrip, Me.ConnectScale7MenuStrip, Me.ConnectScale8MenuStrip, Me.ConnectScale9MenuStrip})
        Me.ConnectScaleMenuStrip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScaleMenuStrip.ForeColor = System.Drawing.Color.Teal
        Me.ConnectScaleMenuStrip.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.ConnectScaleMenuStrip.Name = "ConnectScaleMenuStrip"
        Me.ConnectScaleMenuStrip.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ConnectScaleMenuStrip.Size = New System.Drawing.Size(157, 22)
        Me.ConnectScaleMenuStrip.Text = "Connetti Bilancia..."
        '
        'ConnectScale1MenuStrip
        '
        Me.ConnectScale1MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale1MenuStrip.Image = CType(resources.GetObject("ConnectScale1MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale1MenuStrip.Name = "ConnectScale1MenuStrip"
        Me.ConnectScale1MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale1MenuStrip.Text = "Bilancia 1"
        '
        'ConnectScale2MenuStrip
        '
        Me.ConnectScale2MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale2MenuStrip.Image = CType(resources.GetObject("ConnectScale2MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale2MenuStrip.Name = "ConnectScale2MenuStrip"
        Me.ConnectScale2MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale2MenuStrip.Text = "Bilancia 2"
        '
        'ConnectScale3MenuStrip
        '
        Me.ConnectScale3MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale3MenuStrip.Image = CType(resources.GetObject("ConnectScale3MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale3MenuStrip.Name = "ConnectScale3MenuStrip"
        Me.ConnectScale3MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale3MenuStrip.Text = "Bilancia 3"
        '
        'ConnectScale4MenuStrip
        '
        Me.ConnectScale4MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale4MenuStrip.Image = CType(resources.GetObject("ConnectScale4MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale4MenuStrip.Name = "ConnectScale4MenuStrip"
        Me.ConnectScale4MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale4MenuStrip.Text = "Bilancia 4"
        '
        'ConnectScale5MenuStrip
        '
        Me.ConnectScale5MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale5MenuStrip.Image = CType(resources.GetObject("ConnectScale5MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale5MenuStrip.Name = "ConnectScale5MenuStrip"
        Me.ConnectScale5MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale5MenuStrip.Text = "Bilancia 5"
        '
        'ConnectScale6MenuStrip
        '
        Me.ConnectScale6MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale6MenuStrip.Image = CType(resources.GetObject("ConnectScale6MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale6MenuStrip.Name = "ConnectScale6MenuStrip"
        Me.ConnectScale6MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale6MenuStrip.Text = "Bilancia 6"
        '
        'ConnectScale7MenuStrip
        '
        Me.ConnectScale7MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale7MenuStrip.Image = CType(resources.GetObject("ConnectScale7MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale7MenuStrip.Name = "ConnectScale7MenuStrip"
        Me.ConnectScale7MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale7MenuStrip.Text = "Bilancia 7"
        '
        'ConnectScale8MenuStrip
        '
        Me.ConnectScale8MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale8MenuStrip.Image = CType(resources.GetObject("ConnectScale8MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale8MenuStrip.Name = "ConnectScale8MenuStrip"
        Me.ConnectScale8MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale8MenuStrip.Text = "Bilancia 8"
        '
        'ConnectScale9MenuStrip
        '
        Me.ConnectScale9MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectScale9MenuStrip.Image = CType(resources.GetObject("ConnectScale9MenuStrip.Image"), System.Drawing.Image)
        Me.ConnectScale9MenuStrip.Name = "ConnectScale9MenuStrip"
        Me.ConnectScale9MenuStrip.Size = New System.Drawing.Size(134, 22)
        Me.ConnectScale9MenuStrip.Text = "Bilancia 9"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.DimGray
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStatus})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 548)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'LblStatus
        '
        Me.LblStatus.ForeColor = System.Drawing.Color.White
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(52, 17)
        Me.LblStatus.Text = "Pronto..."
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 2
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpMain.Controls.Add(Me.TlpScale, 1, 0)
        Me.TlpMain.Controls.Add(Me.PnlMainTransaction, 0, 0)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.TlpMain.ForeColor = System.Drawing.Color.White
        Me.TlpMain.Location = New System.Drawing.Point(0, 24)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.RowCount = 1
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Size = New System.Drawing.Size(792, 237)
        Me.TlpMain.TabIndex = 9
        '
        'TlpScale
        '
        Me.TlpScale.AutoSize = True
        Me.TlpScale.ColumnCount = 1
        Me.TlpScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpScale.Controls.Add(Me.FlpScaleList, 0, 0)
        Me.TlpScale.Controls.Add(Me.TlpCurrentScale, 0, 1)
        Me.TlpScale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpScale.Location = New System.Drawing.Point(330, 3)
        Me.TlpScale.Name = "TlpScale"
        Me.TlpScale.RowCount = 2
        Me.TlpScale.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpScale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpScale.Size = New System.Drawing.Size(459, 231)
        Me.TlpScale.TabIndex = 0
        '
        'FlpScaleList
        '
        Me.FlpScaleList.AutoSize = True
        Me.FlpScaleList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlpScaleList.Controls.Add(Me.PnlScale1)
        Me.FlpScaleList.Controls.Add(Me.PnlScale2)
        Me.FlpScaleList.Controls.Add(Me.PnlScale3)
        Me.FlpScaleList.Controls.Add(Me.PnlScale4)
        Me.FlpScaleList.Controls.Add(Me.PnlScale5)
        Me.FlpScaleList.Controls.Add(Me.PnlScale6)
        Me.FlpScaleList.Controls.Add(Me.PnlScale7)
        Me.FlpScaleList.Controls.Add(Me.PnlScale8)
        Me.FlpScaleList.Controls.Add(Me.PnlScale9)
        Me.FlpScaleList.Location = New System.Drawing.Point(3, 2)
        Me.FlpScaleList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 0)
        Me.FlpScaleList.MaximumSize = New System.Drawing.Size(453, 198)
        Me.FlpScaleList.Name = "FlpScaleList"
        Me.FlpScaleList.Size = New System.Drawing.Size(453, 198)
        Me.FlpScaleList.TabIndex = 17
        '
        'PnlScale1
        '
        Me.PnlScale1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale1.Controls.Add(Me.BtnCloseScale1)
        Me.PnlScale1.Controls.Add(Me.GrbScale1)
        Me.PnlScale1.Location = New System.Drawing.Point(3, 1)
        Me.PnlScale1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale1.Name = "PnlScale1"
        Me.PnlScale1.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale1.TabIndex = 14
        '
        'BtnCloseScale1
        '
        Me.BtnCloseScale1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale1.BackgroundImage = CType(resources.GetObject("BtnCloseScale1.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale1.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale1.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale1.Name = "BtnCloseScale1"
        Me.BtnCloseScale1.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale1.TabIndex = 1
        Me.BtnCloseScale1.UseVisualStyleBackColor = True
        '
        'GrbScale1
        '
        Me.GrbScale1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale1.Controls.Add(Me.LblNameScale1)
        Me.GrbScale1.Controls.Add(Me.LblNetScale1)
        Me.GrbScale1.Controls.Add(Me.LblUmScale1)
        Me.GrbScale1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale1.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale1.Name = "GrbScale1"
        Me.GrbScale1.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale1.TabIndex = 0
        Me.GrbScale1.TabStop = False
        '
        'LblNameScale1
        '
        Me.LblNameScale1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale1.AutoEllipsis = True
        Me.LblNameScale1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale1.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale1.Name = "LblNameScale1"
        Me.LblNameScale1.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale1.TabIndex = 15
        Me.LblNameScale1.Text = "Bilancia 1"
        Me.LblNameScale1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale1
        '
        Me.LblNetScale1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale1.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale1.Name = "LblNetScale1"
        Me.LblNetScale1.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale1.TabIndex = 0
        Me.LblNetScale1.Text = "OFF "
        Me.LblNetScale1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale1
        '
        Me.LblUmScale1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale1.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale1.Name = "LblUmScale1"
        Me.LblUmScale1.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale1.TabIndex = 15
        Me.LblUmScale1.Text = "kg"
        Me.LblUmScale1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale2
        '
        Me.PnlScale2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale2.Controls.Add(Me.BtnCloseScale2)
        Me.PnlScale2.Controls.Add(Me.GrbScale2)
        Me.PnlScale2.Location = New System.Drawing.Point(154, 1)
        Me.PnlScale2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale2.Name = "PnlScale2"
        Me.PnlScale2.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale2.TabIndex = 15
        '
        'BtnCloseScale2
        '
        Me.BtnCloseScale2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale2.BackgroundImage = CType(resources.GetObject("BtnCloseScale2.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale2.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale2.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale2.Name = "BtnCloseScale2"
        Me.BtnCloseScale2.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale2.TabIndex = 1
        Me.BtnCloseScale2.UseVisualStyleBackColor = True
        '
        'GrbScale2
        '
        Me.GrbScale2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale2.Controls.Add(Me.LblNameScale2)
        Me.GrbScale2.Controls.Add(Me.LblNetScale2)
        Me.GrbScale2.Controls.Add(Me.LblUmScale2)
        Me.GrbScale2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale2.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale2.Name = "GrbScale2"
        Me.GrbScale2.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale2.TabIndex = 0
        Me.GrbScale2.TabStop = False
        '
        'LblNameScale2
        '
        Me.LblNameScale2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale2.AutoEllipsis = True
        Me.LblNameScale2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale2.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale2.Name = "LblNameScale2"
        Me.LblNameScale2.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale2.TabIndex = 15
        Me.LblNameScale2.Text = "Bilancia 2"
        Me.LblNameScale2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale2
        '
        Me.LblNetScale2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale2.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale2.Name = "LblNetScale2"
        Me.LblNetScale2.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale2.TabIndex = 0
        Me.LblNetScale2.Text = "OFF "
        Me.LblNetScale2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale2
        '
        Me.LblUmScale2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale2.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale2.Name = "LblUmScale2"
        Me.LblUmScale2.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale2.TabIndex = 15
        Me.LblUmScale2.Text = "kg"
        Me.LblUmScale2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale3
        '
        Me.PnlScale3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale3.Controls.Add(Me.BtnCloseScale3)
        Me.PnlScale3.Controls.Add(Me.GrbScale3)
        Me.PnlScale3.Location = New System.Drawing.Point(305, 1)
        Me.PnlScale3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale3.Name = "PnlScale3"
        Me.PnlScale3.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale3.TabIndex = 16
        '
        'BtnCloseScale3
        '
        Me.BtnCloseScale3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale3.BackgroundImage = CType(resources.GetObject("BtnCloseScale3.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale3.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale3.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale3.Name = "BtnCloseScale3"
        Me.BtnCloseScale3.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale3.TabIndex = 1
        Me.BtnCloseScale3.UseVisualStyleBackColor = True
        '
        'GrbScale3
        '
        Me.GrbScale3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale3.Controls.Add(Me.LblNameScale3)
        Me.GrbScale3.Controls.Add(Me.LblNetScale3)
        Me.GrbScale3.Controls.Add(Me.LblUmScale3)
        Me.GrbScale3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale3.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale3.Name = "GrbScale3"
        Me.GrbScale3.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale3.TabIndex = 0
        Me.GrbScale3.TabStop = False
        '
        'LblNameScale3
        '
        Me.LblNameScale3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale3.AutoEllipsis = True
        Me.LblNameScale3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale3.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale3.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale3.Name = "LblNameScale3"
        Me.LblNameScale3.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale3.TabIndex = 15
        Me.LblNameScale3.Text = "Bilancia 3"
        Me.LblNameScale3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale3
        '
        Me.LblNetScale3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale3.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale3.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale3.Name = "LblNetScale3"
        Me.LblNetScale3.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale3.TabIndex = 0
        Me.LblNetScale3.Text = "OFF "
        Me.LblNetScale3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale3
        '
        Me.LblUmScale3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale3.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale3.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale3.Name = "LblUmScale3"
        Me.LblUmScale3.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale3.TabIndex = 15
        Me.LblUmScale3.Text = "kg"
        Me.LblUmScale3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale4
        '
        Me.PnlScale4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale4.Controls.Add(Me.BtnCloseScale4)
        Me.PnlScale4.Controls.Add(Me.GrbScale4)
        Me.PnlScale4.Location = New System.Drawing.Point(3, 67)
        Me.PnlScale4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale4.Name = "PnlScale4"
        Me.PnlScale4.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale4.TabIndex = 17
        '
        'BtnCloseScale4
        '
        Me.BtnCloseScale4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale4.BackgroundImage = CType(resources.GetObject("BtnCloseScale4.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale4.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale4.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale4.Name = "BtnCloseScale4"
        Me.BtnCloseScale4.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale4.TabIndex = 1
        Me.BtnCloseScale4.UseVisualStyleBackColor = True
        '
        'GrbScale4
        '
        Me.GrbScale4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale4.Controls.Add(Me.LblNameScale4)
        Me.GrbScale4.Controls.Add(Me.LblNetScale4)
        Me.GrbScale4.Controls.Add(Me.LblUmScale4)
        Me.GrbScale4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale4.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale4.Name = "GrbScale4"
        Me.GrbScale4.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale4.TabIndex = 0
        Me.GrbScale4.TabStop = False
        '
        'LblNameScale4
        '
        Me.LblNameScale4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale4.AutoEllipsis = True
        Me.LblNameScale4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale4.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale4.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale4.Name = "LblNameScale4"
        Me.LblNameScale4.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale4.TabIndex = 15
        Me.LblNameScale4.Text = "Bilancia 4"
        Me.LblNameScale4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale4
        '
        Me.LblNetScale4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale4.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale4.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale4.Name = "LblNetScale4"
        Me.LblNetScale4.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale4.TabIndex = 0
        Me.LblNetScale4.Text = "OFF "
        Me.LblNetScale4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale4
        '
        Me.LblUmScale4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale4.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale4.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale4.Name = "LblUmScale4"
        Me.LblUmScale4.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale4.TabIndex = 15
        Me.LblUmScale4.Text = "kg"
        Me.LblUmScale4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale5
        '
        Me.PnlScale5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale5.Controls.Add(Me.BtnCloseScale5)
        Me.PnlScale5.Controls.Add(Me.GrbScale5)
        Me.PnlScale5.Location = New System.Drawing.Point(154, 67)
        Me.PnlScale5.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale5.Name = "PnlScale5"
        Me.PnlScale5.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale5.TabIndex = 18
        '
        'BtnCloseScale5
        '
        Me.BtnCloseScale5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale5.BackgroundImage = CType(resources.GetObject("BtnCloseScale5.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale5.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale5.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale5.Name = "BtnCloseScale5"
        Me.BtnCloseScale5.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale5.TabIndex = 1
        Me.BtnCloseScale5.UseVisualStyleBackColor = True
        '
        'GrbScale5
        '
        Me.GrbScale5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale5.Controls.Add(Me.LblNameScale5)
        Me.GrbScale5.Controls.Add(Me.LblNetScale5)
        Me.GrbScale5.Controls.Add(Me.LblUmScale5)
        Me.GrbScale5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale5.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale5.Name = "GrbScale5"
        Me.GrbScale5.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale5.TabIndex = 0
        Me.GrbScale5.TabStop = False
        '
        'LblNameScale5
        '
        Me.LblNameScale5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale5.AutoEllipsis = True
        Me.LblNameScale5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale5.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale5.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale5.Name = "LblNameScale5"
        Me.LblNameScale5.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale5.TabIndex = 15
        Me.LblNameScale5.Text = "Bilancia 5"
        Me.LblNameScale5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale5
        '
        Me.LblNetScale5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale5.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale5.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale5.Name = "LblNetScale5"
        Me.LblNetScale5.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale5.TabIndex = 0
        Me.LblNetScale5.Text = "OFF "
        Me.LblNetScale5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale5
        '
        Me.LblUmScale5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale5.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale5.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale5.Name = "LblUmScale5"
        Me.LblUmScale5.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale5.TabIndex = 15
        Me.LblUmScale5.Text = "kg"
        Me.LblUmScale5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale6
        '
        Me.PnlScale6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale6.Controls.Add(Me.BtnCloseScale6)
        Me.PnlScale6.Controls.Add(Me.GrbScale6)
        Me.PnlScale6.Location = New System.Drawing.Point(305, 67)
        Me.PnlScale6.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale6.Name = "PnlScale6"
        Me.PnlScale6.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale6.TabIndex = 19
        '
        'BtnCloseScale6
        '
        Me.BtnCloseScale6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale6.BackgroundImage = CType(resources.GetObject("BtnCloseScale6.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale6.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale6.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale6.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale6.Name = "BtnCloseScale6"
        Me.BtnCloseScale6.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale6.TabIndex = 1
        Me.BtnCloseScale6.UseVisualStyleBackColor = True
        '
        'GrbScale6
        '
        Me.GrbScale6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale6.Controls.Add(Me.LblNameScale6)
        Me.GrbScale6.Controls.Add(Me.LblNetScale6)
        Me.GrbScale6.Controls.Add(Me.LblUmScale6)
        Me.GrbScale6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale6.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale6.Name = "GrbScale6"
        Me.GrbScale6.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale6.TabIndex = 0
        Me.GrbScale6.TabStop = False
        '
        'LblNameScale6
        '
        Me.LblNameScale6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale6.AutoEllipsis = True
        Me.LblNameScale6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale6.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale6.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale6.Name = "LblNameScale6"
        Me.LblNameScale6.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale6.TabIndex = 15
        Me.LblNameScale6.Text = "Bilancia 6"
        Me.LblNameScale6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale6
        '
        Me.LblNetScale6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale6.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale6.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale6.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale6.Name = "LblNetScale6"
        Me.LblNetScale6.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale6.TabIndex = 0
        Me.LblNetScale6.Text = "OFF "
        Me.LblNetScale6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale6
        '
        Me.LblUmScale6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale6.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale6.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale6.Name = "LblUmScale6"
        Me.LblUmScale6.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale6.TabIndex = 15
        Me.LblUmScale6.Text = "kg"
        Me.LblUmScale6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale7
        '
        Me.PnlScale7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale7.Controls.Add(Me.BtnCloseScale7)
        Me.PnlScale7.Controls.Add(Me.GrbScale7)
        Me.PnlScale7.Location = New System.Drawing.Point(3, 133)
        Me.PnlScale7.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale7.Name = "PnlScale7"
        Me.PnlScale7.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale7.TabIndex = 20
        '
        'BtnCloseScale7
        '
        Me.BtnCloseScale7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale7.BackgroundImage = CType(resources.GetObject("BtnCloseScale7.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale7.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale7.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale7.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale7.Name = "BtnCloseScale7"
        Me.BtnCloseScale7.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale7.TabIndex = 1
        Me.BtnCloseScale7.UseVisualStyleBackColor = True
        '
        'GrbScale7
        '
        Me.GrbScale7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale7.Controls.Add(Me.LblNameScale7)
        Me.GrbScale7.Controls.Add(Me.LblNetScale7)
        Me.GrbScale7.Controls.Add(Me.LblUmScale7)
        Me.GrbScale7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale7.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale7.Name = "GrbScale7"
        Me.GrbScale7.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale7.TabIndex = 0
        Me.GrbScale7.TabStop = False
        '
        'LblNameScale7
        '
        Me.LblNameScale7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale7.AutoEllipsis = True
        Me.LblNameScale7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale7.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale7.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale7.Name = "LblNameScale7"
        Me.LblNameScale7.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale7.TabIndex = 15
        Me.LblNameScale7.Text = "Bilancia 7"
        Me.LblNameScale7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale7
        '
        Me.LblNetScale7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale7.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale7.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale7.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale7.Name = "LblNetScale7"
        Me.LblNetScale7.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale7.TabIndex = 0
        Me.LblNetScale7.Text = "OFF "
        Me.LblNetScale7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale7
        '
        Me.LblUmScale7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale7.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale7.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale7.Name = "LblUmScale7"
        Me.LblUmScale7.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale7.TabIndex = 15
        Me.LblUmScale7.Text = "kg"
        Me.LblUmScale7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale8
        '
        Me.PnlScale8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale8.Controls.Add(Me.BtnCloseScale8)
        Me.PnlScale8.Controls.Add(Me.GrbScale8)
        Me.PnlScale8.Location = New System.Drawing.Point(154, 133)
        Me.PnlScale8.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale8.Name = "PnlScale8"
        Me.PnlScale8.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale8.TabIndex = 21
        '
        'BtnCloseScale8
        '
        Me.BtnCloseScale8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale8.BackgroundImage = CType(resources.GetObject("BtnCloseScale8.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale8.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale8.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale8.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale8.Name = "BtnCloseScale8"
        Me.BtnCloseScale8.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale8.TabIndex = 1
        Me.BtnCloseScale8.UseVisualStyleBackColor = True
        '
        'GrbScale8
        '
        Me.GrbScale8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale8.Controls.Add(Me.LblNameScale8)
        Me.GrbScale8.Controls.Add(Me.LblNetScale8)
        Me.GrbScale8.Controls.Add(Me.LblUmScale8)
        Me.GrbScale8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale8.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale8.Name = "GrbScale8"
        Me.GrbScale8.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale8.TabIndex = 0
        Me.GrbScale8.TabStop = False
        '
        'LblNameScale8
        '
        Me.LblNameScale8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale8.AutoEllipsis = True
        Me.LblNameScale8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale8.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale8.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale8.Name = "LblNameScale8"
        Me.LblNameScale8.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale8.TabIndex = 15
        Me.LblNameScale8.Text = "Bilancia 8"
        Me.LblNameScale8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale8
        '
        Me.LblNetScale8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale8.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale8.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale8.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale8.Name = "LblNetScale8"
        Me.LblNetScale8.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale8.TabIndex = 0
        Me.LblNetScale8.Text = "OFF "
        Me.LblNetScale8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale8
        '
        Me.LblUmScale8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale8.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale8.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale8.Name = "LblUmScale8"
        Me.LblUmScale8.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale8.TabIndex = 15
        Me.LblUmScale8.Text = "kg"
        Me.LblUmScale8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlScale9
        '
        Me.PnlScale9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlScale9.Controls.Add(Me.BtnCloseScale9)
        Me.PnlScale9.Controls.Add(Me.GrbScale9)
        Me.PnlScale9.Location = New System.Drawing.Point(305, 133)
        Me.PnlScale9.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlScale9.Name = "PnlScale9"
        Me.PnlScale9.Size = New System.Drawing.Size(145, 64)
        Me.PnlScale9.TabIndex = 22
        '
        'BtnCloseScale9
        '
        Me.BtnCloseScale9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale9.BackgroundImage = CType(resources.GetObject("BtnCloseScale9.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale9.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale9.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale9.Location = New System.Drawing.Point(127, 0)
        Me.BtnCloseScale9.Name = "BtnCloseScale9"
        Me.BtnCloseScale9.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale9.TabIndex = 1
        Me.BtnCloseScale9.UseVisualStyleBackColor = True
        '
        'GrbScale9
        '
        Me.GrbScale9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbScale9.Controls.Add(Me.LblNameScale9)
        Me.GrbScale9.Controls.Add(Me.LblNetScale9)
        Me.GrbScale9.Controls.Add(Me.LblUmScale9)
        Me.GrbScale9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbScale9.Location = New System.Drawing.Point(4, 3)
        Me.GrbScale9.Name = "GrbScale9"
        Me.GrbScale9.Size = New System.Drawing.Size(133, 58)
        Me.GrbScale9.TabIndex = 0
        Me.GrbScale9.TabStop = False
        '
        'LblNameScale9
        '
        Me.LblNameScale9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale9.AutoEllipsis = True
        Me.LblNameScale9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale9.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale9.Location = New System.Drawing.Point(2, 11)
        Me.LblNameScale9.Name = "LblNameScale9"
        Me.LblNameScale9.Size = New System.Drawing.Size(129, 16)
        Me.LblNameScale9.TabIndex = 15
        Me.LblNameScale9.Text = "Bilancia 9"
        Me.LblNameScale9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNetScale9
        '
        Me.LblNetScale9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale9.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale9.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale9.Location = New System.Drawing.Point(2, 24)
        Me.LblNetScale9.Name = "LblNetScale9"
        Me.LblNetScale9.Size = New System.Drawing.Size(100, 30)
        Me.LblNetScale9.TabIndex = 0
        Me.LblNetScale9.Text = "OFF "
        Me.LblNetScale9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmScale9
        '
        Me.LblUmScale9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale9.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale9.Location = New System.Drawing.Point(95, 25)
        Me.LblUmScale9.Name = "LblUmScale9"
        Me.LblUmScale9.Size = New System.Drawing.Size(35, 30)
        Me.LblUmScale9.TabIndex = 15
        Me.LblUmScale9.Text = "kg"
        Me.LblUmScale9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TlpCurrentScale
        '
        Me.TlpCurrentScale.ColumnCount = 1
        Me.TlpCurrentScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCurrentScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpCurrentScale.Controls.Add(Me.PnlCurrentScale, 0, 0)
        Me.TlpCurrentScale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpCurrentScale.Location = New System.Drawing.Point(3, 200)
        Me.TlpCurrentScale.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.TlpCurrentScale.Name = "TlpCurrentScale"
        Me.TlpCurrentScale.RowCount = 1
        Me.TlpCurrentScale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCurrentScale.Size = New System.Drawing.Size(453, 29)
        Me.TlpCurrentScale.TabIndex = 1
        '
        'PnlCurrentScale
        '
        Me.PnlCurrentScale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlCurrentScale.Controls.Add(Me.BtnCloseScale)
        Me.PnlCurrentScale.Controls.Add(Me.GrbCurrentScale)
        Me.PnlCurrentScale.Location = New System.Drawing.Point(3, 1)
        Me.PnlCurrentScale.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.PnlCurrentScale.Name = "PnlCurrentScale"
        Me.PnlCurrentScale.Size = New System.Drawing.Size(447, 25)
        Me.PnlCurrentScale.TabIndex = 15
        '
        'BtnCloseScale
        '
        Me.BtnCloseScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseScale.BackgroundImage = CType(resources.GetObject("BtnCloseScale.BackgroundImage"), System.Drawing.Image)
        Me.BtnCloseScale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCloseScale.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale.FlatAppearance.BorderSize = 0
        Me.BtnCloseScale.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnCloseScale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseScale.Location = New System.Drawing.Point(429, 0)
        Me.BtnCloseScale.Name = "BtnCloseScale"
        Me.BtnCloseScale.Size = New System.Drawing.Size(18, 18)
        Me.BtnCloseScale.TabIndex = 1
        Me.BtnCloseScale.UseVisualStyleBackColor = True
        '
        'GrbCurrentScale
        '
        Me.GrbCurrentScale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbCurrentScale.Controls.Add(Me.TlpAmountScale)
        Me.GrbCurrentScale.Controls.Add(Me.TlpTareScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblDescrAmountScale)
        Me.GrbCurrentScale.Controls.Add(Me.TlpPriceScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblCustomerScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblDescrPriceScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblStable)
        Me.GrbCurrentScale.Controls.Add(Me.LblDescrCustomerScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblNameScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblDescrNetScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblProductScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblNetScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblDescrProductScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblUmScale)
        Me.GrbCurrentScale.Controls.Add(Me.LblDescrTareScale)
        Me.GrbCurrentScale.Location = New System.Drawing.Point(4, 3)
        Me.GrbCurrentScale.Name = "GrbCurrentScale"
        Me.GrbCurrentScale.Size = New System.Drawing.Size(435, 20)
        Me.GrbCurrentScale.TabIndex = 0
        Me.GrbCurrentScale.TabStop = False
        '
        'TlpAmountScale
        '
        Me.TlpAmountScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpAmountScale.ColumnCount = 2
        Me.TlpAmountScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.48718!))
        Me.TlpAmountScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.51282!))
        Me.TlpAmountScale.Controls.Add(Me.LblAmountScale, 0, 0)
        Me.TlpAmountScale.Controls.Add(Me.LblUmAmountScale, 1, 0)
        Me.TlpAmountScale.Location = New System.Drawing.Point(149, 175)
        Me.TlpAmountScale.Name = "TlpAmountScale"
        Me.TlpAmountScale.RowCount = 1
        Me.TlpAmountScale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAmountScale.Size = New System.Drawing.Size(180, 30)
        Me.TlpAmountScale.TabIndex = 23
        '
        'LblAmountScale
        '
        Me.LblAmountScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAmountScale.AutoSize = True
        Me.LblAmountScale.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAmountScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblAmountScale.Location = New System.Drawing.Point(0, 1)
        Me.LblAmountScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblAmountScale.Name = "LblAmountScale"
        Me.LblAmountScale.Size = New System.Drawing.Size(143, 27)
        Me.LblAmountScale.TabIndex = 14
        Me.LblAmountScale.Text = "- - - - -"
        Me.LblAmountScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmAmountScale
        '
        Me.LblUmAmountScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmAmountScale.AutoSize = True
        Me.LblUmAmountScale.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmAmountScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmAmountScale.Location = New System.Drawing.Point(143, 3)
        Me.LblUmAmountScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblUmAmountScale.Name = "LblUmAmountScale"
        Me.LblUmAmountScale.Size = New System.Drawing.Size(37, 24)
        Me.LblUmAmountScale.TabIndex = 16
        Me.LblUmAmountScale.Text = "€"
        Me.LblUmAmountScale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpTareScale
        '
        Me.TlpTareScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpTareScale.ColumnCount = 2
        Me.TlpTareScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.80916!))
        Me.TlpTareScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.19084!))
        Me.TlpTareScale.Controls.Add(Me.LblTareScale, 0, 0)
        Me.TlpTareScale.Controls.Add(Me.LblUmTareScale, 1, 0)
        Me.TlpTareScale.Location = New System.Drawing.Point(2, 48)
        Me.TlpTareScale.Name = "TlpTareScale"
        Me.TlpTareScale.RowCount = 1
        Me.TlpTareScale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTareScale.Size = New System.Drawing.Size(131, 30)
        Me.TlpTareScale.TabIndex = 14
        '
        'LblTareScale
        '
        Me.LblTareScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTareScale.AutoEllipsis = True
        Me.LblTareScale.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTareScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblTareScale.Location = New System.Drawing.Point(0, 0)
        Me.LblTareScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTareScale.Name = "LblTareScale"
        Me.LblTareScale.Size = New System.Drawing.Size(97, 30)
        Me.LblTareScale.TabIndex = 14
        Me.LblTareScale.Text = "- - - -"
        Me.LblTareScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmTareScale
        '
        Me.LblUmTareScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmTareScale.AutoEllipsis = True
        Me.LblUmTareScale.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmTareScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmTareScale.Location = New System.Drawing.Point(97, 0)
        Me.LblUmTareScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblUmTareScale.Name = "LblUmTareScale"
        Me.LblUmTareScale.Size = New System.Drawing.Size(34, 30)
        Me.LblUmTareScale.TabIndex = 16
        Me.LblUmTareScale.Text = "kg"
        Me.LblUmTareScale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescrAmountScale
        '
        Me.LblDescrAmountScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrAmountScale.AutoSize = True
        Me.LblDescrAmountScale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrAmountScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblDescrAmountScale.Location = New System.Drawing.Point(198, 153)
        Me.LblDescrAmountScale.Name = "LblDescrAmountScale"
        Me.LblDescrAmountScale.Size = New System.Drawing.Size(100, 22)
        Me.LblDescrAmountScale.TabIndex = 22
        Me.LblDescrAmountScale.Text = "IMPORTO"
        Me.LblDescrAmountScale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TlpPriceScale
        '
        Me.TlpPriceScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpPriceScale.ColumnCount = 3
        Me.TlpPriceScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpPriceScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpPriceScale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TlpPriceScale.Controls.Add(Me.LblPriceScale, 1, 0)
        Me.TlpPriceScale.Controls.Add(Me.LblUmPriceScale, 2, 0)
        Me.TlpPriceScale.Location = New System.Drawing.Point(7, 175)
        Me.TlpPriceScale.Name = "TlpPriceScale"
        Me.TlpPriceScale.RowCount = 1
        Me.TlpPriceScale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpPriceScale.Size = New System.Drawing.Size(136, 30)
        Me.TlpPriceScale.TabIndex = 21
        '
        'LblPriceScale
        '
        Me.LblPriceScale.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblPriceScale.AutoSize = True
        Me.LblPriceScale.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPriceScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblPriceScale.Location = New System.Drawing.Point(14, 1)
        Me.LblPriceScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPriceScale.Name = "LblPriceScale"
        Me.LblPriceScale.Size = New System.Drawing.Size(65, 27)
        Me.LblPriceScale.TabIndex = 14
        Me.LblPriceScale.Text = "- - - -"
        Me.LblPriceScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUmPriceScale
        '
        Me.LblUmPriceScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmPriceScale.AutoSize = True
        Me.LblUmPriceScale.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmPriceScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmPriceScale.Location = New System.Drawing.Point(79, 3)
        Me.LblUmPriceScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblUmPriceScale.Name = "LblUmPriceScale"
        Me.LblUmPriceScale.Size = New System.Drawing.Size(57, 24)
        Me.LblUmPriceScale.TabIndex = 16
        Me.LblUmPriceScale.Text = "€"
        Me.LblUmPriceScale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCustomerScale
        '
        Me.LblCustomerScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerScale.AutoEllipsis = True
        Me.LblCustomerScale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblCustomerScale.Location = New System.Drawing.Point(21, 115)
        Me.LblCustomerScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCustomerScale.Name = "LblCustomerScale"
        Me.LblCustomerScale.Size = New System.Drawing.Size(175, 26)
        Me.LblCustomerScale.TabIndex = 20
        Me.LblCustomerScale.Text = "<nessuno>"
        '
        'LblDescrPriceScale
        '
        Me.LblDescrPriceScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrPriceScale.AutoEllipsis = True
        Me.LblDescrPriceScale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrPriceScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblDescrPriceScale.Location = New System.Drawing.Point(5, 153)
        Me.LblDescrPriceScale.Name = "LblDescrPriceScale"
        Me.LblDescrPriceScale.Size = New System.Drawing.Size(125, 22)
        Me.LblDescrPriceScale.TabIndex = 20
        Me.LblDescrPriceScale.Text = "PREZZO"
        Me.LblDescrPriceScale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblStable
        '
        Me.LblStable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStable.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblStable.Location = New System.Drawing.Point(293, 13)
        Me.LblStable.Name = "LblStable"
        Me.LblStable.Size = New System.Drawing.Size(70, 16)
        Me.LblStable.TabIndex = 15
        Me.LblStable.Text = "STABILE"
        Me.LblStable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrCustomerScale
        '
        Me.LblDescrCustomerScale.AutoSize = True
        Me.LblDescrCustomerScale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrCustomerScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblDescrCustomerScale.Location = New System.Drawing.Point(33, 92)
        Me.LblDescrCustomerScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrCustomerScale.Name = "LblDescrCustomerScale"
        Me.LblDescrCustomerScale.Size = New System.Drawing.Size(69, 22)
        Me.LblDescrCustomerScale.TabIndex = 19
        Me.LblDescrCustomerScale.Text = "Cliente"
        '
        'LblNameScale
        '
        Me.LblNameScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameScale.AutoEllipsis = True
        Me.LblNameScale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNameScale.Location = New System.Drawing.Point(7, 13)
        Me.LblNameScale.Name = "LblNameScale"
        Me.LblNameScale.Size = New System.Drawing.Size(123, 16)
        Me.LblNameScale.TabIndex = 16
        Me.LblNameScale.Text = "Bilancia 1"
        Me.LblNameScale.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrNetScale
        '
        Me.LblDescrNetScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrNetScale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrNetScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblDescrNetScale.Location = New System.Drawing.Point(183, 13)
        Me.LblDescrNetScale.Name = "LblDescrNetScale"
        Me.LblDescrNetScale.Size = New System.Drawing.Size(94, 16)
        Me.LblDescrNetScale.TabIndex = 16
        Me.LblDescrNetScale.Text = "PESO NETTO"
        Me.LblDescrNetScale.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblProductScale
        '
        Me.LblProductScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProductScale.AutoEllipsis = True
        Me.LblProductScale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProductScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblProductScale.Location = New System.Drawing.Point(196, 115)
        Me.LblProductScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblProductScale.Name = "LblProductScale"
        Me.LblProductScale.Size = New System.Drawing.Size(235, 26)
        Me.LblProductScale.TabIndex = 18
        Me.LblProductScale.Text = "<nessuno>"
        '
        'LblNetScale
        '
        Me.LblNetScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNetScale.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblNetScale.Location = New System.Drawing.Point(173, 27)
        Me.LblNetScale.Name = "LblNetScale"
        Me.LblNetScale.Size = New System.Drawing.Size(208, 50)
        Me.LblNetScale.TabIndex = 0
        Me.LblNetScale.Text = "OFF      "
        Me.LblNetScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescrProductScale
        '
        Me.LblDescrProductScale.AutoSize = True
        Me.LblDescrProductScale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrProductScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblDescrProductScale.Location = New System.Drawing.Point(198, 92)
        Me.LblDescrProductScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrProductScale.Name = "LblDescrProductScale"
        Me.LblDescrProductScale.Size = New System.Drawing.Size(83, 22)
        Me.LblDescrProductScale.TabIndex = 17
        Me.LblDescrProductScale.Text = "Prodotto"
        '
        'LblUmScale
        '
        Me.LblUmScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUmScale.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblUmScale.Location = New System.Drawing.Point(373, 33)
        Me.LblUmScale.Name = "LblUmScale"
        Me.LblUmScale.Size = New System.Drawing.Size(59, 50)
        Me.LblUmScale.TabIndex = 15
        Me.LblUmScale.Text = "kg"
        Me.LblUmScale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDescrTareScale
        '
        Me.LblDescrTareScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrTareScale.AutoEllipsis = True
        Me.LblDescrTareScale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrTareScale.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblDescrTareScale.Location = New System.Drawing.Point(5, 29)
        Me.LblDescrTareScale.Name = "LblDescrTareScale"
        Me.LblDescrTareScale.Size = New System.Drawing.Size(125, 22)
        Me.LblDescrTareScale.TabIndex = 16
        Me.LblDescrTareScale.Text = "TARA"
        Me.LblDescrTareScale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlMainTransaction
        '
        Me.PnlMainTransaction.Controls.Add(Me.PnlTransaction)
        Me.PnlMainTransaction.Controls.Add(Me.GrbTransaction)
        Me.PnlMainTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMainTransaction.Location = New System.Drawing.Point(3, 3)
        Me.PnlMainTransaction.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PnlMainTransaction.Name = "PnlMainTransaction"
        Me.PnlMainTransaction.Size = New System.Drawing.Size(324, 231)
        Me.PnlMainTransaction.TabIndex = 1
        '
        'PnlTransaction
        '
        Me.PnlTransaction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlTransaction.AutoScroll = True
        Me.PnlTransaction.AutoScrollMargin = New System.Drawing.Size(20, 20)
        Me.PnlTransaction.AutoScrollMinSize = New System.Drawing.Size(20, 20)
        Me.PnlTransaction.Controls.Add(Me.TlpTransaction)
        Me.PnlTransaction.Location = New System.Drawing.Point(5, 55)
        Me.PnlTransaction.Name = "PnlTransaction"
        Me.PnlTransaction.Size = New System.Drawing.Size(316, 168)
        Me.PnlTransaction.TabIndex = 2
        '
        'TlpTransaction
        '
        Me.TlpTransaction.AutoSize = True
        Me.TlpTransaction.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TlpTransaction.ColumnCount = 1
        Me.TlpTransaction.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpTransaction.Controls.Add(Me.PnlInOut, 0, 7)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext10, 0, 19)
        Me.TlpTransaction.Controls.Add(Me.TlpDate, 0, 0)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext09, 0, 18)
        Me.TlpTransaction.Controls.Add(Me.TlpQuantity, 0, 4)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext08, 0, 17)
        Me.TlpTransaction.Controls.Add(Me.TlpTare, 0, 1)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext07, 0, 16)
        Me.TlpTransaction.Controls.Add(Me.TlpAmount, 0, 9)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext06, 0, 15)
        Me.TlpTransaction.Controls.Add(Me.TlpNet, 0, 2)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext05, 0, 14)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext01, 0, 10)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext04, 0, 13)
        Me.TlpTransaction.Controls.Add(Me.TlpUnitWeight, 0, 3)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext03, 0, 12)
        Me.TlpTransaction.Controls.Add(Me.TlpPrice, 0, 8)
        Me.TlpTransaction.Controls.Add(Me.TlpFreetext02, 0, 11)
        Me.TlpTransaction.Controls.Add(Me.TlpProduct, 0, 6)
        Me.TlpTransaction.Controls.Add(Me.TlpCustomer, 0, 5)
        Me.TlpTransaction.Location = New System.Drawing.Point(0, 0)
        Me.TlpTransaction.Name = "TlpTransaction"
        Me.TlpTransaction.RowCount = 20
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTransaction.Size = New System.Drawing.Size(266, 478)
        Me.TlpTransaction.TabIndex = 1
        '
        'PnlInOut
        '
        Me.PnlInOut.Controls.Add(Me.LblInOut)
        Me.PnlInOut.Controls.Add(Me.PicInOut)
        Me.PnlInOut.Location = New System.Drawing.Point(3, 152)
        Me.PnlInOut.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlInOut.Name = "PnlInOut"
        Me.PnlInOut.Size = New System.Drawing.Size(260, 62)
        Me.PnlInOut.TabIndex = 17
        '
        'LblInOut
        '
        Me.LblInOut.AutoSize = True
        Me.LblInOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInOut.ForeColor = System.Drawing.Color.DarkGray
        Me.LblInOut.Location = New System.Drawing.Point(125, 24)
        Me.LblInOut.Name = "LblInOut"
        Me.LblInOut.Size = New System.Drawing.Size(130, 14)
        Me.LblInOut.TabIndex = 20
        Me.LblInOut.Text = "MERCE IN LAVORAZIONE"
        Me.LblInOut.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PicInOut
        '
        Me.PicInOut.Image = Global.PC_Trace.My.Resources.Resources.FactoryGray
        Me.PicInOut.Location = New System.Drawing.Point(0, 2)
        Me.PicInOut.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PicInOut.Name = "PicInOut"
        Me.PicInOut.Size = New System.Drawing.Size(125, 62)
        Me.PicInOut.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicInOut.TabIndex = 19
        Me.PicInOut.TabStop = False
        '
        'TlpFreetext10
        '
        Me.TlpFreetext10.AutoSize = True
        Me.TlpFreetext10.ColumnCount = 2
        Me.TlpFreetext10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext10.Controls.Add(Me.LblFreetextHead10, 0, 0)
        Me.TlpFreetext10.Controls.Add(Me.LblFreetextText10, 1, 0)
        Me.TlpFreetext10.Location = New System.Drawing.Point(3, 456)
        Me.TlpFreetext10.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext10.Name = "TlpFreetext10"
        Me.TlpFreetext10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext10.RowCount = 1
        Me.TlpFreetext10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext10.Size = New System.Drawing.Size(203, 22)
        Me.TlpFreetext10.TabIndex = 28
        '
        'LblFreetextHead10
        '
        Me.LblFreetextHead10.AutoSize = True
        Me.LblFreetextHead10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead10.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblFreetextHead10.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead10.Name = "LblFreetextHead10"
        Me.LblFreetextHead10.Size = New System.Drawing.Size(124, 18)
        Me.LblFreetextHead10.TabIndex = 5
        Me.LblFreetextHead10.Text = "Testo Libero 10 :"
        '
        'LblFreetextText10
        '
        Me.LblFreetextText10.AutoSize = True
        Me.LblFreetextText10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText10.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblFreetextText10.Location = New System.Drawing.Point(133, 2)
        Me.LblFreetextText10.Name = "LblFreetextText10"
        Me.LblFreetextText10.Size = New System.Drawing.Size(67, 18)
        Me.LblFreetextText10.TabIndex = 7
        Me.LblFreetextText10.Text = "Testo 10"
        '
        'TlpDate
        '
        Me.TlpDate.AutoSize = True
        Me.TlpDate.ColumnCount = 3
        Me.TlpDate.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpDate.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpDate.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpDate.Controls.Add(Me.LblDateTime, 2, 0)
        Me.TlpDate.Controls.Add(Me.LblTransactionScale, 0, 0)
        Me.TlpDate.Controls.Add(Me.LblDescrDate, 1, 0)
        Me.TlpDate.Location = New System.Drawing.Point(3, 0)
        Me.TlpDate.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.TlpDate.Name = "TlpDate"
        Me.TlpDate.RowCount = 1
        Me.TlpDate.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDate.Size = New System.Drawing.Size(242, 18)
        Me.TlpDate.TabIndex = 17
        '
        'LblDateTime
        '
        Me.LblDateTime.AutoSize = True
        Me.LblDateTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDateTime.ForeColor = System.Drawing.Color.Cyan
        Me.LblDateTime.Location = New System.Drawing.Point(107, 0)
        Me.LblDateTime.Name = "LblDateTime"
        Me.LblDateTime.Size = New System.Drawing.Size(132, 18)
        Me.LblDateTime.TabIndex = 19
        Me.LblDateTime.Text = "29/02/2012 10.50"
        '
        'LblTransactionScale
        '
        Me.LblTransactionScale.AutoSize = True
        Me.LblTransactionScale.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransactionScale.ForeColor = System.Drawing.Color.Cyan
        Me.LblTransactionScale.Location = New System.Drawing.Point(3, 0)
        Me.LblTransactionScale.Name = "LblTransactionScale"
        Me.LblTransactionScale.Size = New System.Drawing.Size(77, 18)
        Me.LblTransactionScale.TabIndex = 5
        Me.LblTransactionScale.Text = "Bilancia 1"
        '
        'LblDescrDate
        '
        Me.LblDescrDate.AutoSize = True
        Me.LblDescrDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrDate.ForeColor = System.Drawing.Color.Cyan
        Me.LblDescrDate.Location = New System.Drawing.Point(86, 0)
        Me.LblDescrDate.Name = "LblDescrDate"
        Me.LblDescrDate.Size = New System.Drawing.Size(15, 18)
        Me.LblDescrDate.TabIndex = 7
        Me.LblDescrDate.Text = "il"
        '
        'TlpFreetext09
        '
        Me.TlpFreetext09.AutoSize = True
        Me.TlpFreetext09.ColumnCount = 2
        Me.TlpFreetext09.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext09.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext09.Controls.Add(Me.LblFreetextHead09, 0, 0)
        Me.TlpFreetext09.Controls.Add(Me.LblFreetextText09, 1, 0)
        Me.TlpFreetext09.Location = New System.Drawing.Point(3, 434)
        Me.TlpFreetext09.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext09.Name = "TlpFreetext09"
        Me.TlpFreetext09.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext09.RowCount = 1
        Me.TlpFreetext09.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext09.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext09.TabIndex = 27
        '
        'LblFreetextHead09
        '
        Me.LblFreetextHead09.AutoSize = True
        Me.LblFreetextHead09.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead09.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.LblFreetextHead09.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead09.Name = "LblFreetextHead09"
        Me.LblFreetextHead09.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead09.TabIndex = 5
        Me.LblFreetextHead09.Text = "Testo Libero 9 :"
        '
        'LblFreetextText09
        '
        Me.LblFreetextText09.AutoSize = True
        Me.LblFreetextText09.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText09.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.LblFreetextText09.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText09.Name = "LblFreetextText09"
        Me.LblFreetextText09.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText09.TabIndex = 7
        Me.LblFreetextText09.Text = "Testo 9"
        '
        'TlpQuantity
        '
        Me.TlpQuantity.AutoSize = True
        Me.TlpQuantity.ColumnCount = 3
        Me.TlpQuantity.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpQuantity.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpQuantity.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpQuantity.Controls.Add(Me.LblDescrQuantity, 0, 0)
        Me.TlpQuantity.Controls.Add(Me.LblUmQuantity, 2, 0)
        Me.TlpQuantity.Controls.Add(Me.LblQuantity, 1, 0)
        Me.TlpQuantity.Location = New System.Drawing.Point(3, 86)
        Me.TlpQuantity.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpQuantity.Name = "TlpQuantity"
        Me.TlpQuantity.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpQuantity.RowCount = 1
        Me.TlpQuantity.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpQuantity.Size = New System.Drawing.Size(135, 22)
        Me.TlpQuantity.TabIndex = 15
        '
        'LblDescrQuantity
        '
        Me.LblDescrQuantity.AutoSize = True
        Me.LblDescrQuantity.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrQuantity.ForeColor = System.Drawing.Color.SpringGreen
        Me.LblDescrQuantity.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrQuantity.Name = "LblDescrQuantity"
        Me.LblDescrQuantity.Size = New System.Drawing.Size(74, 18)
        Me.LblDescrQuantity.TabIndex = 5
        Me.LblDescrQuantity.Text = "Quantità :"
        '
        'LblUmQuantity
        '
        Me.LblUmQuantity.AutoSize = True
        Me.LblUmQuantity.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmQuantity.ForeColor = System.Drawing.Color.SpringGreen
        Me.LblUmQuantity.Location = New System.Drawing.Point(106, 2)
        Me.LblUmQuantity.Name = "LblUmQuantity"
        Me.LblUmQuantity.Size = New System.Drawing.Size(26, 18)
        Me.LblUmQuantity.TabIndex = 8
        Me.LblUmQuantity.Text = "Pz"
        '
        'LblQuantity
        '
        Me.LblQuantity.AutoSize = True
        Me.LblQuantity.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQuantity.ForeColor = System.Drawing.Color.SpringGreen
        Me.LblQuantity.Location = New System.Drawing.Point(83, 2)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(17, 18)
        Me.LblQuantity.TabIndex = 7
        Me.LblQuantity.Text = "5"
        '
        'TlpFreetext08
        '
        Me.TlpFreetext08.AutoSize = True
        Me.TlpFreetext08.ColumnCount = 2
        Me.TlpFreetext08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext08.Controls.Add(Me.LblFreetextHead08, 0, 0)
        Me.TlpFreetext08.Controls.Add(Me.LblFreetextText08, 1, 0)
        Me.TlpFreetext08.Location = New System.Drawing.Point(3, 412)
        Me.TlpFreetext08.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext08.Name = "TlpFreetext08"
        Me.TlpFreetext08.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext08.RowCount = 1
        Me.TlpFreetext08.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext08.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext08.TabIndex = 26
        '
        'LblFreetextHead08
        '
        Me.LblFreetextHead08.AutoSize = True
        Me.LblFreetextHead08.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead08.ForeColor = System.Drawing.Color.Thistle
        Me.LblFreetextHead08.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead08.Name = "LblFreetextHead08"
        Me.LblFreetextHead08.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead08.TabIndex = 5
        Me.LblFreetextHead08.Text = "Testo Libero 8 :"
        '
        'LblFreetextText08
        '
        Me.LblFreetextText08.AutoSize = True
        Me.LblFreetextText08.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText08.ForeColor = System.Drawing.Color.Thistle
        Me.LblFreetextText08.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText08.Name = "LblFreetextText08"
        Me.LblFreetextText08.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText08.TabIndex = 7
        Me.LblFreetextText08.Text = "Testo 8"
        '
        'TlpTare
        '
        Me.TlpTare.AutoSize = True
        Me.TlpTare.ColumnCount = 3
        Me.TlpTare.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpTare.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpTare.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTare.Controls.Add(Me.LblDescrTare, 0, 0)
        Me.TlpTare.Controls.Add(Me.LblTare, 1, 0)
        Me.TlpTare.Controls.Add(Me.LblUmTare, 2, 0)
        Me.TlpTare.Location = New System.Drawing.Point(3, 20)
        Me.TlpTare.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpTare.Name = "TlpTare"
        Me.TlpTare.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpTare.RowCount = 1
        Me.TlpTare.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTare.Size = New System.Drawing.Size(137, 22)
        Me.TlpTare.TabIndex = 16
        '
        'LblDescrTare
        '
        Me.LblDescrTare.AutoSize = True
        Me.LblDescrTare.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrTare.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.LblDescrTare.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrTare.Name = "LblDescrTare"
        Me.LblDescrTare.Size = New System.Drawing.Size(46, 18)
        Me.LblDescrTare.TabIndex = 5
        Me.LblDescrTare.Text = "Tara :"
        '
        'LblTare
        '
        Me.LblTare.AutoSize = True
        Me.LblTare.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTare.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.LblTare.Location = New System.Drawing.Point(55, 2)
        Me.LblTare.Name = "LblTare"
        Me.LblTare.Size = New System.Drawing.Size(48, 18)
        Me.LblTare.TabIndex = 7
        Me.LblTare.Text = "4,650"
        '
        'LblUmTare
        '
        Me.LblUmTare.AutoSize = True
        Me.LblUmTare.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmTare.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.LblUmTare.Location = New System.Drawing.Point(109, 2)
        Me.LblUmTare.Name = "LblUmTare"
        Me.LblUmTare.Size = New System.Drawing.Size(25, 18)
        Me.LblUmTare.TabIndex = 6
        Me.LblUmTare.Text = "kg"
        '
        'TlpFreetext07
        '
        Me.TlpFreetext07.AutoSize = True
        Me.TlpFreetext07.ColumnCount = 2
        Me.TlpFreetext07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext07.Controls.Add(Me.LblFreetextHead07, 0, 0)
        Me.TlpFreetext07.Controls.Add(Me.LblFreetextText07, 1, 0)
        Me.TlpFreetext07.Location = New System.Drawing.Point(3, 390)
        Me.TlpFreetext07.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext07.Name = "TlpFreetext07"
        Me.TlpFreetext07.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext07.RowCount = 1
        Me.TlpFreetext07.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext07.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext07.TabIndex = 25
        '
        'LblFreetextHead07
        '
        Me.LblFreetextHead07.AutoSize = True
        Me.LblFreetextHead07.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead07.ForeColor = System.Drawing.Color.Plum
        Me.LblFreetextHead07.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead07.Name = "LblFreetextHead07"
        Me.LblFreetextHead07.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead07.TabIndex = 5
        Me.LblFreetextHead07.Text = "Testo Libero 7 :"
        '
        'LblFreetextText07
        '
        Me.LblFreetextText07.AutoSize = True
        Me.LblFreetextText07.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText07.ForeColor = System.Drawing.Color.Plum
        Me.LblFreetextText07.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText07.Name = "LblFreetextText07"
        Me.LblFreetextText07.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText07.TabIndex = 7
        Me.LblFreetextText07.Text = "Testo 7"
        '
        'TlpAmount
        '
        Me.TlpAmount.AutoSize = True
        Me.TlpAmount.ColumnCount = 3
        Me.TlpAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAmount.Controls.Add(Me.LblDescrAmount, 0, 0)
        Me.TlpAmount.Controls.Add(Me.LblAmount, 1, 0)
        Me.TlpAmount.Controls.Add(Me.LblUmAmount, 2, 0)
        Me.TlpAmount.Location = New System.Drawing.Point(3, 236)
        Me.TlpAmount.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpAmount.Name = "TlpAmount"
        Me.TlpAmount.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpAmount.RowCount = 1
        Me.TlpAmount.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpAmount.Size = New System.Drawing.Size(151, 22)
        Me.TlpAmount.TabIndex = 15
        '
        'LblDescrAmount
        '
        Me.LblDescrAmount.AutoSize = True
        Me.LblDescrAmount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrAmount.ForeColor = System.Drawing.Color.Yellow
        Me.LblDescrAmount.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrAmount.Name = "LblDescrAmount"
        Me.LblDescrAmount.Size = New System.Drawing.Size(68, 18)
        Me.LblDescrAmount.TabIndex = 5
        Me.LblDescrAmount.Text = "Importo :"
        '
        'LblAmount
        '
        Me.LblAmount.AutoSize = True
        Me.LblAmount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAmount.ForeColor = System.Drawing.Color.Yellow
        Me.LblAmount.Location = New System.Drawing.Point(77, 2)
        Me.LblAmount.Name = "LblAmount"
        Me.LblAmount.Size = New System.Drawing.Size(48, 18)
        Me.LblAmount.TabIndex = 7
        Me.LblAmount.Text = "4,650"
        '
        'LblUmAmount
        '
        Me.LblUmAmount.AutoSize = True
        Me.LblUmAmount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmAmount.ForeColor = System.Drawing.Color.Yellow
        Me.LblUmAmount.Location = New System.Drawing.Point(131, 2)
        Me.LblUmAmount.Name = "LblUmAmount"
        Me.LblUmAmount.Size = New System.Drawing.Size(17, 18)
        Me.LblUmAmount.TabIndex = 6
        Me.LblUmAmount.Text = "€"
        '
        'TlpFreetext06
        '
        Me.TlpFreetext06.AutoSize = True
        Me.TlpFreetext06.ColumnCount = 2
        Me.TlpFreetext06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext06.Controls.Add(Me.LblFreetextHead06, 0, 0)
        Me.TlpFreetext06.Controls.Add(Me.LblFreetextText06, 1, 0)
        Me.TlpFreetext06.Location = New System.Drawing.Point(3, 368)
        Me.TlpFreetext06.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext06.Name = "TlpFreetext06"
        Me.TlpFreetext06.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext06.RowCount = 1
        Me.TlpFreetext06.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext06.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext06.TabIndex = 24
        '
        'LblFreetextHead06
        '
        Me.LblFreetextHead06.AutoSize = True
        Me.LblFreetextHead06.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead06.ForeColor = System.Drawing.Color.Violet
        Me.LblFreetextHead06.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead06.Name = "LblFreetextHead06"
        Me.LblFreetextHead06.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead06.TabIndex = 5
        Me.LblFreetextHead06.Text = "Testo Libero 6 :"
        '
        'LblFreetextText06
        '
        Me.LblFreetextText06.AutoSize = True
        Me.LblFreetextText06.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText06.ForeColor = System.Drawing.Color.Violet
        Me.LblFreetextText06.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText06.Name = "LblFreetextText06"
        Me.LblFreetextText06.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText06.TabIndex = 7
        Me.LblFreetextText06.Text = "Testo 6"
        '
        'TlpNet
        '
        Me.TlpNet.AutoSize = True
        Me.TlpNet.ColumnCount = 3
        Me.TlpNet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpNet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpNet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpNet.Controls.Add(Me.LblDescrNet, 0, 0)
        Me.TlpNet.Controls.Add(Me.LblNet, 1, 0)
        Me.TlpNet.Controls.Add(Me.LblUmNet, 2, 0)
        Me.TlpNet.Location = New System.Drawing.Point(3, 42)
        Me.TlpNet.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpNet.Name = "TlpNet"
        Me.TlpNet.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpNet.RowCount = 1
        Me.TlpNet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpNet.Size = New System.Drawing.Size(185, 22)
        Me.TlpNet.TabIndex = 14
        '
        'LblDescrNet
        '
        Me.LblDescrNet.AutoSize = True
        Me.LblDescrNet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrNet.ForeColor = System.Drawing.Color.SpringGreen
        Me.LblDescrNet.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrNet.Name = "LblDescrNet"
        Me.LblDescrNet.Size = New System.Drawing.Size(94, 18)
        Me.LblDescrNet.TabIndex = 5
        Me.LblDescrNet.Text = "Peso Netto :"
        '
        'LblNet
        '
        Me.LblNet.AutoSize = True
        Me.LblNet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNet.ForeColor = System.Drawing.Color.SpringGreen
        Me.LblNet.Location = New System.Drawing.Point(103, 2)
        Me.LblNet.Name = "LblNet"
        Me.LblNet.Size = New System.Drawing.Size(48, 18)
        Me.LblNet.TabIndex = 7
        Me.LblNet.Text = "4,650"
        '
        'LblUmNet
        '
        Me.LblUmNet.AutoSize = True
        Me.LblUmNet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmNet.ForeColor = System.Drawing.Color.SpringGreen
        Me.LblUmNet.Location = New System.Drawing.Point(157, 2)
        Me.LblUmNet.Name = "LblUmNet"
        Me.LblUmNet.Size = New System.Drawing.Size(25, 18)
        Me.LblUmNet.TabIndex = 6
        Me.LblUmNet.Text = "kg"
        '
        'TlpFreetext05
        '
        Me.TlpFreetext05.AutoSize = True
        Me.TlpFreetext05.ColumnCount = 2
        Me.TlpFreetext05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext05.Controls.Add(Me.LblFreetextHead05, 0, 0)
        Me.TlpFreetext05.Controls.Add(Me.LblFreetextText05, 1, 0)
        Me.TlpFreetext05.Location = New System.Drawing.Point(3, 346)
        Me.TlpFreetext05.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext05.Name = "TlpFreetext05"
        Me.TlpFreetext05.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext05.RowCount = 1
        Me.TlpFreetext05.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext05.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext05.TabIndex = 23
        '
        'LblFreetextHead05
        '
        Me.LblFreetextHead05.AutoSize = True
        Me.LblFreetextHead05.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead05.ForeColor = System.Drawing.Color.HotPink
        Me.LblFreetextHead05.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead05.Name = "LblFreetextHead05"
        Me.LblFreetextHead05.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead05.TabIndex = 5
        Me.LblFreetextHead05.Text = "Testo Libero 5 :"
        '
        'LblFreetextText05
        '
        Me.LblFreetextText05.AutoSize = True
        Me.LblFreetextText05.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText05.ForeColor = System.Drawing.Color.HotPink
        Me.LblFreetextText05.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText05.Name = "LblFreetextText05"
        Me.LblFreetextText05.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText05.TabIndex = 7
        Me.LblFreetextText05.Text = "Testo 5"
        '
        'TlpFreetext01
        '
        Me.TlpFreetext01.AutoSize = True
        Me.TlpFreetext01.ColumnCount = 2
        Me.TlpFreetext01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext01.Controls.Add(Me.LblFreetextHead01, 0, 0)
        Me.TlpFreetext01.Controls.Add(Me.LblFreetextText01, 1, 0)
        Me.TlpFreetext01.Location = New System.Drawing.Point(3, 258)
        Me.TlpFreetext01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext01.Name = "TlpFreetext01"
        Me.TlpFreetext01.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext01.RowCount = 1
        Me.TlpFreetext01.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext01.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext01.TabIndex = 19
        '
        'LblFreetextHead01
        '
        Me.LblFreetextHead01.AutoSize = True
        Me.LblFreetextHead01.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead01.ForeColor = System.Drawing.Color.Orange
        Me.LblFreetextHead01.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead01.Name = "LblFreetextHead01"
        Me.LblFreetextHead01.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead01.TabIndex = 5
        Me.LblFreetextHead01.Text = "Testo Libero 1 :"
        '
        'LblFreetextText01
        '
        Me.LblFreetextText01.AutoSize = True
        Me.LblFreetextText01.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText01.ForeColor = System.Drawing.Color.Orange
        Me.LblFreetextText01.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText01.Name = "LblFreetextText01"
        Me.LblFreetextText01.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText01.TabIndex = 7
        Me.LblFreetextText01.Text = "Testo 1"
        '
        'TlpFreetext04
        '
        Me.TlpFreetext04.AutoSize = True
        Me.TlpFreetext04.ColumnCount = 2
        Me.TlpFreetext04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext04.Controls.Add(Me.LblFreetextHead04, 0, 0)
        Me.TlpFreetext04.Controls.Add(Me.LblFreetextText04, 1, 0)
        Me.TlpFreetext04.Location = New System.Drawing.Point(3, 324)
        Me.TlpFreetext04.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext04.Name = "TlpFreetext04"
        Me.TlpFreetext04.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext04.RowCount = 1
        Me.TlpFreetext04.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext04.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext04.TabIndex = 22
        '
        'LblFreetextHead04
        '
        Me.LblFreetextHead04.AutoSize = True
        Me.LblFreetextHead04.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead04.ForeColor = System.Drawing.Color.OrangeRed
        Me.LblFreetextHead04.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead04.Name = "LblFreetextHead04"
        Me.LblFreetextHead04.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead04.TabIndex = 5
        Me.LblFreetextHead04.Text = "Testo Libero 4 :"
        '
        'LblFreetextText04
        '
        Me.LblFreetextText04.AutoSize = True
        Me.LblFreetextText04.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText04.ForeColor = System.Drawing.Color.OrangeRed
        Me.LblFreetextText04.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText04.Name = "LblFreetextText04"
        Me.LblFreetextText04.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText04.TabIndex = 7
        Me.LblFreetextText04.Text = "Testo 4"
        '
        'TlpUnitWeight
        '
        Me.TlpUnitWeight.AutoSize = True
        Me.TlpUnitWeight.ColumnCount = 3
        Me.TlpUnitWeight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpUnitWeight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpUnitWeight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpUnitWeight.Controls.Add(Me.LblDescrUnitWeight, 0, 0)
        Me.TlpUnitWeight.Controls.Add(Me.LblUnitWeight, 1, 0)
        Me.TlpUnitWeight.Controls.Add(Me.LblUmUnitWeight, 2, 0)
        Me.TlpUnitWeight.Location = New System.Drawing.Point(3, 64)
        Me.TlpUnitWeight.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpUnitWeight.Name = "TlpUnitWeight"
        Me.TlpUnitWeight.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpUnitWeight.RowCount = 1
        Me.TlpUnitWeight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpUnitWeight.Size = New System.Drawing.Size(220, 22)
        Me.TlpUnitWeight.TabIndex = 17
        '
        'LblDescrUnitWeight
        '
        Me.LblDescrUnitWeight.AutoSize = True
        Me.LblDescrUnitWeight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrUnitWeight.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.LblDescrUnitWeight.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrUnitWeight.Name = "LblDescrUnitWeight"
        Me.LblDescrUnitWeight.Size = New System.Drawing.Size(106, 18)
        Me.LblDescrUnitWeight.TabIndex = 5
        Me.LblDescrUnitWeight.Text = "Peso Nomin. :"
        '
        'LblUnitWeight
        '
        Me.LblUnitWeight.AutoSize = True
        Me.LblUnitWeight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnitWeight.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.LblUnitWeight.Location = New System.Drawing.Point(115, 2)
        Me.LblUnitWeight.Name = "LblUnitWeight"
        Me.LblUnitWeight.Size = New System.Drawing.Size(48, 18)
        Me.LblUnitWeight.TabIndex = 7
        Me.LblUnitWeight.Text = "4,650"
        '
        'LblUmUnitWeight
        '
        Me.LblUmUnitWeight.AutoSize = True
        Me.LblUmUnitWeight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmUnitWeight.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.LblUmUnitWeight.Location = New System.Drawing.Point(169, 2)
        Me.LblUmUnitWeight.Name = "LblUmUnitWeight"
        Me.LblUmUnitWeight.Size = New System.Drawing.Size(48, 18)
        Me.LblUmUnitWeight.TabIndex = 6
        Me.LblUmUnitWeight.Text = "kg (e)"
        '
        'TlpFreetext03
        '
        Me.TlpFreetext03.AutoSize = True
        Me.TlpFreetext03.ColumnCount = 2
        Me.TlpFreetext03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext03.Controls.Add(Me.LblFreetextHead03, 0, 0)
        Me.TlpFreetext03.Controls.Add(Me.LblFreetextText03, 1, 0)
        Me.TlpFreetext03.Location = New System.Drawing.Point(3, 302)
        Me.TlpFreetext03.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext03.Name = "TlpFreetext03"
        Me.TlpFreetext03.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext03.RowCount = 1
        Me.TlpFreetext03.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext03.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext03.TabIndex = 21
        '
        'LblFreetextHead03
        '
        Me.LblFreetextHead03.AutoSize = True
        Me.LblFreetextHead03.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead03.ForeColor = System.Drawing.Color.Tomato
        Me.LblFreetextHead03.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead03.Name = "LblFreetextHead03"
        Me.LblFreetextHead03.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead03.TabIndex = 5
        Me.LblFreetextHead03.Text = "Testo Libero 3 :"
        '
        'LblFreetextText03
        '
        Me.LblFreetextText03.AutoSize = True
        Me.LblFreetextText03.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText03.ForeColor = System.Drawing.Color.Tomato
        Me.LblFreetextText03.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText03.Name = "LblFreetextText03"
        Me.LblFreetextText03.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText03.TabIndex = 7
        Me.LblFreetextText03.Text = "Testo 3"
        '
        'TlpPrice
        '
        Me.TlpPrice.AutoSize = True
        Me.TlpPrice.ColumnCount = 3
        Me.TlpPrice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpPrice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpPrice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpPrice.Controls.Add(Me.LblDescrPrice, 0, 0)
        Me.TlpPrice.Controls.Add(Me.LblPrice, 1, 0)
        Me.TlpPrice.Controls.Add(Me.LblUmPrice, 2, 0)
        Me.TlpPrice.Location = New System.Drawing.Point(3, 214)
        Me.TlpPrice.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpPrice.Name = "TlpPrice"
        Me.TlpPrice.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpPrice.RowCount = 1
        Me.TlpPrice.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpPrice.Size = New System.Drawing.Size(138, 22)
        Me.TlpPrice.TabIndex = 18
        '
        'LblDescrPrice
        '
        Me.LblDescrPrice.AutoSize = True
        Me.LblDescrPrice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrPrice.ForeColor = System.Drawing.Color.Gold
        Me.LblDescrPrice.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrPrice.Name = "LblDescrPrice"
        Me.LblDescrPrice.Size = New System.Drawing.Size(64, 18)
        Me.LblDescrPrice.TabIndex = 5
        Me.LblDescrPrice.Text = "Prezzo :"
        '
        'LblPrice
        '
        Me.LblPrice.AutoSize = True
        Me.LblPrice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrice.ForeColor = System.Drawing.Color.Gold
        Me.LblPrice.Location = New System.Drawing.Point(73, 2)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(39, 18)
        Me.LblPrice.TabIndex = 7
        Me.LblPrice.Text = "2,30"
        '
        'LblUmPrice
        '
        Me.LblUmPrice.AutoSize = True
        Me.LblUmPrice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUmPrice.ForeColor = System.Drawing.Color.Gold
        Me.LblUmPrice.Location = New System.Drawing.Point(118, 2)
        Me.LblUmPrice.Name = "LblUmPrice"
        Me.LblUmPrice.Size = New System.Drawing.Size(17, 18)
        Me.LblUmPrice.TabIndex = 6
        Me.LblUmPrice.Text = "€"
        '
        'TlpFreetext02
        '
        Me.TlpFreetext02.AutoSize = True
        Me.TlpFreetext02.ColumnCount = 2
        Me.TlpFreetext02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpFreetext02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpFreetext02.Controls.Add(Me.LblFreetextHead02, 0, 0)
        Me.TlpFreetext02.Controls.Add(Me.LblFreetextText02, 1, 0)
        Me.TlpFreetext02.Location = New System.Drawing.Point(3, 280)
        Me.TlpFreetext02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpFreetext02.Name = "TlpFreetext02"
        Me.TlpFreetext02.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpFreetext02.RowCount = 1
        Me.TlpFreetext02.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpFreetext02.Size = New System.Drawing.Size(185, 22)
        Me.TlpFreetext02.TabIndex = 20
        '
        'LblFreetextHead02
        '
        Me.LblFreetextHead02.AutoSize = True
        Me.LblFreetextHead02.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextHead02.ForeColor = System.Drawing.Color.DarkOrange
        Me.LblFreetextHead02.Location = New System.Drawing.Point(3, 2)
        Me.LblFreetextHead02.Name = "LblFreetextHead02"
        Me.LblFreetextHead02.Size = New System.Drawing.Size(115, 18)
        Me.LblFreetextHead02.TabIndex = 5
        Me.LblFreetextHead02.Text = "Testo Libero 2 :"
        '
        'LblFreetextText02
        '
        Me.LblFreetextText02.AutoSize = True
        Me.LblFreetextText02.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFreetextText02.ForeColor = System.Drawing.Color.DarkOrange
        Me.LblFreetextText02.Location = New System.Drawing.Point(124, 2)
        Me.LblFreetextText02.Name = "LblFreetextText02"
        Me.LblFreetextText02.Size = New System.Drawing.Size(58, 18)
        Me.LblFreetextText02.TabIndex = 7
        Me.LblFreetextText02.Text = "Testo 2"
        '
        'TlpProduct
        '
        Me.TlpProduct.AutoSize = True
        Me.TlpProduct.ColumnCount = 3
        Me.TlpProduct.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpProduct.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpProduct.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpProduct.Controls.Add(Me.LblDescrProduct, 0, 0)
        Me.TlpProduct.Controls.Add(Me.LblProductName, 1, 0)
        Me.TlpProduct.Controls.Add(Me.LblCategoryName, 2, 0)
        Me.TlpProduct.Location = New System.Drawing.Point(3, 130)
        Me.TlpProduct.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpProduct.Name = "TlpProduct"
        Me.TlpProduct.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpProduct.RowCount = 1
        Me.TlpProduct.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpProduct.Size = New System.Drawing.Size(245, 22)
        Me.TlpProduct.TabIndex = 15
        '
        'LblDescrProduct
        '
        Me.LblDescrProduct.AutoSize = True
        Me.LblDescrProduct.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrProduct.ForeColor = System.Drawing.Color.GreenYellow
        Me.LblDescrProduct.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrProduct.Name = "LblDescrProduct"
        Me.LblDescrProduct.Size = New System.Drawing.Size(76, 18)
        Me.LblDescrProduct.TabIndex = 5
        Me.LblDescrProduct.Text = "Prodotto :"
        '
        'LblProductName
        '
        Me.LblProductName.AutoSize = True
        Me.LblProductName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProductName.ForeColor = System.Drawing.Color.GreenYellow
        Me.LblProductName.Location = New System.Drawing.Point(85, 2)
        Me.LblProductName.Name = "LblProductName"
        Me.LblProductName.Size = New System.Drawing.Size(83, 18)
        Me.LblProductName.TabIndex = 7
        Me.LblProductName.Text = "MEZZENA"
        '
        'LblCategoryName
        '
        Me.LblCategoryName.AutoSize = True
        Me.LblCategoryName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCategoryName.ForeColor = System.Drawing.Color.GreenYellow
        Me.LblCategoryName.Location = New System.Drawing.Point(174, 2)
        Me.LblCategoryName.Name = "LblCategoryName"
        Me.LblCategoryName.Size = New System.Drawing.Size(68, 18)
        Me.LblCategoryName.TabIndex = 6
        Me.LblCategoryName.Text = "BOVINO"
        '
        'TlpCustomer
        '
        Me.TlpCustomer.AutoSize = True
        Me.TlpCustomer.ColumnCount = 2
        Me.TlpCustomer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpCustomer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCustomer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpCustomer.Controls.Add(Me.LblDescrCustomer, 0, 0)
        Me.TlpCustomer.Controls.Add(Me.LblCustomerName, 1, 0)
        Me.TlpCustomer.Location = New System.Drawing.Point(3, 108)
        Me.TlpCustomer.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TlpCustomer.Name = "TlpCustomer"
        Me.TlpCustomer.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.TlpCustomer.RowCount = 1
        Me.TlpCustomer.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpCustomer.Size = New System.Drawing.Size(214, 22)
        Me.TlpCustomer.TabIndex = 15
        '
        'LblDescrCustomer
        '
        Me.LblDescrCustomer.AutoSize = True
        Me.LblDescrCustomer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrCustomer.ForeColor = System.Drawing.Color.YellowGreen
        Me.LblDescrCustomer.Location = New System.Drawing.Point(3, 2)
        Me.LblDescrCustomer.Name = "LblDescrCustomer"
        Me.LblDescrCustomer.Size = New System.Drawing.Size(132, 18)
        Me.LblDescrCustomer.TabIndex = 5
        Me.LblDescrCustomer.Text = "Cliente/Fornitore :"
        '
        'LblCustomerName
        '
        Me.LblCustomerName.AutoSize = True
        Me.LblCustomerName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerName.ForeColor = System.Drawing.Color.YellowGreen
        Me.LblCustomerName.Location = New System.Drawing.Point(141, 2)
        Me.LblCustomerName.Name = "LblCustomerName"
        Me.LblCustomerName.Size = New System.Drawing.Size(70, 18)
        Me.LblCustomerName.TabIndex = 7
        Me.LblCustomerName.Text = "BIANCHI"
        '
        'GrbTransaction
        '
        Me.GrbTransaction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbTransaction.Controls.Add(Me.Panel2)
        Me.GrbTransaction.Location = New System.Drawing.Point(11, 6)
        Me.GrbTransaction.Name = "GrbTransaction"
        Me.GrbTransaction.Size = New System.Drawing.Size(310, 39)
        Me.GrbTransaction.TabIndex = 0
        Me.GrbTransaction.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Controls.Add(Me.FlpTransaction)
        Me.Panel2.Controls.Add(Me.BtnUp)
        Me.Panel2.Controls.Add(Me.BtnDown)
        Me.Panel2.Location = New System.Drawing.Point(3, 9)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(304, 26)
        Me.Panel2.TabIndex = 0
        '
        'FlpTransaction
        '
        Me.FlpTransaction.Controls.Add(Me.LblDescrCountRecord)
        Me.FlpTransaction.Controls.Add(Me.TxbCountRecord)
        Me.FlpTransaction.Controls.Add(Me.LblDescrNumRecords)
        Me.FlpTransaction.Controls.Add(Me.LblNumRecords)
        Me.FlpTransaction.ForeColor = System.Drawing.Color.White
        Me.FlpTransaction.Location = New System.Drawing.Point(70, 4)
        Me.FlpTransaction.Name = "FlpTransaction"
        Me.FlpTransaction.Size = New System.Drawing.Size(225, 18)
        Me.FlpTransaction.TabIndex = 4
        '
        'LblDescrCountRecord
        '
        Me.LblDescrCountRecord.AutoSize = True
        Me.LblDescrCountRecord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrCountRecord.Location = New System.Drawing.Point(3, 0)
        Me.LblDescrCountRecord.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LblDescrCountRecord.Name = "LblDescrCountRecord"
        Me.LblDescrCountRecord.Size = New System.Drawing.Size(58, 18)
        Me.LblDescrCountRecord.TabIndex = 4
        Me.LblDescrCountRecord.Text = "Pesata"
        '
        'TxbCountRecord
        '
        Me.TxbCountRecord.BackColor = System.Drawing.Color.DarkGray
        Me.TxbCountRecord.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCountRecord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbCountRecord.ForeColor = System.Drawing.Color.White
        Me.TxbCountRecord.Location = New System.Drawing.Point(61, 0)
        Me.TxbCountRecord.Margin = New System.Windows.Forms.Padding(0)
        Me.TxbCountRecord.Name = "TxbCountRecord"
        Me.TxbCountRecord.Size = New System.Drawing.Size(50, 19)
        Me.TxbCountRecord.TabIndex = 15
        Me.TxbCountRecord.Text = "0"
        Me.TxbCountRecord.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblDescrNumRecords
        '
        Me.LblDescrNumRecords.AutoSize = True
        Me.LblDescrNumRecords.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescrNumRecords.Location = New System.Drawing.Point(111, 0)
        Me.LblDescrNumRecords.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrNumRecords.Name = "LblDescrNumRecords"
        Me.LblDescrNumRecords.Size = New System.Drawing.Size(21, 18)
        Me.LblDescrNumRecords.TabIndex = 14
        Me.LblDescrNumRecords.Text = "di"
        '
        'LblNumRecords
        '
        Me.LblNumRecords.AutoSize = True
        Me.LblNumRecords.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumRecords.Location = New System.Drawing.Point(138, 0)
        Me.LblNumRecords.Name = "LblNumRecords"
        Me.LblNumRecords.Size = New System.Drawing.Size(17, 18)
        Me.LblNumRecords.TabIndex = 14
        Me.LblNumRecords.Text = "0"
        '
        'BtnUp
        '
        Me.BtnUp.BackgroundImage = Global.PC_Trace.My.Resources.Resources.WhiteArrowSX_normal
        Me.BtnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUp.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnUp.FlatAppearance.BorderSize = 0
        Me.BtnUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGray
        Me.BtnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.BtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp.Location = New System.Drawing.Point(1, 0)
        Me.BtnUp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(26, 26)
        Me.BtnUp.TabIndex = 2
        Me.BtnUp.UseVisualStyleBackColor = True
        '
        'BtnDown
        '
        Me.BtnDown.BackgroundImage = Global.PC_Trace.My.Resources.Resources.WhiteArrowDX_normal
        Me.BtnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDown.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnDown.FlatAppearance.BorderSize = 0
        Me.BtnDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGray
        Me.BtnDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.BtnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDown.Location = New System.Drawing.Point(35, 0)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(26, 26)
        Me.BtnDown.TabIndex = 3
        Me.BtnDown.UseVisualStyleBackColor = True
        '
        'PnlBorderLeft
        '
        Me.PnlBorderLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlBorderLeft.ForeColor = System.Drawing.Color.White
        Me.PnlBorderLeft.Location = New System.Drawing.Point(0, 0)
        Me.PnlBorderLeft.Name = "PnlBorderLeft"
        Me.PnlBorderLeft.Size = New System.Drawing.Size(2, 545)
        Me.PnlBorderLeft.TabIndex = 11
        '
        'PnlBorderRight
        '
        Me.PnlBorderRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlBorderRight.ForeColor = System.Drawing.Color.White
        Me.PnlBorderRight.Location = New System.Drawing.Point(790, 0)
        Me.PnlBorderRight.Name = "PnlBorderRight"
        Me.PnlBorderRight.Size = New System.Drawing.Size(2, 545)
        Me.PnlBorderRight.TabIndex = 12
        '
        'PnlBorderBottom
        '
        Me.PnlBorderBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlBorderBottom.ForeColor = System.Drawing.Color.White
        Me.PnlBorderBottom.Location = New System.Drawing.Point(0, 546)
        Me.PnlBorderBottom.Name = "PnlBorderBottom"
        Me.PnlBorderBottom.Size = New System.Drawing.Size(792, 3)
        Me.PnlBorderBottom.TabIndex = 13
        '
        'TimerApplication
        '
        Me.TimerApplication.Interval = 50
        '
        'PnlAnimationScale
        '
        Me.PnlAnimationScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlAnimationScale.Controls.Add(Me.BtnAnimationScale)
        Me.PnlAnimationScale.Controls.Add(Me.GrbAnimationScale)
        Me.PnlAnimationScale.ForeColor = System.Drawing.Color.White
        Me.PnlAnimationScale.Location = New System.Drawing.Point(635, 466)
        Me.PnlAnimationScale.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PnlAnimationScale.Name = "PnlAnimationScale"
        Me.PnlAnimationScale.Size = New System.Drawing.Size(145, 64)
        Me.PnlAnimationScale.TabIndex = 15
        Me.PnlAnimationScale.Visible = False
        '
        'BtnAnimationScale
        '
        Me.BtnAnimationScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnimationScale.BackgroundImage = CType(resources.GetObject("BtnAnimationScale.BackgroundImage"), System.Drawing.Image)
        Me.BtnAnimationScale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnAnimationScale.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnAnimationScale.FlatAppearance.BorderSize = 0
        Me.BtnAnimationScale.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.BtnAnimationScale.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnAnimationScale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAnimationScale.Location = New System.Drawing.Point(127, 0)
        Me.BtnAnimationScale.Name = "BtnAnimationScale"
        Me.BtnAnimationScale.Size = New System.Drawing.Size(18, 18)
        Me.BtnAnimationScale.TabIndex = 1
        Me.BtnAnimationScale.UseVisualStyleBackColor = True
        '
        'GrbAnimationScale
        '
        Me.GrbAnimationScale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbAnimationScale.Controls.Add(Me.LblAnimationScaleName)
        Me.GrbAnimationScale.Controls.Add(Me.LblAnimationScaleNet)
        Me.GrbAnimationScale.Controls.Add(Me.LblAnimationScaleUm)
        Me.GrbAnimationScale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrbAnimationScale.Location = New System.Drawing.Point(4, 3)
        Me.GrbAnimationScale.Name = "GrbAnimationScale"
        Me.GrbAnimationScale.Size = New System.Drawing.Size(133, 58)
        Me.GrbAnimationScale.TabIndex = 0
        Me.GrbAnimationScale.TabStop = False
        '
        'LblAnimationScaleName
        '
        Me.LblAnimationScaleName.AutoEllipsis = True
        Me.LblAnimationScaleName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnimationScaleName.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblAnimationScaleName.Location = New System.Drawing.Point(2, 11)
        Me.LblAnimationScaleName.Name = "LblAnimationScaleName"
        Me.LblAnimationScaleName.Size = New System.Drawing.Size(129, 16)
        Me.LblAnimationScaleName.TabIndex = 15
        Me.LblAnimationScaleName.Text = "ANIMATION"
        Me.LblAnimationScaleName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblAnimationScaleNet
        '
        Me.LblAnimationScaleNet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAnimationScaleNet.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnimationScaleNet.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblAnimationScaleNet.Location = New System.Drawing.Point(2, 24)
        Me.LblAnimationScaleNet.Name = "LblAnimationScaleNet"
        Me.LblAnimationScaleNet.Size = New System.Drawing.Size(100, 30)
        Me.LblAnimationScaleNet.TabIndex = 0
        Me.LblAnimationScaleNet.Text = "500.000"
        Me.LblAnimationScaleNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnimationScaleUm
        '
        Me.LblAnimationScaleUm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAnimationScaleUm.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnimationScaleUm.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LblAnimationScaleUm.Location = New System.Drawing.Point(95, 25)
        Me.LblAnimationScaleUm.Name = "LblAnimationScaleUm"
        Me.LblAnimationScaleUm.Size = New System.Drawing.Size(35, 30)
        Me.LblAnimationScaleUm.TabIndex = 15
        Me.LblAnimationScaleUm.Text = "kg"
        Me.LblAnimationScaleUm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CategoriesBindingSource
        '
        Me.CategoriesBindingSource.DataMember = "Categories"
        Me.CategoriesBindingSource.DataSource = Me.DataSetMain
        '
        'CategoriesTableAdapter
        '
        Me.CategoriesTableAdapter.ClearBeforeFill = True
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.DataSetMain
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
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.DataSetMain
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.DataSetMain
        Me.TransactionsBindingSource.Filter = ""
        Me.TransactionsBindingSource.Sort = ""
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'DevicesBindingSource
        '
        Me.DevicesBindingSource.DataMember = "Devices"
        Me.DevicesBindingSource.DataSource = Me.DataSetMain
        '
        'DevicesTableAdapter
        '
        Me.DevicesTableAdapter.ClearBeforeFill = True
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(792, 570)
        Me.Controls.Add(Me.PnlAnimationScale)
        Me.Controls.Add(Me.PnlBorderBottom)
        Me.Controls.Add(Me.PnlBorderRight)
        Me.Controls.Add(Me.PnlBorderLeft)
        Me.Controls.Add(Me.TlpMain)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.MinimumSize = New System.Drawing.Size(795, 558)
        Me.Name = "FormMain"
        Me.Text = "FormMain"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.TlpMain.ResumeLayout(False)
        Me.TlpMain.PerformLayout()
        Me.TlpScale.ResumeLayout(False)
        Me.TlpScale.PerformLayout()
        Me.FlpScaleList.ResumeLayout(False)
        Me.PnlScale1.ResumeLayout(False)
        Me.GrbScale1.ResumeLayout(False)
        Me.PnlScale2.ResumeLayout(False)
        Me.GrbScale2.ResumeLayout(False)
        Me.PnlScale3.ResumeLayout(False)
        Me.GrbScale3.ResumeLayout(False)
        Me.PnlScale4.ResumeLayout(False)
        Me.GrbScale4.ResumeLayout(False)
        Me.PnlScale5.ResumeLayout(False)
        Me.GrbScale5.ResumeLayout(False)
        Me.PnlScale6.ResumeLayout(False)
        Me.GrbScale6.ResumeLayout(False)
        Me.PnlScale7.ResumeLayout(False)
        Me.GrbScale7.ResumeLayout(False)
        Me.PnlScale8.ResumeLayout(False)
        Me.GrbScale8.ResumeLayout(False)
        Me.PnlScale9.ResumeLayout(False)
        Me.GrbScale9.ResumeLayout(False)
        Me.TlpCurrentScale.ResumeLayout(False)
        Me.PnlCurrentScale.ResumeLayout(False)
        Me.GrbCurrentScale.ResumeLayout(False)
        Me.GrbCurrentScale.PerformLayout()
        Me.TlpAmountScale.ResumeLayout(False)
        Me.TlpAmountScale.PerformLayout()
        Me.TlpTareScale.ResumeLayout(False)
        Me.TlpPriceScale.ResumeLayout(False)
        Me.TlpPriceScale.PerformLayout()
        Me.PnlMainTransaction.ResumeLayout(False)
        Me.PnlTransaction.ResumeLayout(False)
        Me.PnlTransaction.PerformLayout()
        Me.TlpTransaction.ResumeLayout(False)
        Me.TlpTransaction.PerformLayout()
        Me.PnlInOut.ResumeLayout(False)
        Me.PnlInOut.PerformLayout()
        CType(Me.PicInOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpFreetext10.ResumeLayout(False)
        Me.TlpFreetext10.PerformLayout()
        Me.TlpDate.ResumeLayout(False)
        Me.TlpDate.PerformLayout()
        Me.TlpFreetext09.ResumeLayout(False)
        Me.TlpFreetext09.PerformLayout()
        Me.TlpQuantity.ResumeLayout(False)
        Me.TlpQuantity.PerformLayout()
        Me.TlpFreetext08.ResumeLayout(False)
        Me.TlpFreetext08.PerformLayout()
        Me.TlpTare.ResumeLayout(False)
        Me.TlpTare.PerformLayout()
        Me.TlpFreetext07.ResumeLayout(False)
        Me.TlpFreetext07.PerformLayout()
        Me.TlpAmount.ResumeLayout(False)
        Me.TlpAmount.PerformLayout()
        Me.TlpFreetext06.ResumeLayout(False)
        Me.TlpFreetext06.PerformLayout()
        Me.TlpNet.ResumeLayout(False)
        Me.TlpNet.PerformLayout()
        Me.TlpFreetext05.ResumeLayout(False)
        Me.TlpFreetext05.PerformLayout()
        Me.TlpFreetext01.ResumeLayout(False)
        Me.TlpFreetext01.PerformLayout()
        Me.TlpFreetext04.ResumeLayout(False)
        Me.TlpFreetext04.PerformLayout()
        Me.TlpUnitWeight.ResumeLayout(False)
        Me.TlpUnitWeight.PerformLayout()
        Me.TlpFreetext03.ResumeLayout(False)
        Me.TlpFreetext03.PerformLayout()
        Me.TlpPrice.ResumeLayout(False)
        Me.TlpPrice.PerformLayout()
        Me.TlpFreetext02.ResumeLayout(False)
        Me.TlpFreetext02.PerformLayout()
        Me.TlpProduct.ResumeLayout(False)
        Me.TlpProduct.PerformLayout()
        Me.TlpCustomer.ResumeLayout(False)
        Me.TlpCustomer.PerformLayout()
        Me.GrbTransaction.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.FlpTransaction.ResumeLayout(False)
        Me.FlpTransaction.PerformLayout()
        Me.PnlAnimationScale.ResumeLayout(False)
        Me.GrbAnimationScale.ResumeLayout(False)
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreetextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
