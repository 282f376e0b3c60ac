<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWait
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.LblWait = New System.Windows.Forms.Label
        Me.TimerWait = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.LblWait)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(238, 58)
        Me.PnlMain.TabIndex = 0
        '
        'LblWait
        '
        Me.LblWait.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblWait.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.LblWait.ForeColor = System.Drawing.Color.DimGray
        Me.LblWait.Location = New System.Drawing.Point(0, 0)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(238, 58)
        Me.LblWait.TabIndex = 0
        Me.LblWait.Text = "Attendere prego..."
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerWait
        '
        Me.TimerWait.Interval = 1000
        '
        'FormWait
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(240, 60)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWait"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendere"
        Me.PnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents LblWait As System.Windows.Forms.Label
    Friend WithEvents TimerWait As System.Windows.Forms.Timer
End Class
