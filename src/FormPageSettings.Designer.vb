<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPageSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPageSettings))
        Me.TlpButtons = New System.Windows.Forms.TableLayoutPanel
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.GrbLandscape = New System.Windows.Forms.GroupBox
        Me.RdbHorizontal = New System.Windows.Forms.RadioButton
        Me.RdbVertical = New System.Windows.Forms.RadioButton
        Me.GrbMargins = New System.Windows.Forms.GroupBox
        Me.NumMarginBottom = New System.Windows.Forms.NumericUpDown
        Me.NumMarginTop = New System.Windows.Forms.NumericUpDown
        Me.NumMarginRight = New System.Windows.Forms.NumericUpDown
        Me.NumMarginLeft = New System.Windows.Forms.NumericUpDown
        Me.LblDescrMarginBottom = New System.Windows.Forms.Label
        Me.LblDescrMarginTop = New System.Windows.Forms.Label
        Me.LblDescrMarginRight = New System.Windows.Forms.Label
        Me.LblDescrMarginLeft = New System.Windows.Forms.Label
        Me.GrbPageSize = New System.Windows.Forms.GroupBox
        Me.LblDescrPage = New System.Windows.Forms.Label
        Me.PnlPageCustom = New System.Windows.Forms.Panel
        Me.NumCustomHeight = New System.Windows.Forms.NumericUpDown
        Me.NumCustomWidth = New System.Windows.Forms.NumericUpDown
        Me.LblDescrCustomWidth = New System.Windows.Forms.Label
        Me.LblDescrCustomHeight = New System.Windows.Forms.Label
        Me.CmbPageSize = New System.Windows.Forms.ComboBox
        Me.PnlPreview = New System.Windows.Forms.Panel
        Me.TrackBarZoom = New System.Windows.Forms.TrackBar
        Me.LblDescrZoom = New System.Windows.Forms.Label
        Me.ImageListPaper = New System.Windows.Forms.ImageList(Me.components)
        Me.TlpButtons.SuspendLayout()
        Me.GrbLandscape.SuspendLayout()
        Me.GrbMargins.SuspendLayout()
        CType(Me.NumMarginBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbPageSize.SuspendLayout()
        Me.PnlPageCustom.SuspendLayout()
        CType(Me.NumCustomHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCustomWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpButtons
        '
        Me.TlpButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpButtons.ColumnCount = 3
        Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtons.Controls.Add(Me.BtnOk, 2, 0)
        Me.TlpButtons.Controls.Add(Me.BtnCancel, 0, 0)
        Me.TlpButtons.Location = New System.Drawing.Point(116, 364)
        Me.TlpButtons.Name = "TlpButtons"
        Me.TlpButtons.RowCount = 1
        Me.TlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpButtons.Size = New System.Drawing.Size(182, 29)
        Me.TlpButtons.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(99, 3)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(80, 23)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "OK"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(3, 3)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 23)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "Annulla"
        '
        'GrbLandscape
        '
        Me.GrbLandscape.Controls.Add(Me.RdbHorizontal)
        Me.GrbLandscape.Controls.Add(Me.RdbVertical)
        Me.GrbLandscape.Location = New System.Drawing.Point(168, 13)
        Me.GrbLandscape.Name = "GrbLandscape"
        Me.GrbLandscape.Size = New System.Drawing.Size(128, 80)
        Me.GrbLandscape.TabIndex = 2
        Me.GrbLandscape.TabStop = False
        Me.GrbLandscape.Text = "Orientamento"
        '
        'RdbHorizontal
        '
        Me.RdbHorizontal.AutoSize = True
        Me.RdbHorizontal.Location = New System.Drawing.Point(20, 50)
        Me.RdbHorizontal.Name = "RdbHorizontal"
        Me.RdbHorizontal.Size = New System.Drawing.Size(77, 17)
        Me.RdbHorizontal.TabIndex = 5
        Me.RdbHorizontal.Text = "Orizzontale"
        Me.RdbHorizontal.UseVisualStyleBackColor = True
        '
        'RdbVertical
        '
        Me.RdbVertical.AutoSize = True
        Me.RdbVertical.Checked = True
        Me.RdbVertical.Location = New System.Drawing.Point(20, 22)
        Me.RdbVertical.Name = "RdbVertical"
        Me.RdbVertical.Size = New System.Drawing.Size(66, 17)
        Me.RdbVertical.TabIndex = 4
        Me.RdbVertical.TabStop = True
        Me.RdbVertical.Text = "Verticale"
        Me.RdbVertical.UseVisualStyleBackColor = True
        '
        'GrbMargins
        '
        Me.GrbMargins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbMargins.Controls.Add(Me.NumMarginBottom)
        Me.GrbMargins.Controls.Add(Me.NumMarginTop)
        Me.GrbMargins.Controls.Add(Me.NumMarginRight)
        Me.GrbMargins.Controls.Add(Me.NumMarginLeft)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginBottom)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginTop)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginRight)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginLeft)
        Me.GrbMargins.Location = New System.Drawing.Point(17, 263)
        Me.GrbMargins.Name = "GrbMargins"
        Me.GrbMargins.Size = New System.Drawing.Size(281, 90)
        Me.GrbMargins.TabIndex = 3
        Me.GrbMargins.TabStop = False
        Me.GrbMargins.Text = "Margini (millimetri)"
        '
        'NumMarginBottom
        '
        Me.NumMarginBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMarginBottom.Location = New System.Drawing.Point(207, 57)
        Me.NumMarginBottom.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginBottom.Name = "NumMarginBottom"
        Me.NumMarginBottom.Size = New System.Drawing.Size(60, 20)
        Me.NumMarginBottom.TabIndex = 20
        '
        'NumMarginTop
        '
        Me.NumMarginTop.Location = New System.Drawing.Point(77, 57)
        Me.NumMarginTop.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginTop.Name = "NumMarginTop"
        Me.NumMarginTop.Size = New System.Drawing.Size(60, 20)
        Me.NumMarginTop.TabIndex = 19
        '
        'NumMarginRight
        '
        Me.NumMarginRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMarginRight.Location = New System.Drawing.Point(207, 23)
        Me.NumMarginRight.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginRight.Name = "NumMarginRight"
        Me.NumMarginRight.Size = New System.Drawing.Size(60, 20)
        Me.NumMarginRight.TabIndex = 18
        '
        'NumMarginLeft
        '
        Me.NumMarginLeft.Location = New System.Drawing.Point(77, 23)
        Me.NumMarginLeft.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginLeft.Name = "NumMarginLeft"
        Me.NumMarginLeft.Size = New System.Drawing.Size(60, 20)
        Me.NumMarginLeft.TabIndex = 17
        '
        'LblDescrMarginBottom
        '
        Me.LblDescrMarginBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrMarginBottom.Location = New System.Drawing.Point(148, 60)
        Me.LblDescrMarginBottom.Name = "LblDescrMarginBottom"
        Me.LblDescrMarginBottom.Size = New System.Drawing.Size(55, 13)
        Me.LblDescrMarginBottom.TabIndex = 7
        Me.LblDescrMarginBottom.Text = "Inferiore:"
        Me.LblDescrMarginBottom.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrMarginTop
        '
        Me.LblDescrMarginTop.Location = New System.Drawing.Point(13, 60)
        Me.LblDescrMarginTop.Name = "LblDescrMarginTop"
        Me.LblDescrMarginTop.Size = New System.Drawing.Size(60, 13)
        Me.LblDescrMarginTop.TabIndex = 6
        Me.LblDescrMarginTop.Text = "Superiore:"
        Me.LblDescrMarginTop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrMarginRight
        '
        Me.LblDescrMarginRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrMarginRight.Location = New System.Drawing.Point(148, 26)
        Me.LblDescrMarginRight.Name = "LblDescrMarginRight"
        Me.LblDescrMarginRight.Size = New System.Drawing.Size(55, 13)
        Me.LblDescrMarginRight.TabIndex = 5
        Me.LblDescrMarginRight.Text = "Destro:"
        Me.LblDescrMarginRight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrMarginLeft
        '
        Me.LblDescrMarginLeft.Location = New System.Drawing.Point(13, 26)
        Me.LblDescrMarginLeft.Name = "LblDescrMarginLeft"
        Me.LblDescrMarginLeft.Size = New System.Drawing.Size(60, 13)
        Me.LblDescrMarginLeft.TabIndex = 4
        Me.LblDescrMarginLeft.Text = "Sinistro:"
        Me.LblDescrMarginLeft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GrbPageSize
        '
        Me.GrbPageSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbPageSize.Controls.Add(Me.LblDescrPage)
        Me.GrbPageSize.Controls.Add(Me.PnlPageCustom)
        Me.GrbPageSize.Controls.Add(Me.CmbPageSize)
        Me.GrbPageSize.Location = New System.Drawing.Point(17, 160)
        Me.GrbPageSize.Name = "GrbPageSize"
        Me.GrbPageSize.Size = New System.Drawing.Size(281, 91)
        Me.GrbPageSize.TabIndex = 4
        Me.GrbPageSize.TabStop = False
        Me.GrbPageSize.Text = "Foglio (millimetri)"
        '
        'LblDescrPage
        '
        Me.LblDescrPage.Location = New System.Drawing.Point(13, 24)
        Me.LblDescrPage.Name = "LblDescrPage"
        Me.LblDescrPage.Size = New System.Drawing.Size(60, 13)
        Me.LblDescrPage.TabIndex = 2
        Me.LblDescrPage.Text = "Formato:"
        Me.LblDescrPage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlPageCustom
        '
        Me.PnlPageCustom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlPageCustom.Controls.Add(Me.NumCustomHeight)
        Me.PnlPageCustom.Controls.Add(Me.NumCustomWidth)
        Me.PnlPageCustom.Controls.Add(Me.LblDescrCustomWidth)
        Me.PnlPageCustom.Controls.Add(Me.LblDescrCustomHeight)
        Me.PnlPageCustom.Location = New System.Drawing.Point(3, 50)
        Me.PnlPageCustom.Name = "PnlPageCustom"
        Me.PnlPageCustom.Size = New System.Drawing.Size(275, 37)
        Me.PnlPageCustom.TabIndex = 1
        '
        'NumCustomHeight
        '
        Me.NumCustomHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumCustomHeight.Location = New System.Drawing.Point(204, 8)
        Me.NumCustomHeight.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumCustomHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCustomHeight.Name = "NumCustomHeight"
        Me.NumCustomHeight.Size = New System.Drawing.Size(60, 20)
        Me.NumCustomHeight.TabIndex = 12
        Me.NumCustomHeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumCustomWidth
        '
        Me.NumCustomWidth.Location = New System.Drawing.Point(74, 8)
        Me.NumCustomWidth.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumCustomWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCustomWidth.Name = "NumCustomWidth"
        Me.NumCustomWidth.Size = New System.Drawing.Size(60, 20)
        Me.NumCustomWidth.TabIndex = 5
        Me.NumCustomWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblDescrCustomWidth
        '
        Me.LblDescrCustomWidth.Location = New System.Drawing.Point(10, 11)
        Me.LblDescrCustomWidth.Name = "LblDescrCustomWidth"
        Me.LblDescrCustomWidth.Size = New System.Drawing.Size(60, 13)
        Me.LblDescrCustomWidth.TabIndex = 11
        Me.LblDescrCustomWidth.Text = "Larghezza:"
        Me.LblDescrCustomWidth.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDescrCustomHeight
        '
        Me.LblDescrCustomHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrCustomHeight.Location = New System.Drawing.Point(145, 11)
        Me.LblDescrCustomHeight.Name = "LblDescrCustomHeight"
        Me.LblDescrCustomHeight.Size = New System.Drawing.Size(55, 13)
        Me.LblDescrCustomHeight.TabIndex = 9
        Me.LblDescrCustomHeight.Text = "Altezza:"
        Me.LblDescrCustomHeight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmbPageSize
        '
        Me.CmbPageSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPageSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPageSize.FormattingEnabled = True
        Me.CmbPageSize.Items.AddRange(New Object() {"A2", "A3", "A4", "A5", "A6", "B5", "B6", "Personalizzato"})
        Me.CmbPageSize.Location = New System.Drawing.Point(77, 21)
        Me.CmbPageSize.Name = "CmbPageSize"
        Me.CmbPageSize.Size = New System.Drawing.Size(190, 21)
        Me.CmbPageSize.TabIndex = 0
        '
        'PnlPreview
        '
        Me.PnlPreview.BackgroundImage = CType(resources.GetObject("PnlPreview.BackgroundImage"), System.Drawing.Image)
        Me.PnlPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PnlPreview.Location = New System.Drawing.Point(21, 5)
        Me.PnlPreview.Name = "PnlPreview"
        Me.PnlPreview.Size = New System.Drawing.Size(132, 132)
        Me.PnlPreview.TabIndex = 1
        '
        'TrackBarZoom
        '
        Me.TrackBarZoom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBarZoom.Location = New System.Drawing.Point(165, 122)
        Me.TrackBarZoom.Maximum = 15
        Me.TrackBarZoom.Minimum = 5
        Me.TrackBarZoom.Name = "TrackBarZoom"
        Me.TrackBarZoom.Size = New System.Drawing.Size(135, 45)
        Me.TrackBarZoom.TabIndex = 32
        Me.TrackBarZoom.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarZoom.Value = 10
        '
        'LblDescrZoom
        '
        Me.LblDescrZoom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDescrZoom.Location = New System.Drawing.Point(168, 104)
        Me.LblDescrZoom.Name = "LblDescrZoom"
        Me.LblDescrZoom.Size = New System.Drawing.Size(128, 13)
        Me.LblDescrZoom.TabIndex = 33
        Me.LblDescrZoom.Text = "Dimensione caratteri:"
        Me.LblDescrZoom.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ImageListPaper
        '
        Me.ImageListPaper.ImageStream = CType(resources.GetObject("ImageListPaper.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPaper.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListPaper.Images.SetKeyName(0, "Paper Vertical.png")
        Me.ImageListPaper.Images.SetKeyName(1, "Paper Horizontal.png")
        '
        'FormPageSettings
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(314, 401)
        Me.Controls.Add(Me.LblDescrZoom)
        Me.Controls.Add(Me.GrbPageSize)
        Me.Controls.Add(Me.GrbMargins)
        Me.Controls.Add(Me.GrbLandscape)
        Me.Controls.Add(Me.PnlPreview)
        Me.Controls.Add(Me.TlpButtons)
        Me.Controls.Add(Me.TrackBarZoom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPageSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impostazioni Pagina"
        Me.TlpButtons.ResumeLayout(False)
        Me.GrbLandscape.ResumeLayout(False)
        Me.GrbLandscape.PerformLayout()
        Me.GrbMargins.ResumeLayout(False)
        CType(Me.NumMarginBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbPageSize.ResumeLayout(False)
        Me.PnlPageCustom.ResumeLayout(False)
        CType(Me.NumCustomHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCustomWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents PnlPreview As System.Windows.Forms.Panel
    Friend WithEvents GrbLandscape As System.Windows.Forms.GroupBox
    Friend WithEvents RdbHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents RdbVertical As System.Windows.Forms.RadioButton
    Friend WithEvents GrbMargins As System.Windows.Forms.GroupBox
    Friend WithEvents LblDescrMarginBottom As System.Windows.Forms.Label
    Friend WithEvents LblDescrMarginTop As System.Windows.Forms.Label
    Friend WithEvents LblDescrMarginRight As System.Windows.Forms.Label
    Friend WithEvents LblDescrMarginLeft As System.Windows.Forms.Label
    Friend WithEvents GrbPageSize As System.Windows.Forms.GroupBox
    Friend WithEvents PnlPageCustom As System.Windows.Forms.Panel
    Friend WithEvents LblDescrCustomHeight As System.Windows.Forms.Label
    Friend WithEvents CmbPageSize As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescrPage As System.Windows.Forms.Label
    Friend WithEvents LblDescrCustomWidth As System.Windows.Forms.Label
    Friend WithEvents NumMarginBottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMarginTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMarginRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMarginLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumCustomHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumCustomWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBarZoom As System.Windows.Forms.TrackBar
    Friend WithEvents LblDescrZoom As System.Windows.Forms.Label
    Friend WithEvents ImageListPaper As System.Windows.Forms.ImageList
End Class
