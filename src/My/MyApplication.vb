' At startup, compares the stored activation code with one computed from a generated id. A match
' lets startup continue unchanged; otherwise a still-valid temporary code shows the activation
' form as a dialog with the days left, and any other case makes that form the main window.
Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        Dim OggettoAttivazione As New SoftwareActivation
        Dim IdCodeTemp As String = OggettoAttivazione.GeneraCodiceId
        Dim registered As Boolean
        ' When the codes match, none of the branches below run and the normal main form loads.
        registered = CBool(OggettoAttivazione.GeneraCodiceAttivazione(IdCodeTemp) = My.Settings.ActivationCode)

        If Not registered Then
            ' e' abilitata la possibilità di attivazionei temporanee?

            If OggettoAttivazione.VerificaCodiceAttivazioneTemporanea _
                    (My.Settings.ActivationCode, IdCodeTemp) Then

                Dim Scadenza As Date = OggettoAttivazione.ScadenzaAttivazioneTemporanea(My.Settings.ActivationCode)

                ' Only dates are compared, so the expiry day itself still counts as valid.
                If Scadenza.Date >= Now.Date Then
                    OggettoAttivazione.RestartSystem = False
                    Dim giorni As TimeSpan = Scadenza.Date.Subtract(Now.Date)

                    Dim msg As String

                    Dim giorniRimasti As String

                    ' The current day is counted too: an expiry two days ahead gives Days = 2 and
                    ' shows 3.
                    giorniRimasti = CStr(giorni.Days + 1)

                    msg = OggettoAttivazione.MSG_NN_DAYS.Replace("NN", giorniRimasti)

                    ' On the expiry day Days is 0, so the single-day message replaces the count.
                    If giorni.Days = 0 Then
                        msg = OggettoAttivazione.MSG_1_DAY
                    End If

                    OggettoAttivazione.LblTemporaryActivation.Text = (msg + My.Application.Info.ProductName).ToUpper

                    OggettoAttivazione.LblTemporaryActivation.Visible = True
                    ' This blocks until the dialog closes, then startup continues.
                    OggettoAttivazione.ShowDialog()
                    Exit Sub
                Else
                    ' ATTIVAZIONE TEMPORANEA SCADUTA

                    MsgBox(OggettoAttivazione.MSG_EXPIRY, MsgBoxStyle.Exclamation)

                    ' The splash is hidden first so it does not cover the activation form.
                    My.Application.HideSplashScreen()

                    My.Application.MainForm = OggettoAttivazione
                    OggettoAttivazione.Show()
                    Exit Sub

                End If

            Else
                ' software non attivato e non abilitato all'attivazione temporanea

                My.Application.HideSplashScreen()

                ' Swapping MainForm here makes the activation form the application's main window
                ' instead of the usual one.
                My.Application.MainForm = OggettoAttivazione
                OggettoAttivazione.Show()
                Exit Sub


            End If


        End If
    End Sub

End Class
End Namespace
