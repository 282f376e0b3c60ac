Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Finestra di attivazione del software. Mostra il codice identificativo di questa macchina,
''' raccoglie ragione sociale, email e il codice di attivazione ricevuto dal fornitore.
''' Codice definitivo: firma del codice identificativo, XXXX-XXXX-XXXX-XXXX-XXXX.
''' Codice temporaneo: scadenza aaaammgg e firma di codice identificativo e scadenza, aaaammgg-XXXX-XXXX-XXXX.
''' </summary>
Public Class SoftwareActivation

    ' Chiave delle firme: il programma ricalcola la firma e la confronta con il codice memorizzato.
    Private Shared ReadOnly SIGNATURE_KEY As Byte() = Encoding.ASCII.GetBytes("e57f3bbf37f2376323007f6c00abbe54baeb5a7692594870")

    ''' <summary>
    ''' True when the window stands in for the main form: an accepted code restarts the program so
    ''' that start-up checks it again. False for the days-left notice shown before the main form.
    ''' </summary>
    Public Property RestartSystem As Boolean = True

    ''' <summary>
    ''' NN is replaced by the days left; start-up appends the product name.
    ''' </summary>
    Public ReadOnly Property MSG_NN_DAYS As String
        Get
            Return tr("Attivazione temporanea: NN giorni rimanenti per l'utilizzo di ")
        End Get
    End Property

    Public ReadOnly Property MSG_1_DAY As String
        Get
            Return tr("Attivazione temporanea: ultimo giorno per l'utilizzo di ")
        End Get
    End Property

    Public ReadOnly Property MSG_EXPIRY As String
        Get
            Return tr("Attivazione temporanea scaduta. Inserire un nuovo codice di attivazione.")
        End Get
    End Property

    ' Funzione di inizializzazione form
    Private Sub SoftwareActivation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = tr("Attivazione Software")
        LblInfo.Text = tr("Comunicare al fornitore il codice identificativo, la ragione sociale e l'email per ricevere il codice di attivazione.")
        LblIdCode.Text = tr("Codice identificativo") & " :" : LblFactory.Text = tr("Ragione sociale") & " :"
        LblEmail.Text = tr("Email") & " :" : LblActivationCode.Text = tr("Codice di attivazione") & " :"
        BtnActivate.Text = tr("Attiva") : BtnClose.Text = tr("Chiudi")

        TxbIdCode.Text = GeneraCodiceId()
        TxbFactory.Text = My.Settings.Factory
        TxbEmail.Text = My.Settings.Email
    End Sub

    ' Verifica e memorizzazione del codice inserito
    Private Sub BtnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnActivate.Click
        Dim codice As String = TxbActivationCode.Text.Trim.ToUpperInvariant

        If TxbFactory.Text.Trim = String.Empty OrElse TxbEmail.Text.Trim = String.Empty Then
            MsgBox(tr("Inserire ragione sociale ed email."), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The definitive code of this id, or a temporary code of this id not yet expired.
        If codice <> GeneraCodiceAttivazione(TxbIdCode.Text) AndAlso
           Not (VerificaCodiceAttivazioneTemporanea(codice, TxbIdCode.Text) AndAlso ScadenzaAttivazioneTemporanea(codice) >= Now.Date) Then
            MsgBox(tr("Codice di attivazione non valido."), MsgBoxStyle.Exclamation)
            TxbActivationCode.Focus()
            Exit Sub
        End If

        My.Settings.Factory = TxbFactory.Text.Trim
        My.Settings.Email = TxbEmail.Text.Trim
        My.Settings.ActivationCode = codice
        My.Settings.Save()
        MsgBox(tr("Attivazione eseguita."), MsgBoxStyle.Information)

        If RestartSystem Then Application.Restart() Else Me.Close()
    End Sub

    ' Chiusura: come finestra principale termina il programma
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Codice identificativo della macchina: /etc/machine-id dove esiste, altrimenti nome macchina e
    ''' indirizzi fisici delle schede Ethernet.
    ''' </summary>
    Public Function GeneraCodiceId() As String
        Dim origine As String
        If IO.File.Exists("/etc/machine-id") Then
            origine = IO.File.ReadAllText("/etc/machine-id").Trim
        Else
            origine = Environment.MachineName & String.Concat(From n In NetworkInterface.GetAllNetworkInterfaces
                                                             Where n.NetworkInterfaceType = NetworkInterfaceType.Ethernet
                                                             Select a = n.GetPhysicalAddress.ToString Order By a)
        End If
        Using sha As SHA256 = SHA256.Create()
            Return Gruppi(sha.ComputeHash(Encoding.UTF8.GetBytes(origine)), 4)
        End Using
    End Function

    ''' <summary>
    ''' Codice di attivazione definitivo che spetta a un codice identificativo.
    ''' </summary>
    Public Function GeneraCodiceAttivazione(ByVal idCode As String) As String
        Return Firma("P" & idCode, 5)
    End Function

    ''' <summary>
    ''' True only for a temporary code issued for this id: its check part must be the signature of
    ''' the id and of the expiry date the code carries.
    ''' </summary>
    Public Function VerificaCodiceAttivazioneTemporanea(ByVal activationCode As String, ByVal idCode As String) As Boolean
        If activationCode Is Nothing OrElse activationCode.Length <> 23 OrElse activationCode.Chars(8) <> "-"c Then Return False
        If ScadenzaAttivazioneTemporanea(activationCode) = Date.MinValue Then Return False
        Return activationCode.Substring(9) = Firma("T" & idCode & activationCode.Substring(0, 8), 3)
    End Function

    ''' <summary>
    ''' The expiry date at the head of a temporary code (aaaammgg); Date.MinValue, already expired,
    ''' when there is none.
    ''' </summary>
    Public Function ScadenzaAttivazioneTemporanea(ByVal activationCode As String) As Date
        Dim scadenza As Date = Date.MinValue
        If activationCode IsNot Nothing AndAlso activationCode.Length >= 8 Then
            Date.TryParseExact(activationCode.Substring(0, 8), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture,
                               Globalization.DateTimeStyles.None, scadenza)
        End If
        Return scadenza
    End Function

    Private Shared Function Firma(ByVal testo As String, ByVal numero As Integer) As String
        Using hmac As New HMACSHA256(SIGNATURE_KEY)
            Return Gruppi(hmac.ComputeHash(Encoding.UTF8.GetBytes(testo)), numero)
        End Using
    End Function

    ' Gruppi di quattro cifre esadecimali separati da "-"
    Private Shared Function Gruppi(ByVal hash As Byte(), ByVal numero As Integer) As String
        Dim parti As New List(Of String)
        For i As Integer = 0 To numero - 1
            parti.Add(hash(2 * i).ToString("X2") & hash(2 * i + 1).ToString("X2"))
        Next
        Return String.Join("-", parti)
    End Function

End Class
