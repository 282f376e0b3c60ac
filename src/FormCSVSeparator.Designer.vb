<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCSVSeparator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCSVSeparator))
        Me.BtnOk = New System.Windows.Forms.Button
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblSeparator = New System.Windows.Forms.Label
        Me.BtnChange = New System.Windows.Forms.Button
        Me.CmbSeparator = New System.Windows.Forms.ComboBox
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.SlateGray
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.Location = New System.Drawing.Point(106, 58)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(82, 25)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTitle.AutoEllipsis = True
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.LblTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblTitle.Location = New System.Drawing.Point(5, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(190, 25)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Separatore di campo:"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSeparator
        '
        Me.LblSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSeparator.AutoEllipsis = True
        Me.LblSeparator.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LblSeparator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblSeparator.Location = New System.Drawing.Point(12, 31)
        Me.LblSeparator.Name = "LblSeparator"
        Me.LblSeparator.Size = New System.Drawing.Size(176, 25)
        Me.LblSeparator.TabIndex = 2
        Me.LblSeparator.Text = "Punto e virgola"
        Me.LblSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnChange
        '
        Me.BtnChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnChange.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnChange.FlatAppearance.BorderColor = System.Drawing.Color.SlateGray
        Me.BtnChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnChange.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnChange.Location = New System.Drawing.Point(12, 58)
        Me.BtnChange.Name = "BtnChange"
        Me.BtnChange.Size = New System.Drawing.Size(82, 25)
        Me.BtnChange.TabIndex = 3
        Me.BtnChange.Text = "Cambia..."
        Me.BtnChange.UseVisualStyleBackColor = False
        '
        'CmbSeparator
        '
        Me.CmbSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSeparator.BackColor = System.Drawing.Color.Silver
        Me.CmbSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeparator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbSeparator.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.CmbSeparator.ForeColor = System.Drawing.Color.White
        Me.CmbSeparator.FormattingEnabled = True
        Me.CmbSeparator.Items.AddRange(New Object() {"Virgola", "Tabulazione", "Punto e virgola"})
        Me.CmbSeparator.Location = New System.Drawing.Point(12, 27)
        Me.CmbSeparator.Name = "CmbSeparator"
        Me.CmbSeparator.Size = New System.Drawing.Size(176, 43)
        Me.CmbSeparator.TabIndex = 4
        Me.CmbSeparator.Visible = False
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.BtnChange)
        Me.PnlMain.Controls.Add(Me.LblTitle)
        Me.PnlMain.Controls.Add(Me.CmbSeparator)
        Me.PnlMain.Controls.Add(Me.BtnOk)
        Me.PnlMain.Controls.Add(Me.LblSeparator)
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(200, 94)
        Me.PnlMain.TabIndex = 5
        '
        'FormCSVSeparator
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.CancelButton = Me.BtnOk
        Me.ClientSize = New System.Drawing.Size(202, 96)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.ForeColor = System.Drawing.Color.DimGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCSVSeparator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Separatore di campo"
        Me.PnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblSeparator As System.Windows.Forms.Label
    Friend WithEvents BtnChange As System.Windows.Forms.Button
    Friend WithEvents CmbSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
End Class
