Partial Public Class FormTrasmissione
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so base cleanup still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form

    ''' <summary>
    ''' VB bounds are inclusive, so (8) gives nine elements, indexed 0 to 8, one per channel.
    ''' </summary>
    Private countRecord(8) As Integer
    Private countSubRecord(8) As Integer
    Private strRecord(8) As String
    Private countTicks(8) As Integer
    Private holdCountRecord(8) As Integer

    ''' <summary>
    ''' The line shown for the record now travelling on a scale. Callers read it back to swap the
    ''' bracketed part, so it returns exactly what was set.
    ''' </summary>
    Public Property TextRecord(ByVal scale As Integer) As String
        Get
            Return strRecord(scale)
        End Get
        Set(value As String)
            strRecord(scale) = value
        End Set
    End Property

    ''' <summary>
    ''' Description rows of the current record already sent or received on a scale.
    ''' </summary>
    Public Property SubRecordCounter(ByVal scale As Integer) As Integer
        Get
            Return countSubRecord(scale)
        End Get
        Set(value As Integer)
            countSubRecord(scale) = value
        End Set
    End Property

    ''' <summary>
    ''' The 0-based place of the current record among the selected ones, or MaxRecords + 1 once
    ''' the scale's list is finished.
    ''' </summary>
    Default Public Property RecordCounter(ByVal scale As Integer) As Integer
        Get
            Return countRecord(scale)
        End Get
        Set(value As Integer)
            countRecord(scale) = value
        End Set
    End Property

    ' Apertura: le risposte delle bilance vengono elaborate solo durante la trasmissione
    Private Sub FormTrasmissione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For n As Integer = 1 To 9
            Controls.Find("LblDescrBar" & n, True)(0).Text = tr("stato complessivo") & " :"
            Controls.Find("LblDescrComplete" & n, True)(0).Text = tr("completato") & "..."
            Controls.Find("LblDecsrTransmission" & n, True)(0).Text = tr("in corso") & "..."
            Controls.Find("LblDescrTime" & n, True)(0).Text = tr("al termine dell'operazione") & "..."
            Controls.Find("LblTime" & n, True)(0).Text = "..."
            ' Mono draws no text in a label lower than a line: the status and record rows, 12
            ' pixels in the designer, get the height of a line of text.
            Controls.Find("TlpStatus" & n, True)(0).Height = Font.Height
            Controls.Find("TlpRecord" & n, True)(0).Height = Font.Height
        Next
        FormMain.DataTransfer = True
    End Sub

    ' Mostra form gradualmente e aggiorna l'avanzamento di ogni bilancia
    Private Sub TimerShow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShow.Tick
        ' The timer runs from creation, also while the form is hidden between transfers.
        If Not Me.Visible Then Exit Sub
        If Me.Opacity < 0.9 Then Me.Opacity += 0.05

        Dim finished As Boolean = True
        For scale As Integer = 0 To 8
            Dim n As String = (scale + 1).ToString
            If Not FlpMain.Controls("PnlScale" & n).Visible Then Continue For

            ' Done share of the list, counting the description rows of the current record.
            Dim progress As Double = 1
            Dim subProgress As Double = 1
            If countRecord(scale) <= totalRecords Then
                finished = False
                subProgress = Math.Min(countSubRecord(scale), Math.Max(totalSubRecords, 1)) / Math.Max(totalSubRecords, 1)
                If totalRecords > 0 Then progress = Math.Min((countRecord(scale) + subProgress) / totalRecords, 1)
                countTicks(scale) += 1
                Controls.Find("LblTickBar" & n, True)(0).Text = "|/-\".Chars(countTicks(scale) Mod 4)
            End If
            Controls.Find("LblRecord" & n, True)(0).Text = strRecord(scale)
            Controls.Find("LblPercentBar" & n, True)(0).Text = CInt(progress * 100) & "%"
            Controls.Find("LblBar" & n, True)(0).Text = New String("="c, CInt(progress * 113))
            Controls.Find("LblSubBar" & n, True)(0).Text = New String("="c, CInt(subProgress * 113))

            ' The time left is worked out again each time a record ends.
            If countRecord(scale) <> holdCountRecord(scale) AndAlso progress > 0 Then
                holdCountRecord(scale) = countRecord(scale)
                Dim seconds As Double = Now.Subtract(timeStart).TotalSeconds * (1 - progress) / progress
                Controls.Find("LblTime" & n, True)(0).Text = CInt(seconds) & " " & tr("secondi")
            End If
        Next

        ' Every list is finished: the window closes by itself.
        If finished Then Me.Close()
    End Sub

    ' Chiusura, a fine trasmissione o su richiesta (pulsante chiudi, Esc)
    Private Sub FormTrasmissione_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CloseDataTransfer puts scales still transferring back to weighing and commits the
        ' archive edits. It zeroes MaxSubRecords before it closes this form again, so that
        ' nested close, or its own call from FormMain, does not repeat it.
        If totalSubRecords > 0 Then FormMain.CloseDataTransfer()
        FormMain.DataTransfer = False

        ' The first record of the next transfer is set before ShowDialog, so the counters are
        ' cleared here and not when the form opens.
        Array.Clear(countRecord, 0, 9) : Array.Clear(countSubRecord, 0, 9) : Array.Clear(strRecord, 0, 9)
        Array.Clear(countTicks, 0, 9) : Array.Clear(holdCountRecord, 0, 9)
        Me.Opacity = 0
    End Sub

    ' Gestione click per la chiusura del form: interrompe la trasmissione
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' BtnClose is also the CancelButton, so Esc closes the form as well.
        Me.Close()
    End Sub

    ' --------------------------- GESTIONE PULSANTE CHIUSURA --------------------------------

    Private Sub BtnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseHover
        BtnClose.BackgroundImage = My.Resources.WhiteCloseButton_enter
    End Sub

    Private Sub BtnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseLeave
        BtnClose.BackgroundImage = My.Resources.WhiteCloseButton_normal
    End Sub

    Private Sub BtnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnClose.MouseDown
        BtnClose.BackgroundImage = My.Resources.WhiteCloseButton_normal
    End Sub

End Class
