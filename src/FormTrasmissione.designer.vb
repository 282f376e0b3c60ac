Partial Class FormTrasmissione
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mai nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTrasmissione))
        Me.TimerShow = New System.Windows.Forms.Timer(Me.components)
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.GrbMain = New System.Windows.Forms.GroupBox()
        Me.FlpMain = New System.Windows.Forms.FlowLayoutPanel()
        Me.PnlScale1 = New System.Windows.Forms.Panel()
        Me.TlpStatus1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName1 = New System.Windows.Forms.Label()
        Me.LblDescrTime1 = New System.Windows.Forms.Label()
        Me.LblTime1 = New System.Windows.Forms.Label()
        Me.LblPercentBar1 = New System.Windows.Forms.Label()
        Me.LblDescrBar1 = New System.Windows.Forms.Label()
        Me.LblDescrComplete1 = New System.Windows.Forms.Label()
        Me.TlpRecord1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord1 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission1 = New System.Windows.Forms.Label()
        Me.TlpSubBar1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar1 = New System.Windows.Forms.Label()
        Me.TlpBar1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar1 = New System.Windows.Forms.Label()
        Me.LblBar1 = New System.Windows.Forms.Label()
        Me.PnlScale2 = New System.Windows.Forms.Panel()
        Me.TlpStatus2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName2 = New System.Windows.Forms.Label()
        Me.LblDescrTime2 = New System.Windows.Forms.Label()
        Me.LblTime2 = New System.Windows.Forms.Label()
        Me.LblPercentBar2 = New System.Windows.Forms.Label()
        Me.LblDescrBar2 = New System.Windows.Forms.Label()
        Me.LblDescrComplete2 = New System.Windows.Forms.Label()
        Me.TlpRecord2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord2 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission2 = New System.Windows.Forms.Label()
        Me.TlpSubBar2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar2 = New System.Windows.Forms.Label()
        Me.TlpBar2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar2 = New System.Windows.Forms.Label()
        Me.LblBar2 = New System.Windows.Forms.Label()
        Me.PnlScale3 = New System.Windows.Forms.Panel()
        Me.TlpStatus3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName3 = New System.Windows.Forms.Label()
        Me.LblDescrTime3 = New System.Windows.Forms.Label()
        Me.LblTime3 = New System.Windows.Forms.Label()
        Me.LblPercentBar3 = New System.Windows.Forms.Label()
        Me.LblDescrBar3 = New System.Windows.Forms.Label()
        Me.LblDescrComplete3 = New System.Windows.Forms.Label()
        Me.TlpRecord3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord3 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission3 = New System.Windows.Forms.Label()
        Me.TlpSubBar3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar3 = New System.Windows.Forms.Label()
        Me.TlpBar3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar3 = New System.Windows.Forms.Label()
        Me.LblBar3 = New System.Windows.Forms.Label()
        Me.PnlScale4 = New System.Windows.Forms.Panel()
        Me.TlpStatus4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName4 = New System.Windows.Forms.Label()
        Me.LblDescrTime4 = New System.Windows.Forms.Label()
        Me.LblTime4 = New System.Windows.Forms.Label()
        Me.LblPercentBar4 = New System.Windows.Forms.Label()
        Me.LblDescrBar4 = New System.Windows.Forms.Label()
        Me.LblDescrComplete4 = New System.Windows.Forms.Label()
        Me.TlpRecord4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord4 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission4 = New System.Windows.Forms.Label()
        Me.TlpSubBar4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar4 = New System.Windows.Forms.Label()
        Me.TlpBar4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar4 = New System.Windows.Forms.Label()
        Me.LblBar4 = New System.Windows.Forms.Label()
        Me.PnlScale5 = New System.Windows.Forms.Panel()
        Me.TlpStatus5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName5 = New System.Windows.Forms.Label()
        Me.LblDescrTime5 = New System.Windows.Forms.Label()
        Me.LblTime5 = New System.Windows.Forms.Label()
        Me.LblPercentBar5 = New System.Windows.Forms.Label()
        Me.LblDescrBar5 = New System.Windows.Forms.Label()
        Me.LblDescrComplete5 = New System.Windows.Forms.Label()
        Me.TlpRecord5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord5 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission5 = New System.Windows.Forms.Label()
        Me.TlpSubBar5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar5 = New System.Windows.Forms.Label()
        Me.TlpBar5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar5 = New System.Windows.Forms.Label()
        Me.LblBar5 = New System.Windows.Forms.Label()
        Me.PnlScale6 = New System.Windows.Forms.Panel()
        Me.TlpStatus6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName6 = New System.Windows.Forms.Label()
        Me.LblDescrTime6 = New System.Windows.Forms.Label()
        Me.LblTime6 = New System.Windows.Forms.Label()
        Me.LblPercentBar6 = New System.Windows.Forms.Label()
        Me.LblDescrBar6 = New System.Windows.Forms.Label()
        Me.LblDescrComplete6 = New System.Windows.Forms.Label()
        Me.TlpRecord6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord6 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission6 = New System.Windows.Forms.Label()
        Me.TlpSubBar6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar6 = New System.Windows.Forms.Label()
        Me.TlpBar6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar6 = New System.Windows.Forms.Label()
        Me.LblBar6 = New System.Windows.Forms.Label()
        Me.PnlScale7 = New System.Windows.Forms.Panel()
        Me.TlpStatus7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName7 = New System.Windows.Forms.Label()
        Me.LblDescrTime7 = New System.Windows.Forms.Label()
        Me.LblTime7 = New System.Windows.Forms.Label()
        Me.LblPercentBar7 = New System.Windows.Forms.Label()
        Me.LblDescrBar7 = New System.Windows.Forms.Label()
        Me.LblDescrComplete7 = New System.Windows.Forms.Label()
        Me.TlpRecord7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord7 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission7 = New System.Windows.Forms.Label()
        Me.TlpSubBar7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar7 = New System.Windows.Forms.Label()
        Me.TlpBar7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar7 = New System.Windows.Forms.Label()
        Me.LblBar7 = New System.Windows.Forms.Label()
        Me.PnlScale8 = New System.Windows.Forms.Panel()
        Me.TlpStatus8 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName8 = New System.Windows.Forms.Label()
        Me.LblDescrTime8 = New System.Windows.Forms.Label()
        Me.LblTime8 = New System.Windows.Forms.Label()
        Me.LblPercentBar8 = New System.Windows.Forms.Label()
        Me.LblDescrBar8 = New System.Windows.Forms.Label()
        Me.LblDescrComplete8 = New System.Windows.Forms.Label()
        Me.TlpRecord8 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord8 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission8 = New System.Windows.Forms.Label()
        Me.TlpSubBar8 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar8 = New System.Windows.Forms.Label()
        Me.TlpBar8 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar8 = New System.Windows.Forms.Label()
        Me.LblBar8 = New System.Windows.Forms.Label()
        Me.PnlScale9 = New System.Windows.Forms.Panel()
        Me.TlpStatus9 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScaleName9 = New System.Windows.Forms.Label()
        Me.LblDescrTime9 = New System.Windows.Forms.Label()
        Me.LblTime9 = New System.Windows.Forms.Label()
        Me.LblPercentBar9 = New System.Windows.Forms.Label()
        Me.LblDescrBar9 = New System.Windows.Forms.Label()
        Me.LblDescrComplete9 = New System.Windows.Forms.Label()
        Me.TlpRecord9 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecord9 = New System.Windows.Forms.Label()
        Me.LblDecsrTransmission9 = New System.Windows.Forms.Label()
        Me.TlpSubBar9 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSubBar9 = New System.Windows.Forms.Label()
        Me.TlpBar9 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTickBar9 = New System.Windows.Forms.Label()
        Me.LblBar9 = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.GrbMain.SuspendLayout()
        Me.FlpMain.SuspendLayout()
        Me.PnlScale1.SuspendLayout()
        Me.TlpStatus1.SuspendLayout()
        Me.TlpRecord1.SuspendLayout()
        Me.TlpSubBar1.SuspendLayout()
        Me.TlpBar1.SuspendLayout()
        Me.PnlScale2.SuspendLayout()
        Me.TlpStatus2.SuspendLayout()
        Me.TlpRecord2.SuspendLayout()
        Me.TlpSubBar2.SuspendLayout()
        Me.TlpBar2.SuspendLayout()
        Me.PnlScale3.SuspendLayout()
        Me.TlpStatus3.SuspendLayout()
        Me.TlpRecord3.SuspendLayout()
        Me.TlpSubBar3.SuspendLayout()
        Me.TlpBar3.SuspendLayout()
        Me.PnlScale4.SuspendLayout()
        Me.TlpStatus4.SuspendLayout()
        Me.TlpRecord4.SuspendLayout()
        Me.TlpSubBar4.SuspendLayout()
        Me.TlpBar4.SuspendLayout()
        Me.PnlScale5.SuspendLayout()
        Me.TlpStatus5.SuspendLayout()
        Me.TlpRecord5.SuspendLayout()
        Me.TlpSubBar5.SuspendLayout()
        Me.TlpBar5.SuspendLayout()
        Me.PnlScale6.SuspendLayout()
        Me.TlpStatus6.SuspendLayout()
        Me.TlpRecord6.SuspendLayout()
        Me.TlpSubBar6.SuspendLayout()
        Me.TlpBar6.SuspendLayout()
        Me.PnlScale7.SuspendLayout()
        Me.TlpStatus7.SuspendLayout()
        Me.TlpRecord7.SuspendLayout()
        Me.TlpSubBar7.SuspendLayout()
        Me.TlpBar7.SuspendLayout()
        Me.PnlScale8.SuspendLayout()
        Me.TlpStatus8.SuspendLayout()
        Me.TlpRecord8.SuspendLayout()
        Me.TlpSubBar8.SuspendLayout()
        Me.TlpBar8.SuspendLayout()
        Me.PnlScale9.SuspendLayout()
        Me.TlpStatus9.SuspendLayout()
        Me.TlpRecord9.SuspendLayout()
        Me.TlpSubBar9.SuspendLayout()
        Me.TlpBar9.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerShow
        '
        Me.TimerShow.Enabled = True
        Me.TimerShow.Interval = 50
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnClose.BackgroundImage = CType(resources.GetObject("BtnClose.BackgroundImage"), System.Drawing.Image)
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Location = New System.Drawing.Point(751, 8)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(21, 22)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.TabStop = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'GrbMain
        '
        Me.GrbMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GrbMain.Controls.Add(Me.FlpMain)
        Me.GrbMain.Location = New System.Drawing.Point(31, 15)
        Me.GrbMain.Name = "GrbMain"
        Me.GrbMain.Padding = New System.Windows.Forms.Padding(9, 0, 3, 3)
        Me.GrbMain.Size = New System.Drawing.Size(730, 522)
        Me.GrbMain.TabIndex = 2
        Me.GrbMain.TabStop = False
        '
        'FlpMain
        '
        Me.FlpMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlpMain.Controls.Add(Me.PnlScale1)
        Me.FlpMain.Controls.Add(Me.PnlScale2)
        Me.FlpMain.Controls.Add(Me.PnlScale3)
        Me.FlpMain.Controls.Add(Me.PnlScale4)
        Me.FlpMain.Controls.Add(Me.PnlScale5)
        Me.FlpMain.Controls.Add(Me.PnlScale6)
        Me.FlpMain.Controls.Add(Me.PnlScale7)
        Me.FlpMain.Controls.Add(Me.PnlScale8)
        Me.FlpMain.Controls.Add(Me.PnlScale9)
        Me.FlpMain.Location = New System.Drawing.Point(3, 20)
        Me.FlpMain.Name = "FlpMain"
        Me.FlpMain.Size = New System.Drawing.Size(725, 500)
        Me.FlpMain.TabIndex = 0
        '
        'PnlScale1
        '
        Me.PnlScale1.Controls.Add(Me.TlpStatus1)
        Me.PnlScale1.Controls.Add(Me.TlpRecord1)
        Me.PnlScale1.Controls.Add(Me.TlpSubBar1)
        Me.PnlScale1.Controls.Add(Me.TlpBar1)
        Me.PnlScale1.Location = New System.Drawing.Point(0, 0)
        Me.PnlScale1.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale1.Name = "PnlScale1"
        Me.PnlScale1.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale1.TabIndex = 0
        '
        'TlpStatus1
        '
        Me.TlpStatus1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus1.ColumnCount = 8
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus1.Controls.Add(Me.LblScaleName1, 1, 0)
        Me.TlpStatus1.Controls.Add(Me.LblDescrTime1, 6, 0)
        Me.TlpStatus1.Controls.Add(Me.LblTime1, 5, 0)
        Me.TlpStatus1.Controls.Add(Me.LblPercentBar1, 3, 0)
        Me.TlpStatus1.Controls.Add(Me.LblDescrBar1, 2, 0)
        Me.TlpStatus1.Controls.Add(Me.LblDescrComplete1, 4, 0)
        Me.TlpStatus1.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus1.Name = "TlpStatus1"
        Me.TlpStatus1.RowCount = 1
        Me.TlpStatus1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus1.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus1.TabIndex = 17
        '
        'LblScaleName1
        '
        Me.LblScaleName1.AutoSize = True
        Me.LblScaleName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName1.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName1.Name = "LblScaleName1"
        Me.LblScaleName1.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName1.TabIndex = 5
        Me.LblScaleName1.Text = "Bilancia 1"
        '
        'LblDescrTime1
        '
        Me.LblDescrTime1.AutoSize = True
        Me.LblDescrTime1.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime1.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime1.Name = "LblDescrTime1"
        Me.LblDescrTime1.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime1.TabIndex = 4
        Me.LblDescrTime1.Text = "al termine dell'operazione..."
        '
        'LblTime1
        '
        Me.LblTime1.AutoSize = True
        Me.LblTime1.ForeColor = System.Drawing.Color.White
        Me.LblTime1.Location = New System.Drawing.Point(474, 0)
        Me.LblTime1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime1.Name = "LblTime1"
        Me.LblTime1.Size = New System.Drawing.Size(68, 12)
        Me.LblTime1.TabIndex = 9
        Me.LblTime1.Text = "10 secondi"
        Me.LblTime1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar1
        '
        Me.LblPercentBar1.AutoSize = True
        Me.LblPercentBar1.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar1.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar1.Name = "LblPercentBar1"
        Me.LblPercentBar1.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar1.TabIndex = 9
        Me.LblPercentBar1.Text = "100%"
        Me.LblPercentBar1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar1
        '
        Me.LblDescrBar1.AutoSize = True
        Me.LblDescrBar1.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar1.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar1.Name = "LblDescrBar1"
        Me.LblDescrBar1.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar1.TabIndex = 4
        Me.LblDescrBar1.Text = "stato complessivo :"
        '
        'LblDescrComplete1
        '
        Me.LblDescrComplete1.AutoEllipsis = True
        Me.LblDescrComplete1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete1.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete1.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete1.Name = "LblDescrComplete1"
        Me.LblDescrComplete1.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete1.TabIndex = 10
        Me.LblDescrComplete1.Text = "completato..."
        '
        'TlpRecord1
        '
        Me.TlpRecord1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord1.ColumnCount = 3
        Me.TlpRecord1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord1.Controls.Add(Me.LblRecord1, 1, 0)
        Me.TlpRecord1.Controls.Add(Me.LblDecsrTransmission1, 2, 0)
        Me.TlpRecord1.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord1.Name = "TlpRecord1"
        Me.TlpRecord1.RowCount = 1
        Me.TlpRecord1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord1.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord1.TabIndex = 18
        '
        'LblRecord1
        '
        Me.LblRecord1.AutoSize = True
        Me.LblRecord1.ForeColor = System.Drawing.Color.White
        Me.LblRecord1.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord1.Name = "LblRecord1"
        Me.LblRecord1.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord1.TabIndex = 7
        Me.LblRecord1.Text = "Prodotto"
        '
        'LblDecsrTransmission1
        '
        Me.LblDecsrTransmission1.AutoEllipsis = True
        Me.LblDecsrTransmission1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission1.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission1.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission1.Name = "LblDecsrTransmission1"
        Me.LblDecsrTransmission1.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission1.TabIndex = 10
        Me.LblDecsrTransmission1.Text = "in corso..."
        '
        'TlpSubBar1
        '
        Me.TlpSubBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar1.ColumnCount = 3
        Me.TlpSubBar1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar1.Controls.Add(Me.LblSubBar1, 1, 0)
        Me.TlpSubBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar1.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar1.Name = "TlpSubBar1"
        Me.TlpSubBar1.RowCount = 1
        Me.TlpSubBar1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar1.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar1.TabIndex = 16
        '
        'LblSubBar1
        '
        Me.LblSubBar1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar1.AutoSize = True
        Me.LblSubBar1.ForeColor = System.Drawing.Color.White
        Me.LblSubBar1.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar1.Name = "LblSubBar1"
        Me.LblSubBar1.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar1.TabIndex = 0
        Me.LblSubBar1.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar1
        '
        Me.TlpBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar1.ColumnCount = 3
        Me.TlpBar1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar1.Controls.Add(Me.LblTickBar1, 2, 0)
        Me.TlpBar1.Controls.Add(Me.LblBar1, 1, 0)
        Me.TlpBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar1.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar1.Name = "TlpBar1"
        Me.TlpBar1.RowCount = 1
        Me.TlpBar1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar1.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar1.TabIndex = 15
        '
        'LblTickBar1
        '
        Me.LblTickBar1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar1.AutoSize = True
        Me.LblTickBar1.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar1.ForeColor = System.Drawing.Color.White
        Me.LblTickBar1.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar1.Name = "LblTickBar1"
        Me.LblTickBar1.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar1.TabIndex = 1
        Me.LblTickBar1.Text = "/"
        Me.LblTickBar1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar1
        '
        Me.LblBar1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar1.AutoSize = True
        Me.LblBar1.ForeColor = System.Drawing.Color.White
        Me.LblBar1.Location = New System.Drawing.Point(9, 5)
        Me.LblBar1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar1.Name = "LblBar1"
        Me.LblBar1.Size = New System.Drawing.Size(685, 13)
        Me.LblBar1.TabIndex = 0
        Me.LblBar1.Text = "================================================================================" & _
            "================================="
        Me.LblBar1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale2
        '
        Me.PnlScale2.Controls.Add(Me.TlpStatus2)
        Me.PnlScale2.Controls.Add(Me.TlpRecord2)
        Me.PnlScale2.Controls.Add(Me.TlpSubBar2)
        Me.PnlScale2.Controls.Add(Me.TlpBar2)
        Me.PnlScale2.Location = New System.Drawing.Point(0, 54)
        Me.PnlScale2.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale2.Name = "PnlScale2"
        Me.PnlScale2.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale2.TabIndex = 1
        '
        'TlpStatus2
        '
        Me.TlpStatus2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus2.ColumnCount = 8
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus2.Controls.Add(Me.LblScaleName2, 1, 0)
        Me.TlpStatus2.Controls.Add(Me.LblDescrTime2, 6, 0)
        Me.TlpStatus2.Controls.Add(Me.LblTime2, 5, 0)
        Me.TlpStatus2.Controls.Add(Me.LblPercentBar2, 3, 0)
        Me.TlpStatus2.Controls.Add(Me.LblDescrBar2, 2, 0)
        Me.TlpStatus2.Controls.Add(Me.LblDescrComplete2, 4, 0)
        Me.TlpStatus2.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus2.Name = "TlpStatus2"
        Me.TlpStatus2.RowCount = 1
        Me.TlpStatus2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus2.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus2.TabIndex = 21
        '
        'LblScaleName2
        '
        Me.LblScaleName2.AutoSize = True
        Me.LblScaleName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName2.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName2.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName2.Name = "LblScaleName2"
        Me.LblScaleName2.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName2.TabIndex = 6
        Me.LblScaleName2.Text = "Bilancia 2"
        '
        'LblDescrTime2
        '
        Me.LblDescrTime2.AutoSize = True
        Me.LblDescrTime2.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime2.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime2.Name = "LblDescrTime2"
        Me.LblDescrTime2.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime2.TabIndex = 4
        Me.LblDescrTime2.Text = "al termine dell'operazione..."
        '
        'LblTime2
        '
        Me.LblTime2.AutoSize = True
        Me.LblTime2.ForeColor = System.Drawing.Color.White
        Me.LblTime2.Location = New System.Drawing.Point(474, 0)
        Me.LblTime2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime2.Name = "LblTime2"
        Me.LblTime2.Size = New System.Drawing.Size(68, 12)
        Me.LblTime2.TabIndex = 9
        Me.LblTime2.Text = "10 secondi"
        Me.LblTime2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar2
        '
        Me.LblPercentBar2.AutoSize = True
        Me.LblPercentBar2.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar2.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar2.Name = "LblPercentBar2"
        Me.LblPercentBar2.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar2.TabIndex = 9
        Me.LblPercentBar2.Text = "100%"
        Me.LblPercentBar2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar2
        '
        Me.LblDescrBar2.AutoSize = True
        Me.LblDescrBar2.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar2.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar2.Name = "LblDescrBar2"
        Me.LblDescrBar2.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar2.TabIndex = 4
        Me.LblDescrBar2.Text = "stato complessivo :"
        '
        'LblDescrComplete2
        '
        Me.LblDescrComplete2.AutoEllipsis = True
        Me.LblDescrComplete2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete2.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete2.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete2.Name = "LblDescrComplete2"
        Me.LblDescrComplete2.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete2.TabIndex = 10
        Me.LblDescrComplete2.Text = "completato..."
        '
        'TlpRecord2
        '
        Me.TlpRecord2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord2.ColumnCount = 3
        Me.TlpRecord2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord2.Controls.Add(Me.LblRecord2, 1, 0)
        Me.TlpRecord2.Controls.Add(Me.LblDecsrTransmission2, 2, 0)
        Me.TlpRecord2.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord2.Name = "TlpRecord2"
        Me.TlpRecord2.RowCount = 1
        Me.TlpRecord2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord2.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord2.TabIndex = 22
        '
        'LblRecord2
        '
        Me.LblRecord2.AutoSize = True
        Me.LblRecord2.ForeColor = System.Drawing.Color.White
        Me.LblRecord2.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord2.Name = "LblRecord2"
        Me.LblRecord2.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord2.TabIndex = 7
        Me.LblRecord2.Text = "Prodotto"
        '
        'LblDecsrTransmission2
        '
        Me.LblDecsrTransmission2.AutoEllipsis = True
        Me.LblDecsrTransmission2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission2.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission2.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission2.Name = "LblDecsrTransmission2"
        Me.LblDecsrTransmission2.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission2.TabIndex = 10
        Me.LblDecsrTransmission2.Text = "in corso..."
        '
        'TlpSubBar2
        '
        Me.TlpSubBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar2.ColumnCount = 3
        Me.TlpSubBar2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar2.Controls.Add(Me.LblSubBar2, 1, 0)
        Me.TlpSubBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar2.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar2.Name = "TlpSubBar2"
        Me.TlpSubBar2.RowCount = 1
        Me.TlpSubBar2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar2.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar2.TabIndex = 20
        '
        'LblSubBar2
        '
        Me.LblSubBar2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar2.AutoSize = True
        Me.LblSubBar2.ForeColor = System.Drawing.Color.White
        Me.LblSubBar2.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar2.Name = "LblSubBar2"
        Me.LblSubBar2.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar2.TabIndex = 0
        Me.LblSubBar2.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar2
        '
        Me.TlpBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar2.ColumnCount = 3
        Me.TlpBar2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar2.Controls.Add(Me.LblTickBar2, 2, 0)
        Me.TlpBar2.Controls.Add(Me.LblBar2, 1, 0)
        Me.TlpBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar2.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar2.Name = "TlpBar2"
        Me.TlpBar2.RowCount = 1
        Me.TlpBar2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar2.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar2.TabIndex = 19
        '
        'LblTickBar2
        '
        Me.LblTickBar2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar2.AutoSize = True
        Me.LblTickBar2.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar2.ForeColor = System.Drawing.Color.White
        Me.LblTickBar2.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar2.Name = "LblTickBar2"
        Me.LblTickBar2.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar2.TabIndex = 1
        Me.LblTickBar2.Text = "/"
        Me.LblTickBar2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar2
        '
        Me.LblBar2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar2.AutoSize = True
        Me.LblBar2.ForeColor = System.Drawing.Color.White
        Me.LblBar2.Location = New System.Drawing.Point(9, 5)
        Me.LblBar2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar2.Name = "LblBar2"
        Me.LblBar2.Size = New System.Drawing.Size(685, 13)
        Me.LblBar2.TabIndex = 0
        Me.LblBar2.Text = "================================================================================" & _
            "================================="
        Me.LblBar2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale3
        '
        Me.PnlScale3.Controls.Add(Me.TlpStatus3)
        Me.PnlScale3.Controls.Add(Me.TlpRecord3)
        Me.PnlScale3.Controls.Add(Me.TlpSubBar3)
        Me.PnlScale3.Controls.Add(Me.TlpBar3)
        Me.PnlScale3.Location = New System.Drawing.Point(0, 108)
        Me.PnlScale3.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale3.Name = "PnlScale3"
        Me.PnlScale3.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale3.TabIndex = 2
        '
        'TlpStatus3
        '
        Me.TlpStatus3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus3.ColumnCount = 8
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus3.Controls.Add(Me.LblScaleName3, 1, 0)
        Me.TlpStatus3.Controls.Add(Me.LblDescrTime3, 6, 0)
        Me.TlpStatus3.Controls.Add(Me.LblTime3, 5, 0)
        Me.TlpStatus3.Controls.Add(Me.LblPercentBar3, 3, 0)
        Me.TlpStatus3.Controls.Add(Me.LblDescrBar3, 2, 0)
        Me.TlpStatus3.Controls.Add(Me.LblDescrComplete3, 4, 0)
        Me.TlpStatus3.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus3.Name = "TlpStatus3"
        Me.TlpStatus3.RowCount = 1
        Me.TlpStatus3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus3.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus3.TabIndex = 25
        '
        'LblScaleName3
        '
        Me.LblScaleName3.AutoSize = True
        Me.LblScaleName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName3.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName3.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName3.Name = "LblScaleName3"
        Me.LblScaleName3.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName3.TabIndex = 6
        Me.LblScaleName3.Text = "Bilancia 3"
        '
        'LblDescrTime3
        '
        Me.LblDescrTime3.AutoSize = True
        Me.LblDescrTime3.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime3.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime3.Name = "LblDescrTime3"
        Me.LblDescrTime3.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime3.TabIndex = 4
        Me.LblDescrTime3.Text = "al termine dell'operazione..."
        '
        'LblTime3
        '
        Me.LblTime3.AutoSize = True
        Me.LblTime3.ForeColor = System.Drawing.Color.White
        Me.LblTime3.Location = New System.Drawing.Point(474, 0)
        Me.LblTime3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime3.Name = "LblTime3"
        Me.LblTime3.Size = New System.Drawing.Size(68, 12)
        Me.LblTime3.TabIndex = 9
        Me.LblTime3.Text = "10 secondi"
        Me.LblTime3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar3
        '
        Me.LblPercentBar3.AutoSize = True
        Me.LblPercentBar3.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar3.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar3.Name = "LblPercentBar3"
        Me.LblPercentBar3.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar3.TabIndex = 9
        Me.LblPercentBar3.Text = "100%"
        Me.LblPercentBar3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar3
        '
        Me.LblDescrBar3.AutoSize = True
        Me.LblDescrBar3.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar3.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar3.Name = "LblDescrBar3"
        Me.LblDescrBar3.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar3.TabIndex = 4
        Me.LblDescrBar3.Text = "stato complessivo :"
        '
        'LblDescrComplete3
        '
        Me.LblDescrComplete3.AutoEllipsis = True
        Me.LblDescrComplete3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete3.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete3.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete3.Name = "LblDescrComplete3"
        Me.LblDescrComplete3.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete3.TabIndex = 10
        Me.LblDescrComplete3.Text = "completato..."
        '
        'TlpRecord3
        '
        Me.TlpRecord3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord3.ColumnCount = 3
        Me.TlpRecord3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord3.Controls.Add(Me.LblRecord3, 1, 0)
        Me.TlpRecord3.Controls.Add(Me.LblDecsrTransmission3, 2, 0)
        Me.TlpRecord3.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord3.Name = "TlpRecord3"
        Me.TlpRecord3.RowCount = 1
        Me.TlpRecord3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord3.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord3.TabIndex = 26
        '
        'LblRecord3
        '
        Me.LblRecord3.AutoSize = True
        Me.LblRecord3.ForeColor = System.Drawing.Color.White
        Me.LblRecord3.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord3.Name = "LblRecord3"
        Me.LblRecord3.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord3.TabIndex = 7
        Me.LblRecord3.Text = "Prodotto"
        '
        'LblDecsrTransmission3
        '
        Me.LblDecsrTransmission3.AutoEllipsis = True
        Me.LblDecsrTransmission3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission3.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission3.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission3.Name = "LblDecsrTransmission3"
        Me.LblDecsrTransmission3.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission3.TabIndex = 10
        Me.LblDecsrTransmission3.Text = "in corso..."
        '
        'TlpSubBar3
        '
        Me.TlpSubBar3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar3.ColumnCount = 3
        Me.TlpSubBar3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar3.Controls.Add(Me.LblSubBar3, 1, 0)
        Me.TlpSubBar3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar3.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar3.Name = "TlpSubBar3"
        Me.TlpSubBar3.RowCount = 1
        Me.TlpSubBar3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar3.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar3.TabIndex = 24
        '
        'LblSubBar3
        '
        Me.LblSubBar3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar3.AutoSize = True
        Me.LblSubBar3.ForeColor = System.Drawing.Color.White
        Me.LblSubBar3.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar3.Name = "LblSubBar3"
        Me.LblSubBar3.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar3.TabIndex = 0
        Me.LblSubBar3.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar3
        '
        Me.TlpBar3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar3.ColumnCount = 3
        Me.TlpBar3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar3.Controls.Add(Me.LblTickBar3, 2, 0)
        Me.TlpBar3.Controls.Add(Me.LblBar3, 1, 0)
        Me.TlpBar3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar3.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar3.Name = "TlpBar3"
        Me.TlpBar3.RowCount = 1
        Me.TlpBar3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar3.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar3.TabIndex = 23
        '
        'LblTickBar3
        '
        Me.LblTickBar3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar3.AutoSize = True
        Me.LblTickBar3.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar3.ForeColor = System.Drawing.Color.White
        Me.LblTickBar3.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar3.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar3.Name = "LblTickBar3"
        Me.LblTickBar3.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar3.TabIndex = 1
        Me.LblTickBar3.Text = "/"
        Me.LblTickBar3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar3
        '
        Me.LblBar3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar3.AutoSize = True
        Me.LblBar3.ForeColor = System.Drawing.Color.White
        Me.LblBar3.Location = New System.Drawing.Point(9, 5)
        Me.LblBar3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar3.Name = "LblBar3"
        Me.LblBar3.Size = New System.Drawing.Size(685, 13)
        Me.LblBar3.TabIndex = 0
        Me.LblBar3.Text = "================================================================================" & _
            "================================="
        Me.LblBar3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale4
        '
        Me.PnlScale4.Controls.Add(Me.TlpStatus4)
        Me.PnlScale4.Controls.Add(Me.TlpRecord4)
        Me.PnlScale4.Controls.Add(Me.TlpSubBar4)
        Me.PnlScale4.Controls.Add(Me.TlpBar4)
        Me.PnlScale4.Location = New System.Drawing.Point(0, 162)
        Me.PnlScale4.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale4.Name = "PnlScale4"
        Me.PnlScale4.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale4.TabIndex = 3
        '
        'TlpStatus4
        '
        Me.TlpStatus4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus4.ColumnCount = 8
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus4.Controls.Add(Me.LblScaleName4, 1, 0)
        Me.TlpStatus4.Controls.Add(Me.LblDescrTime4, 6, 0)
        Me.TlpStatus4.Controls.Add(Me.LblTime4, 5, 0)
        Me.TlpStatus4.Controls.Add(Me.LblPercentBar4, 3, 0)
        Me.TlpStatus4.Controls.Add(Me.LblDescrBar4, 2, 0)
        Me.TlpStatus4.Controls.Add(Me.LblDescrComplete4, 4, 0)
        Me.TlpStatus4.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus4.Name = "TlpStatus4"
        Me.TlpStatus4.RowCount = 1
        Me.TlpStatus4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus4.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus4.TabIndex = 21
        '
        'LblScaleName4
        '
        Me.LblScaleName4.AutoSize = True
        Me.LblScaleName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName4.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName4.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName4.Name = "LblScaleName4"
        Me.LblScaleName4.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName4.TabIndex = 5
        Me.LblScaleName4.Text = "Bilancia 4"
        '
        'LblDescrTime4
        '
        Me.LblDescrTime4.AutoSize = True
        Me.LblDescrTime4.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime4.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime4.Name = "LblDescrTime4"
        Me.LblDescrTime4.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime4.TabIndex = 4
        Me.LblDescrTime4.Text = "al termine dell'operazione..."
        '
        'LblTime4
        '
        Me.LblTime4.AutoSize = True
        Me.LblTime4.ForeColor = System.Drawing.Color.White
        Me.LblTime4.Location = New System.Drawing.Point(474, 0)
        Me.LblTime4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime4.Name = "LblTime4"
        Me.LblTime4.Size = New System.Drawing.Size(68, 12)
        Me.LblTime4.TabIndex = 9
        Me.LblTime4.Text = "10 secondi"
        Me.LblTime4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar4
        '
        Me.LblPercentBar4.AutoSize = True
        Me.LblPercentBar4.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar4.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar4.Name = "LblPercentBar4"
        Me.LblPercentBar4.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar4.TabIndex = 9
        Me.LblPercentBar4.Text = "100%"
        Me.LblPercentBar4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar4
        '
        Me.LblDescrBar4.AutoSize = True
        Me.LblDescrBar4.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar4.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar4.Name = "LblDescrBar4"
        Me.LblDescrBar4.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar4.TabIndex = 4
        Me.LblDescrBar4.Text = "stato complessivo :"
        '
        'LblDescrComplete4
        '
        Me.LblDescrComplete4.AutoEllipsis = True
        Me.LblDescrComplete4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete4.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete4.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete4.Name = "LblDescrComplete4"
        Me.LblDescrComplete4.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete4.TabIndex = 10
        Me.LblDescrComplete4.Text = "completato..."
        '
        'TlpRecord4
        '
        Me.TlpRecord4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord4.ColumnCount = 3
        Me.TlpRecord4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord4.Controls.Add(Me.LblRecord4, 1, 0)
        Me.TlpRecord4.Controls.Add(Me.LblDecsrTransmission4, 2, 0)
        Me.TlpRecord4.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord4.Name = "TlpRecord4"
        Me.TlpRecord4.RowCount = 1
        Me.TlpRecord4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord4.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord4.TabIndex = 22
        '
        'LblRecord4
        '
        Me.LblRecord4.AutoSize = True
        Me.LblRecord4.ForeColor = System.Drawing.Color.White
        Me.LblRecord4.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord4.Name = "LblRecord4"
        Me.LblRecord4.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord4.TabIndex = 7
        Me.LblRecord4.Text = "Prodotto"
        '
        'LblDecsrTransmission4
        '
        Me.LblDecsrTransmission4.AutoEllipsis = True
        Me.LblDecsrTransmission4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission4.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission4.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission4.Name = "LblDecsrTransmission4"
        Me.LblDecsrTransmission4.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission4.TabIndex = 10
        Me.LblDecsrTransmission4.Text = "in corso..."
        '
        'TlpSubBar4
        '
        Me.TlpSubBar4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar4.ColumnCount = 3
        Me.TlpSubBar4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar4.Controls.Add(Me.LblSubBar4, 1, 0)
        Me.TlpSubBar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar4.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar4.Name = "TlpSubBar4"
        Me.TlpSubBar4.RowCount = 1
        Me.TlpSubBar4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar4.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar4.TabIndex = 20
        '
        'LblSubBar4
        '
        Me.LblSubBar4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar4.AutoSize = True
        Me.LblSubBar4.ForeColor = System.Drawing.Color.White
        Me.LblSubBar4.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar4.Name = "LblSubBar4"
        Me.LblSubBar4.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar4.TabIndex = 0
        Me.LblSubBar4.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar4
        '
        Me.TlpBar4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar4.ColumnCount = 3
        Me.TlpBar4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar4.Controls.Add(Me.LblTickBar4, 2, 0)
        Me.TlpBar4.Controls.Add(Me.LblBar4, 1, 0)
        Me.TlpBar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar4.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar4.Name = "TlpBar4"
        Me.TlpBar4.RowCount = 1
        Me.TlpBar4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar4.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar4.TabIndex = 19
        '
        'LblTickBar4
        '
        Me.LblTickBar4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar4.AutoSize = True
        Me.LblTickBar4.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar4.ForeColor = System.Drawing.Color.White
        Me.LblTickBar4.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar4.Name = "LblTickBar4"
        Me.LblTickBar4.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar4.TabIndex = 1
        Me.LblTickBar4.Text = "/"
        Me.LblTickBar4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar4
        '
        Me.LblBar4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar4.AutoSize = True
        Me.LblBar4.ForeColor = System.Drawing.Color.White
        Me.LblBar4.Location = New System.Drawing.Point(9, 5)
        Me.LblBar4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar4.Name = "LblBar4"
        Me.LblBar4.Size = New System.Drawing.Size(685, 13)
        Me.LblBar4.TabIndex = 0
        Me.LblBar4.Text = "================================================================================" & _
            "================================="
        Me.LblBar4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale5
        '
        Me.PnlScale5.Controls.Add(Me.TlpStatus5)
        Me.PnlScale5.Controls.Add(Me.TlpRecord5)
        Me.PnlScale5.Controls.Add(Me.TlpSubBar5)
        Me.PnlScale5.Controls.Add(Me.TlpBar5)
        Me.PnlScale5.Location = New System.Drawing.Point(0, 216)
        Me.PnlScale5.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale5.Name = "PnlScale5"
        Me.PnlScale5.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale5.TabIndex = 4
        '
        'TlpStatus5
        '
        Me.TlpStatus5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus5.ColumnCount = 8
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus5.Controls.Add(Me.LblScaleName5, 1, 0)
        Me.TlpStatus5.Controls.Add(Me.LblDescrTime5, 6, 0)
        Me.TlpStatus5.Controls.Add(Me.LblTime5, 5, 0)
        Me.TlpStatus5.Controls.Add(Me.LblPercentBar5, 3, 0)
        Me.TlpStatus5.Controls.Add(Me.LblDescrBar5, 2, 0)
        Me.TlpStatus5.Controls.Add(Me.LblDescrComplete5, 4, 0)
        Me.TlpStatus5.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus5.Name = "TlpStatus5"
        Me.TlpStatus5.RowCount = 1
        Me.TlpStatus5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus5.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus5.TabIndex = 21
        '
        'LblScaleName5
        '
        Me.LblScaleName5.AutoSize = True
        Me.LblScaleName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName5.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName5.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName5.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName5.Name = "LblScaleName5"
        Me.LblScaleName5.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName5.TabIndex = 5
        Me.LblScaleName5.Text = "Bilancia 5"
        '
        'LblDescrTime5
        '
        Me.LblDescrTime5.AutoSize = True
        Me.LblDescrTime5.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime5.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime5.Name = "LblDescrTime5"
        Me.LblDescrTime5.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime5.TabIndex = 4
        Me.LblDescrTime5.Text = "al termine dell'operazione..."
        '
        'LblTime5
        '
        Me.LblTime5.AutoSize = True
        Me.LblTime5.ForeColor = System.Drawing.Color.White
        Me.LblTime5.Location = New System.Drawing.Point(474, 0)
        Me.LblTime5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime5.Name = "LblTime5"
        Me.LblTime5.Size = New System.Drawing.Size(68, 12)
        Me.LblTime5.TabIndex = 9
        Me.LblTime5.Text = "10 secondi"
        Me.LblTime5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar5
        '
        Me.LblPercentBar5.AutoSize = True
        Me.LblPercentBar5.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar5.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar5.Name = "LblPercentBar5"
        Me.LblPercentBar5.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar5.TabIndex = 9
        Me.LblPercentBar5.Text = "100%"
        Me.LblPercentBar5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar5
        '
        Me.LblDescrBar5.AutoSize = True
        Me.LblDescrBar5.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar5.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar5.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar5.Name = "LblDescrBar5"
        Me.LblDescrBar5.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar5.TabIndex = 4
        Me.LblDescrBar5.Text = "stato complessivo :"
        '
        'LblDescrComplete5
        '
        Me.LblDescrComplete5.AutoEllipsis = True
        Me.LblDescrComplete5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete5.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete5.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete5.Name = "LblDescrComplete5"
        Me.LblDescrComplete5.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete5.TabIndex = 10
        Me.LblDescrComplete5.Text = "completato..."
        '
        'TlpRecord5
        '
        Me.TlpRecord5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord5.ColumnCount = 3
        Me.TlpRecord5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord5.Controls.Add(Me.LblRecord5, 1, 0)
        Me.TlpRecord5.Controls.Add(Me.LblDecsrTransmission5, 2, 0)
        Me.TlpRecord5.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord5.Name = "TlpRecord5"
        Me.TlpRecord5.RowCount = 1
        Me.TlpRecord5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord5.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord5.TabIndex = 22
        '
        'LblRecord5
        '
        Me.LblRecord5.AutoSize = True
        Me.LblRecord5.ForeColor = System.Drawing.Color.White
        Me.LblRecord5.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord5.Name = "LblRecord5"
        Me.LblRecord5.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord5.TabIndex = 7
        Me.LblRecord5.Text = "Prodotto"
        '
        'LblDecsrTransmission5
        '
        Me.LblDecsrTransmission5.AutoEllipsis = True
        Me.LblDecsrTransmission5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission5.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission5.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission5.Name = "LblDecsrTransmission5"
        Me.LblDecsrTransmission5.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission5.TabIndex = 10
        Me.LblDecsrTransmission5.Text = "in corso..."
        '
        'TlpSubBar5
        '
        Me.TlpSubBar5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar5.ColumnCount = 3
        Me.TlpSubBar5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar5.Controls.Add(Me.LblSubBar5, 1, 0)
        Me.TlpSubBar5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar5.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar5.Name = "TlpSubBar5"
        Me.TlpSubBar5.RowCount = 1
        Me.TlpSubBar5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar5.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar5.TabIndex = 20
        '
        'LblSubBar5
        '
        Me.LblSubBar5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar5.AutoSize = True
        Me.LblSubBar5.ForeColor = System.Drawing.Color.White
        Me.LblSubBar5.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar5.Name = "LblSubBar5"
        Me.LblSubBar5.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar5.TabIndex = 0
        Me.LblSubBar5.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar5
        '
        Me.TlpBar5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar5.ColumnCount = 3
        Me.TlpBar5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar5.Controls.Add(Me.LblTickBar5, 2, 0)
        Me.TlpBar5.Controls.Add(Me.LblBar5, 1, 0)
        Me.TlpBar5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar5.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar5.Name = "TlpBar5"
        Me.TlpBar5.RowCount = 1
        Me.TlpBar5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar5.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar5.TabIndex = 19
        '
        'LblTickBar5
        '
        Me.LblTickBar5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar5.AutoSize = True
        Me.LblTickBar5.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar5.ForeColor = System.Drawing.Color.White
        Me.LblTickBar5.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar5.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar5.Name = "LblTickBar5"
        Me.LblTickBar5.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar5.TabIndex = 1
        Me.LblTickBar5.Text = "/"
        Me.LblTickBar5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar5
        '
        Me.LblBar5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar5.AutoSize = True
        Me.LblBar5.ForeColor = System.Drawing.Color.White
        Me.LblBar5.Location = New System.Drawing.Point(9, 5)
        Me.LblBar5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar5.Name = "LblBar5"
        Me.LblBar5.Size = New System.Drawing.Size(685, 13)
        Me.LblBar5.TabIndex = 0
        Me.LblBar5.Text = "================================================================================" & _
            "================================="
        Me.LblBar5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale6
        '
        Me.PnlScale6.Controls.Add(Me.TlpStatus6)
        Me.PnlScale6.Controls.Add(Me.TlpRecord6)
        Me.PnlScale6.Controls.Add(Me.TlpSubBar6)
        Me.PnlScale6.Controls.Add(Me.TlpBar6)
        Me.PnlScale6.Location = New System.Drawing.Point(0, 270)
        Me.PnlScale6.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale6.Name = "PnlScale6"
        Me.PnlScale6.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale6.TabIndex = 5
        '
        'TlpStatus6
        '
        Me.TlpStatus6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus6.ColumnCount = 8
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus6.Controls.Add(Me.LblScaleName6, 1, 0)
        Me.TlpStatus6.Controls.Add(Me.LblDescrTime6, 6, 0)
        Me.TlpStatus6.Controls.Add(Me.LblTime6, 5, 0)
        Me.TlpStatus6.Controls.Add(Me.LblPercentBar6, 3, 0)
        Me.TlpStatus6.Controls.Add(Me.LblDescrBar6, 2, 0)
        Me.TlpStatus6.Controls.Add(Me.LblDescrComplete6, 4, 0)
        Me.TlpStatus6.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus6.Name = "TlpStatus6"
        Me.TlpStatus6.RowCount = 1
        Me.TlpStatus6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus6.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus6.TabIndex = 21
        '
        'LblScaleName6
        '
        Me.LblScaleName6.AutoSize = True
        Me.LblScaleName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName6.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName6.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName6.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName6.Name = "LblScaleName6"
        Me.LblScaleName6.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName6.TabIndex = 5
        Me.LblScaleName6.Text = "Bilancia 6"
        '
        'LblDescrTime6
        '
        Me.LblDescrTime6.AutoSize = True
        Me.LblDescrTime6.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime6.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime6.Name = "LblDescrTime6"
        Me.LblDescrTime6.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime6.TabIndex = 4
        Me.LblDescrTime6.Text = "al termine dell'operazione..."
        '
        'LblTime6
        '
        Me.LblTime6.AutoSize = True
        Me.LblTime6.ForeColor = System.Drawing.Color.White
        Me.LblTime6.Location = New System.Drawing.Point(474, 0)
        Me.LblTime6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime6.Name = "LblTime6"
        Me.LblTime6.Size = New System.Drawing.Size(68, 12)
        Me.LblTime6.TabIndex = 9
        Me.LblTime6.Text = "10 secondi"
        Me.LblTime6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar6
        '
        Me.LblPercentBar6.AutoSize = True
        Me.LblPercentBar6.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar6.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar6.Name = "LblPercentBar6"
        Me.LblPercentBar6.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar6.TabIndex = 9
        Me.LblPercentBar6.Text = "100%"
        Me.LblPercentBar6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar6
        '
        Me.LblDescrBar6.AutoSize = True
        Me.LblDescrBar6.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar6.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar6.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar6.Name = "LblDescrBar6"
        Me.LblDescrBar6.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar6.TabIndex = 4
        Me.LblDescrBar6.Text = "stato complessivo :"
        '
        'LblDescrComplete6
        '
        Me.LblDescrComplete6.AutoEllipsis = True
        Me.LblDescrComplete6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete6.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete6.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete6.Name = "LblDescrComplete6"
        Me.LblDescrComplete6.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete6.TabIndex = 10
        Me.LblDescrComplete6.Text = "completato..."
        '
        'TlpRecord6
        '
        Me.TlpRecord6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord6.ColumnCount = 3
        Me.TlpRecord6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord6.Controls.Add(Me.LblRecord6, 1, 0)
        Me.TlpRecord6.Controls.Add(Me.LblDecsrTransmission6, 2, 0)
        Me.TlpRecord6.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord6.Name = "TlpRecord6"
        Me.TlpRecord6.RowCount = 1
        Me.TlpRecord6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord6.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord6.TabIndex = 22
        '
        'LblRecord6
        '
        Me.LblRecord6.AutoSize = True
        Me.LblRecord6.ForeColor = System.Drawing.Color.White
        Me.LblRecord6.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord6.Name = "LblRecord6"
        Me.LblRecord6.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord6.TabIndex = 7
        Me.LblRecord6.Text = "Prodotto"
        '
        'LblDecsrTransmission6
        '
        Me.LblDecsrTransmission6.AutoEllipsis = True
        Me.LblDecsrTransmission6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission6.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission6.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission6.Name = "LblDecsrTransmission6"
        Me.LblDecsrTransmission6.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission6.TabIndex = 10
        Me.LblDecsrTransmission6.Text = "in corso..."
        '
        'TlpSubBar6
        '
        Me.TlpSubBar6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar6.ColumnCount = 3
        Me.TlpSubBar6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar6.Controls.Add(Me.LblSubBar6, 1, 0)
        Me.TlpSubBar6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar6.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar6.Name = "TlpSubBar6"
        Me.TlpSubBar6.RowCount = 1
        Me.TlpSubBar6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar6.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar6.TabIndex = 20
        '
        'LblSubBar6
        '
        Me.LblSubBar6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar6.AutoSize = True
        Me.LblSubBar6.ForeColor = System.Drawing.Color.White
        Me.LblSubBar6.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar6.Name = "LblSubBar6"
        Me.LblSubBar6.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar6.TabIndex = 0
        Me.LblSubBar6.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar6
        '
        Me.TlpBar6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar6.ColumnCount = 3
        Me.TlpBar6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar6.Controls.Add(Me.LblTickBar6, 2, 0)
        Me.TlpBar6.Controls.Add(Me.LblBar6, 1, 0)
        Me.TlpBar6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar6.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar6.Name = "TlpBar6"
        Me.TlpBar6.RowCount = 1
        Me.TlpBar6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar6.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar6.TabIndex = 19
        '
        'LblTickBar6
        '
        Me.LblTickBar6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar6.AutoSize = True
        Me.LblTickBar6.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar6.ForeColor = System.Drawing.Color.White
        Me.LblTickBar6.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar6.Name = "LblTickBar6"
        Me.LblTickBar6.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar6.TabIndex = 1
        Me.LblTickBar6.Text = "/"
        Me.LblTickBar6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar6
        '
        Me.LblBar6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar6.AutoSize = True
        Me.LblBar6.ForeColor = System.Drawing.Color.White
        Me.LblBar6.Location = New System.Drawing.Point(9, 5)
        Me.LblBar6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar6.Name = "LblBar6"
        Me.LblBar6.Size = New System.Drawing.Size(685, 13)
        Me.LblBar6.TabIndex = 0
        Me.LblBar6.Text = "================================================================================" & _
            "================================="
        Me.LblBar6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale7
        '
        Me.PnlScale7.Controls.Add(Me.TlpStatus7)
        Me.PnlScale7.Controls.Add(Me.TlpRecord7)
        Me.PnlScale7.Controls.Add(Me.TlpSubBar7)
        Me.PnlScale7.Controls.Add(Me.TlpBar7)
        Me.PnlScale7.Location = New System.Drawing.Point(0, 324)
        Me.PnlScale7.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale7.Name = "PnlScale7"
        Me.PnlScale7.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale7.TabIndex = 6
        '
        'TlpStatus7
        '
        Me.TlpStatus7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus7.ColumnCount = 8
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus7.Controls.Add(Me.LblScaleName7, 1, 0)
        Me.TlpStatus7.Controls.Add(Me.LblDescrTime7, 6, 0)
        Me.TlpStatus7.Controls.Add(Me.LblTime7, 5, 0)
        Me.TlpStatus7.Controls.Add(Me.LblPercentBar7, 3, 0)
        Me.TlpStatus7.Controls.Add(Me.LblDescrBar7, 2, 0)
        Me.TlpStatus7.Controls.Add(Me.LblDescrComplete7, 4, 0)
        Me.TlpStatus7.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus7.Name = "TlpStatus7"
        Me.TlpStatus7.RowCount = 1
        Me.TlpStatus7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus7.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus7.TabIndex = 21
        '
        'LblScaleName7
        '
        Me.LblScaleName7.AutoSize = True
        Me.LblScaleName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName7.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName7.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName7.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName7.Name = "LblScaleName7"
        Me.LblScaleName7.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName7.TabIndex = 5
        Me.LblScaleName7.Text = "Bilancia 7"
        '
        'LblDescrTime7
        '
        Me.LblDescrTime7.AutoSize = True
        Me.LblDescrTime7.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime7.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime7.Name = "LblDescrTime7"
        Me.LblDescrTime7.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime7.TabIndex = 4
        Me.LblDescrTime7.Text = "al termine dell'operazione..."
        '
        'LblTime7
        '
        Me.LblTime7.AutoSize = True
        Me.LblTime7.ForeColor = System.Drawing.Color.White
        Me.LblTime7.Location = New System.Drawing.Point(474, 0)
        Me.LblTime7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime7.Name = "LblTime7"
        Me.LblTime7.Size = New System.Drawing.Size(68, 12)
        Me.LblTime7.TabIndex = 9
        Me.LblTime7.Text = "10 secondi"
        Me.LblTime7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar7
        '
        Me.LblPercentBar7.AutoSize = True
        Me.LblPercentBar7.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar7.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar7.Name = "LblPercentBar7"
        Me.LblPercentBar7.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar7.TabIndex = 9
        Me.LblPercentBar7.Text = "100%"
        Me.LblPercentBar7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar7
        '
        Me.LblDescrBar7.AutoSize = True
        Me.LblDescrBar7.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar7.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar7.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar7.Name = "LblDescrBar7"
        Me.LblDescrBar7.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar7.TabIndex = 4
        Me.LblDescrBar7.Text = "stato complessivo :"
        '
        'LblDescrComplete7
        '
        Me.LblDescrComplete7.AutoEllipsis = True
        Me.LblDescrComplete7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete7.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete7.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete7.Name = "LblDescrComplete7"
        Me.LblDescrComplete7.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete7.TabIndex = 10
        Me.LblDescrComplete7.Text = "completato..."
        '
        'TlpRecord7
        '
        Me.TlpRecord7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord7.ColumnCount = 3
        Me.TlpRecord7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord7.Controls.Add(Me.LblRecord7, 1, 0)
        Me.TlpRecord7.Controls.Add(Me.LblDecsrTransmission7, 2, 0)
        Me.TlpRecord7.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord7.Name = "TlpRecord7"
        Me.TlpRecord7.RowCount = 1
        Me.TlpRecord7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord7.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord7.TabIndex = 22
        '
        'LblRecord7
        '
        Me.LblRecord7.AutoSize = True
        Me.LblRecord7.ForeColor = System.Drawing.Color.White
        Me.LblRecord7.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord7.Name = "LblRecord7"
        Me.LblRecord7.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord7.TabIndex = 7
        Me.LblRecord7.Text = "Prodotto"
        '
        'LblDecsrTransmission7
        '
        Me.LblDecsrTransmission7.AutoEllipsis = True
        Me.LblDecsrTransmission7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission7.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission7.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission7.Name = "LblDecsrTransmission7"
        Me.LblDecsrTransmission7.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission7.TabIndex = 10
        Me.LblDecsrTransmission7.Text = "in corso..."
        '
        'TlpSubBar7
        '
        Me.TlpSubBar7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar7.ColumnCount = 3
        Me.TlpSubBar7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar7.Controls.Add(Me.LblSubBar7, 1, 0)
        Me.TlpSubBar7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar7.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar7.Name = "TlpSubBar7"
        Me.TlpSubBar7.RowCount = 1
        Me.TlpSubBar7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar7.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar7.TabIndex = 20
        '
        'LblSubBar7
        '
        Me.LblSubBar7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar7.AutoSize = True
        Me.LblSubBar7.ForeColor = System.Drawing.Color.White
        Me.LblSubBar7.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar7.Name = "LblSubBar7"
        Me.LblSubBar7.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar7.TabIndex = 0
        Me.LblSubBar7.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar7
        '
        Me.TlpBar7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar7.ColumnCount = 3
        Me.TlpBar7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar7.Controls.Add(Me.LblTickBar7, 2, 0)
        Me.TlpBar7.Controls.Add(Me.LblBar7, 1, 0)
        Me.TlpBar7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar7.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar7.Name = "TlpBar7"
        Me.TlpBar7.RowCount = 1
        Me.TlpBar7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar7.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar7.TabIndex = 19
        '
        'LblTickBar7
        '
        Me.LblTickBar7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar7.AutoSize = True
        Me.LblTickBar7.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar7.ForeColor = System.Drawing.Color.White
        Me.LblTickBar7.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar7.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar7.Name = "LblTickBar7"
        Me.LblTickBar7.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar7.TabIndex = 1
        Me.LblTickBar7.Text = "/"
        Me.LblTickBar7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar7
        '
        Me.LblBar7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar7.AutoSize = True
        Me.LblBar7.ForeColor = System.Drawing.Color.White
        Me.LblBar7.Location = New System.Drawing.Point(9, 5)
        Me.LblBar7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar7.Name = "LblBar7"
        Me.LblBar7.Size = New System.Drawing.Size(685, 13)
        Me.LblBar7.TabIndex = 0
        Me.LblBar7.Text = "================================================================================" & _
            "================================="
        Me.LblBar7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale8
        '
        Me.PnlScale8.Controls.Add(Me.TlpStatus8)
        Me.PnlScale8.Controls.Add(Me.TlpRecord8)
        Me.PnlScale8.Controls.Add(Me.TlpSubBar8)
        Me.PnlScale8.Controls.Add(Me.TlpBar8)
        Me.PnlScale8.Location = New System.Drawing.Point(0, 378)
        Me.PnlScale8.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale8.Name = "PnlScale8"
        Me.PnlScale8.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale8.TabIndex = 6
        '
        'TlpStatus8
        '
        Me.TlpStatus8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus8.ColumnCount = 8
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus8.Controls.Add(Me.LblScaleName8, 1, 0)
        Me.TlpStatus8.Controls.Add(Me.LblDescrTime8, 6, 0)
        Me.TlpStatus8.Controls.Add(Me.LblTime8, 5, 0)
        Me.TlpStatus8.Controls.Add(Me.LblPercentBar8, 3, 0)
        Me.TlpStatus8.Controls.Add(Me.LblDescrBar8, 2, 0)
        Me.TlpStatus8.Controls.Add(Me.LblDescrComplete8, 4, 0)
        Me.TlpStatus8.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus8.Name = "TlpStatus8"
        Me.TlpStatus8.RowCount = 1
        Me.TlpStatus8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus8.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus8.TabIndex = 21
        '
        'LblScaleName8
        '
        Me.LblScaleName8.AutoSize = True
        Me.LblScaleName8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName8.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName8.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName8.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName8.Name = "LblScaleName8"
        Me.LblScaleName8.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName8.TabIndex = 5
        Me.LblScaleName8.Text = "Bilancia 8"
        '
        'LblDescrTime8
        '
        Me.LblDescrTime8.AutoSize = True
        Me.LblDescrTime8.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime8.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime8.Name = "LblDescrTime8"
        Me.LblDescrTime8.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime8.TabIndex = 4
        Me.LblDescrTime8.Text = "al termine dell'operazione..."
        '
        'LblTime8
        '
        Me.LblTime8.AutoSize = True
        Me.LblTime8.ForeColor = System.Drawing.Color.White
        Me.LblTime8.Location = New System.Drawing.Point(474, 0)
        Me.LblTime8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime8.Name = "LblTime8"
        Me.LblTime8.Size = New System.Drawing.Size(68, 12)
        Me.LblTime8.TabIndex = 9
        Me.LblTime8.Text = "10 secondi"
        Me.LblTime8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar8
        '
        Me.LblPercentBar8.AutoSize = True
        Me.LblPercentBar8.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar8.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar8.Name = "LblPercentBar8"
        Me.LblPercentBar8.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar8.TabIndex = 9
        Me.LblPercentBar8.Text = "100%"
        Me.LblPercentBar8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar8
        '
        Me.LblDescrBar8.AutoSize = True
        Me.LblDescrBar8.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar8.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar8.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar8.Name = "LblDescrBar8"
        Me.LblDescrBar8.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar8.TabIndex = 4
        Me.LblDescrBar8.Text = "stato complessivo :"
        '
        'LblDescrComplete8
        '
        Me.LblDescrComplete8.AutoEllipsis = True
        Me.LblDescrComplete8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete8.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete8.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete8.Name = "LblDescrComplete8"
        Me.LblDescrComplete8.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete8.TabIndex = 10
        Me.LblDescrComplete8.Text = "completato..."
        '
        'TlpRecord8
        '
        Me.TlpRecord8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord8.ColumnCount = 3
        Me.TlpRecord8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord8.Controls.Add(Me.LblRecord8, 1, 0)
        Me.TlpRecord8.Controls.Add(Me.LblDecsrTransmission8, 2, 0)
        Me.TlpRecord8.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord8.Name = "TlpRecord8"
        Me.TlpRecord8.RowCount = 1
        Me.TlpRecord8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord8.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord8.TabIndex = 22
        '
        'LblRecord8
        '
        Me.LblRecord8.AutoSize = True
        Me.LblRecord8.ForeColor = System.Drawing.Color.White
        Me.LblRecord8.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord8.Name = "LblRecord8"
        Me.LblRecord8.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord8.TabIndex = 7
        Me.LblRecord8.Text = "Prodotto"
        '
        'LblDecsrTransmission8
        '
        Me.LblDecsrTransmission8.AutoEllipsis = True
        Me.LblDecsrTransmission8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission8.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission8.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission8.Name = "LblDecsrTransmission8"
        Me.LblDecsrTransmission8.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission8.TabIndex = 10
        Me.LblDecsrTransmission8.Text = "in corso..."
        '
        'TlpSubBar8
        '
        Me.TlpSubBar8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar8.ColumnCount = 3
        Me.TlpSubBar8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar8.Controls.Add(Me.LblSubBar8, 1, 0)
        Me.TlpSubBar8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpSubBar8.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar8.Name = "TlpSubBar8"
        Me.TlpSubBar8.RowCount = 1
        Me.TlpSubBar8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar8.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar8.TabIndex = 20
        '
        'LblSubBar8
        '
        Me.LblSubBar8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar8.AutoSize = True
        Me.LblSubBar8.ForeColor = System.Drawing.Color.White
        Me.LblSubBar8.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar8.Name = "LblSubBar8"
        Me.LblSubBar8.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar8.TabIndex = 0
        Me.LblSubBar8.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar8
        '
        Me.TlpBar8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar8.ColumnCount = 3
        Me.TlpBar8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar8.Controls.Add(Me.LblTickBar8, 2, 0)
        Me.TlpBar8.Controls.Add(Me.LblBar8, 1, 0)
        Me.TlpBar8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar8.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar8.Name = "TlpBar8"
        Me.TlpBar8.RowCount = 1
        Me.TlpBar8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar8.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar8.TabIndex = 19
        '
        'LblTickBar8
        '
        Me.LblTickBar8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar8.AutoSize = True
        Me.LblTickBar8.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar8.ForeColor = System.Drawing.Color.White
        Me.LblTickBar8.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar8.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar8.Name = "LblTickBar8"
        Me.LblTickBar8.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar8.TabIndex = 1
        Me.LblTickBar8.Text = "/"
        Me.LblTickBar8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar8
        '
        Me.LblBar8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar8.AutoSize = True
        Me.LblBar8.ForeColor = System.Drawing.Color.White
        Me.LblBar8.Location = New System.Drawing.Point(9, 5)
        Me.LblBar8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar8.Name = "LblBar8"
        Me.LblBar8.Size = New System.Drawing.Size(685, 13)
        Me.LblBar8.TabIndex = 0
        Me.LblBar8.Text = "================================================================================" & _
            "================================="
        Me.LblBar8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlScale9
        '
        Me.PnlScale9.Controls.Add(Me.TlpStatus9)
        Me.PnlScale9.Controls.Add(Me.TlpRecord9)
        Me.PnlScale9.Controls.Add(Me.TlpSubBar9)
        Me.PnlScale9.Controls.Add(Me.TlpBar9)
        Me.PnlScale9.Location = New System.Drawing.Point(0, 432)
        Me.PnlScale9.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScale9.Name = "PnlScale9"
        Me.PnlScale9.Size = New System.Drawing.Size(714, 54)
        Me.PnlScale9.TabIndex = 6
        '
        'TlpStatus9
        '
        Me.TlpStatus9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpStatus9.ColumnCount = 8
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpStatus9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpStatus9.Controls.Add(Me.LblScaleName9, 1, 0)
        Me.TlpStatus9.Controls.Add(Me.LblDescrTime9, 6, 0)
        Me.TlpStatus9.Controls.Add(Me.LblTime9, 5, 0)
        Me.TlpStatus9.Controls.Add(Me.LblPercentBar9, 3, 0)
        Me.TlpStatus9.Controls.Add(Me.LblDescrBar9, 2, 0)
        Me.TlpStatus9.Controls.Add(Me.LblDescrComplete9, 4, 0)
        Me.TlpStatus9.Location = New System.Drawing.Point(3, 0)
        Me.TlpStatus9.Name = "TlpStatus9"
        Me.TlpStatus9.RowCount = 1
        Me.TlpStatus9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStatus9.Size = New System.Drawing.Size(708, 12)
        Me.TlpStatus9.TabIndex = 21
        '
        'LblScaleName9
        '
        Me.LblScaleName9.AutoSize = True
        Me.LblScaleName9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScaleName9.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LblScaleName9.Location = New System.Drawing.Point(9, 0)
        Me.LblScaleName9.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblScaleName9.Name = "LblScaleName9"
        Me.LblScaleName9.Size = New System.Drawing.Size(62, 12)
        Me.LblScaleName9.TabIndex = 5
        Me.LblScaleName9.Text = "Bilancia 9"
        '
        'LblDescrTime9
        '
        Me.LblDescrTime9.AutoSize = True
        Me.LblDescrTime9.ForeColor = System.Drawing.Color.White
        Me.LblDescrTime9.Location = New System.Drawing.Point(542, 0)
        Me.LblDescrTime9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrTime9.Name = "LblDescrTime9"
        Me.LblDescrTime9.Size = New System.Drawing.Size(157, 12)
        Me.LblDescrTime9.TabIndex = 4
        Me.LblDescrTime9.Text = "al termine dell'operazione..."
        '
        'LblTime9
        '
        Me.LblTime9.AutoSize = True
        Me.LblTime9.ForeColor = System.Drawing.Color.White
        Me.LblTime9.Location = New System.Drawing.Point(474, 0)
        Me.LblTime9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTime9.Name = "LblTime9"
        Me.LblTime9.Size = New System.Drawing.Size(68, 12)
        Me.LblTime9.TabIndex = 9
        Me.LblTime9.Text = "10 secondi"
        Me.LblTime9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPercentBar9
        '
        Me.LblPercentBar9.AutoSize = True
        Me.LblPercentBar9.ForeColor = System.Drawing.Color.White
        Me.LblPercentBar9.Location = New System.Drawing.Point(190, 0)
        Me.LblPercentBar9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPercentBar9.Name = "LblPercentBar9"
        Me.LblPercentBar9.Size = New System.Drawing.Size(39, 12)
        Me.LblPercentBar9.TabIndex = 9
        Me.LblPercentBar9.Text = "100%"
        Me.LblPercentBar9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrBar9
        '
        Me.LblDescrBar9.AutoSize = True
        Me.LblDescrBar9.ForeColor = System.Drawing.Color.White
        Me.LblDescrBar9.Location = New System.Drawing.Point(74, 0)
        Me.LblDescrBar9.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblDescrBar9.Name = "LblDescrBar9"
        Me.LblDescrBar9.Size = New System.Drawing.Size(113, 12)
        Me.LblDescrBar9.TabIndex = 4
        Me.LblDescrBar9.Text = "stato complessivo :"
        '
        'LblDescrComplete9
        '
        Me.LblDescrComplete9.AutoEllipsis = True
        Me.LblDescrComplete9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescrComplete9.ForeColor = System.Drawing.Color.White
        Me.LblDescrComplete9.Location = New System.Drawing.Point(229, 0)
        Me.LblDescrComplete9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDescrComplete9.Name = "LblDescrComplete9"
        Me.LblDescrComplete9.Size = New System.Drawing.Size(245, 12)
        Me.LblDescrComplete9.TabIndex = 10
        Me.LblDescrComplete9.Text = "completato..."
        '
        'TlpRecord9
        '
        Me.TlpRecord9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpRecord9.ColumnCount = 3
        Me.TlpRecord9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpRecord9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpRecord9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord9.Controls.Add(Me.LblRecord9, 1, 0)
        Me.TlpRecord9.Controls.Add(Me.LblDecsrTransmission9, 2, 0)
        Me.TlpRecord9.Location = New System.Drawing.Point(3, 25)
        Me.TlpRecord9.Name = "TlpRecord9"
        Me.TlpRecord9.RowCount = 1
        Me.TlpRecord9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRecord9.Size = New System.Drawing.Size(708, 12)
        Me.TlpRecord9.TabIndex = 22
        '
        'LblRecord9
        '
        Me.LblRecord9.AutoSize = True
        Me.LblRecord9.ForeColor = System.Drawing.Color.White
        Me.LblRecord9.Location = New System.Drawing.Point(9, 0)
        Me.LblRecord9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblRecord9.Name = "LblRecord9"
        Me.LblRecord9.Size = New System.Drawing.Size(53, 12)
        Me.LblRecord9.TabIndex = 7
        Me.LblRecord9.Text = "Prodotto"
        '
        'LblDecsrTransmission9
        '
        Me.LblDecsrTransmission9.AutoEllipsis = True
        Me.LblDecsrTransmission9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDecsrTransmission9.ForeColor = System.Drawing.Color.White
        Me.LblDecsrTransmission9.Location = New System.Drawing.Point(62, 0)
        Me.LblDecsrTransmission9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDecsrTransmission9.Name = "LblDecsrTransmission9"
        Me.LblDecsrTransmission9.Size = New System.Drawing.Size(646, 12)
        Me.LblDecsrTransmission9.TabIndex = 10
        Me.LblDecsrTransmission9.Text = "in corso..."
        '
        'TlpSubBar9
        '
        Me.TlpSubBar9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpSubBar9.ColumnCount = 3
        Me.TlpSubBar9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpSubBar9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSubBar9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpSubBar9.Controls.Add(Me.LblSubBar9, 1, 0)
        Me.TlpSubBar9.Location = New System.Drawing.Point(3, 32)
        Me.TlpSubBar9.Name = "TlpSubBar9"
        Me.TlpSubBar9.RowCount = 1
        Me.TlpSubBar9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSubBar9.Size = New System.Drawing.Size(708, 20)
        Me.TlpSubBar9.TabIndex = 20
        '
        'LblSubBar9
        '
        Me.LblSubBar9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblSubBar9.AutoSize = True
        Me.LblSubBar9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblSubBar9.ForeColor = System.Drawing.Color.White
        Me.LblSubBar9.Location = New System.Drawing.Point(9, 5)
        Me.LblSubBar9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblSubBar9.Name = "LblSubBar9"
        Me.LblSubBar9.Size = New System.Drawing.Size(685, 13)
        Me.LblSubBar9.TabIndex = 0
        Me.LblSubBar9.Text = "================================================================================" & _
            "================================="
        Me.LblSubBar9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpBar9
        '
        Me.TlpBar9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBar9.ColumnCount = 3
        Me.TlpBar9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TlpBar9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpBar9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TlpBar9.Controls.Add(Me.LblTickBar9, 2, 0)
        Me.TlpBar9.Controls.Add(Me.LblBar9, 1, 0)
        Me.TlpBar9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpBar9.Location = New System.Drawing.Point(3, 8)
        Me.TlpBar9.Name = "TlpBar9"
        Me.TlpBar9.RowCount = 1
        Me.TlpBar9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBar9.Size = New System.Drawing.Size(708, 20)
        Me.TlpBar9.TabIndex = 19
        '
        'LblTickBar9
        '
        Me.LblTickBar9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblTickBar9.AutoSize = True
        Me.LblTickBar9.BackColor = System.Drawing.Color.Transparent
        Me.LblTickBar9.ForeColor = System.Drawing.Color.White
        Me.LblTickBar9.Location = New System.Drawing.Point(694, 4)
        Me.LblTickBar9.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.LblTickBar9.Name = "LblTickBar9"
        Me.LblTickBar9.Size = New System.Drawing.Size(12, 13)
        Me.LblTickBar9.TabIndex = 1
        Me.LblTickBar9.Text = "/"
        Me.LblTickBar9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBar9
        '
        Me.LblBar9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblBar9.AutoSize = True
        Me.LblBar9.ForeColor = System.Drawing.Color.White
        Me.LblBar9.Location = New System.Drawing.Point(9, 5)
        Me.LblBar9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBar9.Name = "LblBar9"
        Me.LblBar9.Size = New System.Drawing.Size(685, 13)
        Me.LblBar9.TabIndex = 0
        Me.LblBar9.Text = "================================================================================" & _
            "================================="
        Me.LblBar9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOk.BackgroundImage = CType(resources.GetObject("BtnOk.BackgroundImage"), System.Drawing.Image)
        Me.BtnOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.Location = New System.Drawing.Point(751, 8)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(21, 22)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'FormTrasmissione
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(792, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GrbMain)
        Me.Controls.Add(Me.BtnOk)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTrasmissione"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Trasmissione Dati"
        Me.GrbMain.ResumeLayout(False)
        Me.FlpMain.ResumeLayout(False)
        Me.PnlScale1.ResumeLayout(False)
        Me.TlpStatus1.ResumeLayout(False)
        Me.TlpStatus1.PerformLayout()
        Me.TlpRecord1.ResumeLayout(False)
        Me.TlpRecord1.PerformLayout()
        Me.TlpSubBar1.ResumeLayout(False)
        Me.TlpSubBar1.PerformLayout()
        Me.TlpBar1.ResumeLayout(False)
        Me.TlpBar1.PerformLayout()
        Me.PnlScale2.ResumeLayout(False)
        Me.TlpStatus2.ResumeLayout(False)
        Me.TlpStatus2.PerformLayout()
        Me.TlpRecord2.ResumeLayout(False)
        Me.TlpRecord2.PerformLayout()
        Me.TlpSubBar2.ResumeLayout(False)
        Me.TlpSubBar2.PerformLayout()
        Me.TlpBar2.ResumeLayout(False)
        Me.TlpBar2.PerformLayout()
        Me.PnlScale3.ResumeLayout(False)
        Me.TlpStatus3.ResumeLayout(False)
        Me.TlpStatus3.PerformLayout()
        Me.TlpRecord3.ResumeLayout(False)
        Me.TlpRecord3.PerformLayout()
        Me.TlpSubBar3.ResumeLayout(False)
        Me.TlpSubBar3.PerformLayout()
        Me.TlpBar3.ResumeLayout(False)
        Me.TlpBar3.PerformLayout()
        Me.PnlScale4.ResumeLayout(False)
        Me.TlpStatus4.ResumeLayout(False)
        Me.TlpStatus4.PerformLayout()
        Me.TlpRecord4.ResumeLayout(False)
        Me.TlpRecord4.PerformLayout()
        Me.TlpSubBar4.ResumeLayout(False)
        Me.TlpSubBar4.PerformLayout()
        Me.TlpBar4.ResumeLayout(False)
        Me.TlpBar4.PerformLayout()
        Me.PnlScale5.ResumeLayout(False)
        Me.TlpStatus5.ResumeLayout(False)
        Me.TlpStatus5.PerformLayout()
        Me.TlpRecord5.ResumeLayout(False)
        Me.TlpRecord5.PerformLayout()
        Me.TlpSubBar5.ResumeLayout(False)
        Me.TlpSubBar5.PerformLayout()
        Me.TlpBar5.ResumeLayout(False)
        Me.TlpBar5.PerformLayout()
        Me.PnlScale6.ResumeLayout(False)
        Me.TlpStatus6.ResumeLayout(False)
        Me.TlpStatus6.PerformLayout()
        Me.TlpRecord6.ResumeLayout(False)
        Me.TlpRecord6.PerformLayout()
        Me.TlpSubBar6.ResumeLayout(False)
        Me.TlpSubBar6.PerformLayout()
        Me.TlpBar6.ResumeLayout(False)
        Me.TlpBar6.PerformLayout()
        Me.PnlScale7.ResumeLayout(False)
        Me.TlpStatus7.ResumeLayout(False)
        Me.TlpStatus7.PerformLayout()
        Me.TlpRecord7.ResumeLayout(False)
        Me.TlpRecord7.PerformLayout()
        Me.TlpSubBar7.ResumeLayout(False)
        Me.TlpSubBar7.PerformLayout()
        Me.TlpBar7.ResumeLayout(False)
        Me.TlpBar7.PerformLayout()
        Me.PnlScale8.ResumeLayout(False)
        Me.TlpStatus8.ResumeLayout(False)
        Me.TlpStatus8.PerformLayout()
        Me.TlpRecord8.ResumeLayout(False)
        Me.TlpRecord8.PerformLayout()
        Me.TlpSubBar8.ResumeLayout(False)
        Me.TlpSubBar8.PerformLayout()
        Me.TlpBar8.ResumeLayout(False)
        Me.TlpBar8.PerformLayout()
        Me.PnlScale9.ResumeLayout(False)
        Me.TlpStatus9.ResumeLayout(False)
        Me.TlpStatus9.PerformLayout()
        Me.TlpRecord9.ResumeLayout(False)
        Me.TlpRecord9.PerformLayout()
        Me.TlpSubBar9.ResumeLayout(False)
        Me.TlpSubBar9.PerformLayout()
        Me.TlpBar9.ResumeLayout(False)
        Me.TlpBar9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
