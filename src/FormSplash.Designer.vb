<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSplash))
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.LblCopyrightAssembly = New System.Windows.Forms.Label
        Me.LblNameAssembly = New System.Windows.Forms.Label
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PnlMain.BackgroundImage = CType(resources.GetObject("PnlMain.BackgroundImage"), System.Drawing.Image)
        Me.PnlMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PnlMain.Controls.Add(Me.LblCopyrightAssembly)
        Me.PnlMain.Controls.Add(Me.LblNameAssembly)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(388, 478)
        Me.PnlMain.TabIndex = 0
        '
        'LblCopyrightAssembly
        '
        Me.LblCopyrightAssembly.AutoSize = True
        Me.LblCopyrightAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopyrightAssembly.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblCopyrightAssembly.Location = New System.Drawing.Point(15, 36)
        Me.LblCopyrightAssembly.Name = "LblCopyrightAssembly"
        Me.LblCopyrightAssembly.Size = New System.Drawing.Size(168, 16)
        Me.LblCopyrightAssembly.TabIndex = 1
        Me.LblCopyrightAssembly.Text = "Copyright © Ixdezo srl 2012"
        '
        'LblNameAssembly
        '
        Me.LblNameAssembly.AutoSize = True
        Me.LblNameAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNameAssembly.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblNameAssembly.Location = New System.Drawing.Point(15, 16)
        Me.LblNameAssembly.Name = "LblNameAssembly"
        Me.LblNameAssembly.Size = New System.Drawing.Size(166, 16)
        Me.LblNameAssembly.TabIndex = 0
        Me.LblNameAssembly.Text = "Ixdezo PC Trace   Rev. 2.8"
        '
        'FormSplash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(390, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSplash"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.Color.White
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents LblNameAssembly As System.Windows.Forms.Label
    Friend WithEvents LblCopyrightAssembly As System.Windows.Forms.Label
End Class
