<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoftwareActivation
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
        Me.LblTemporaryActivation = New System.Windows.Forms.Label
        Me.LblInfo = New System.Windows.Forms.Label
        Me.LblIdCode = New System.Windows.Forms.Label
        Me.TxbIdCode = New System.Windows.Forms.TextBox
        Me.LblFactory = New System.Windows.Forms.Label
        Me.TxbFactory = New System.Windows.Forms.TextBox
        Me.LblEmail = New System.Windows.Forms.Label
        Me.TxbEmail = New System.Windows.Forms.TextBox
        Me.LblActivationCode = New System.Windows.Forms.Label
        Me.TxbActivationCode = New System.Windows.Forms.TextBox
        Me.BtnActivate = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblTemporaryActivation
        '
        Me.LblTemporaryActivation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblTemporaryActivation.ForeColor = System.Drawing.Color.DarkOrange
        Me.LblTemporaryActivation.Location = New System.Drawing.Point(12, 9)
        Me.LblTemporaryActivation.Name = "LblTemporaryActivation"
        Me.LblTemporaryActivation.Size = New System.Drawing.Size(436, 36)
        Me.LblTemporaryActivation.TabIndex = 0
        Me.LblTemporaryActivation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTemporaryActivation.Visible = False
        '
        'LblInfo
        '
        Me.LblInfo.Location = New System.Drawing.Point(12, 50)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(436, 44)
        Me.LblInfo.TabIndex = 1
        Me.LblInfo.Text = "Comunicare al fornitore il codice identificativo, la ragione sociale e l'email pe" & _
            "r ricevere il codice di attivazione."
        '
        'LblIdCode
        '
        Me.LblIdCode.AutoSize = True
        Me.LblIdCode.Location = New System.Drawing.Point(12, 104)
        Me.LblIdCode.Name = "LblIdCode"
        Me.LblIdCode.Size = New System.Drawing.Size(130, 15)
        Me.LblIdCode.TabIndex = 2
        Me.LblIdCode.Text = "Codice identificativo :"
        '
        'TxbIdCode
        '
        Me.TxbIdCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbIdCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxbIdCode.Location = New System.Drawing.Point(170, 101)
        Me.TxbIdCode.Name = "TxbIdCode"
        Me.TxbIdCode.ReadOnly = True
        Me.TxbIdCode.Size = New System.Drawing.Size(278, 21)
        Me.TxbIdCode.TabIndex = 3
        Me.TxbIdCode.TabStop = False
        '
        'LblFactory
        '
        Me.LblFactory.AutoSize = True
        Me.LblFactory.Location = New System.Drawing.Point(12, 134)
        Me.LblFactory.Name = "LblFactory"
        Me.LblFactory.Size = New System.Drawing.Size(103, 15)
        Me.LblFactory.TabIndex = 4
        Me.LblFactory.Text = "Ragione sociale :"
        '
        'TxbFactory
        '
        Me.TxbFactory.Location = New System.Drawing.Point(170, 131)
        Me.TxbFactory.Name = "TxbFactory"
        Me.TxbFactory.Size = New System.Drawing.Size(278, 21)
        Me.TxbFactory.TabIndex = 5
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.Location = New System.Drawing.Point(12, 164)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(45, 15)
        Me.LblEmail.TabIndex = 6
        Me.LblEmail.Text = "Email :"
        '
        'TxbEmail
        '
        Me.TxbEmail.Location = New System.Drawing.Point(170, 161)
        Me.TxbEmail.Name = "TxbEmail"
        Me.TxbEmail.Size = New System.Drawing.Size(278, 21)
        Me.TxbEmail.TabIndex = 7
        '
        'LblActivationCode
        '
        Me.LblActivationCode.AutoSize = True
        Me.LblActivationCode.Location = New System.Drawing.Point(12, 194)
        Me.LblActivationCode.Name = "LblActivationCode"
        Me.LblActivationCode.Size = New System.Drawing.Size(136, 15)
        Me.LblActivationCode.TabIndex = 8
        Me.LblActivationCode.Text = "Codice di attivazione :"
        '
        'TxbActivationCode
        '
        Me.TxbActivationCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbActivationCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxbActivationCode.Location = New System.Drawing.Point(170, 191)
        Me.TxbActivationCode.Name = "TxbActivationCode"
        Me.TxbActivationCode.Size = New System.Drawing.Size(278, 21)
        Me.TxbActivationCode.TabIndex = 9
        '
        'BtnActivate
        '
        Me.BtnActivate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnActivate.FlatAppearance.BorderColor = System.Drawing.Color.SlateGray
        Me.BtnActivate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnActivate.Location = New System.Drawing.Point(262, 232)
        Me.BtnActivate.Name = "BtnActivate"
        Me.BtnActivate.Size = New System.Drawing.Size(90, 28)
        Me.BtnActivate.TabIndex = 10
        Me.BtnActivate.Text = "Attiva"
        Me.BtnActivate.UseVisualStyleBackColor = False
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.SlateGray
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Location = New System.Drawing.Point(358, 232)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(90, 28)
        Me.BtnClose.TabIndex = 11
        Me.BtnClose.Text = "Chiudi"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'SoftwareActivation
        '
        Me.AcceptButton = Me.BtnActivate
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(460, 272)
        Me.Controls.Add(Me.LblTemporaryActivation)
        Me.Controls.Add(Me.LblInfo)
        Me.Controls.Add(Me.LblIdCode)
        Me.Controls.Add(Me.TxbIdCode)
        Me.Controls.Add(Me.LblFactory)
        Me.Controls.Add(Me.TxbFactory)
        Me.Controls.Add(Me.LblEmail)
        Me.Controls.Add(Me.TxbEmail)
        Me.Controls.Add(Me.LblActivationCode)
        Me.Controls.Add(Me.TxbActivationCode)
        Me.Controls.Add(Me.BtnActivate)
        Me.Controls.Add(Me.BtnClose)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.ForeColor = System.Drawing.Color.DimGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SoftwareActivation"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attivazione Software"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTemporaryActivation As System.Windows.Forms.Label
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents LblIdCode As System.Windows.Forms.Label
    Friend WithEvents TxbIdCode As System.Windows.Forms.TextBox
    Friend WithEvents LblFactory As System.Windows.Forms.Label
    Friend WithEvents TxbFactory As System.Windows.Forms.TextBox
    Friend WithEvents LblEmail As System.Windows.Forms.Label
    Friend WithEvents TxbEmail As System.Windows.Forms.TextBox
    Friend WithEvents LblActivationCode As System.Windows.Forms.Label
    Friend WithEvents TxbActivationCode As System.Windows.Forms.TextBox
    Friend WithEvents BtnActivate As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
