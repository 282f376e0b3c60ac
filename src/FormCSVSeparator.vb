''' <summary>
''' Dialog that shows the chosen field separator in a label; Change reveals a combo box, picking an
''' entry copies its translated text into the label and hides the combo again, and OK just closes
''' the form.
''' </summary>
Public Class FormCSVSeparator

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close() ''Chiudo la finestra quando premo OK
    End Sub

    Private Sub BtnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChange.Click
        CmbSeparator.Visible = True ''Faccio apparire il ComboBox selezione separatore
    End Sub

    Private Sub CmbSeparator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSeparator.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, and then SelectedItem is Nothing, so
        ' ToString would throw.
        If (CmbSeparator.SelectedIndex >= 0) Then
            LblSeparator.Text = CmbSeparator.SelectedItem.ToString() ''Metto il valore dentro la label
        End If
        ' Hidden even with no valid pick, so Change must be pressed again.
        CmbSeparator.Visible = False ''Faccio riscomparire il ComboBox
    End Sub

    Private Sub FormCSVSeparator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''Traduzione
        Me.Text = MyTranslationManager.tr("Separatore di campo")
        LblTitle.Text = MyTranslationManager.tr("Separatore di campo") & ":"
        BtnChange.Text = MyTranslationManager.tr("Cambia") & "..."
        ' Replaces items by index, so the combo must already hold at least three entries.
        CmbSeparator.Items(0) = MyTranslationManager.tr("Virgola")
        CmbSeparator.Items(1) = MyTranslationManager.tr("Tabulazione")
        CmbSeparator.Items(2) = MyTranslationManager.tr("Punto e virgola")
        LblSeparator.Text = MyTranslationManager.tr("Punto e virgola")
    End Sub

End Class
