''' <summary>
''' Pause between two transfers to the scales (FormMain.CoffeeBreak). Shown modally, it keeps the
''' messages flowing while the caller waits and closes itself after MilliSeconds.
''' </summary>
Public Class FormWait

    Private waitTime As Integer
    ''' <summary>
    ''' Length of the pause in milliseconds, set before ShowDialog. Zero or less closes the window
    ''' as soon as it is shown.
    ''' </summary>
    Public Property MilliSeconds() As Integer
        Get
            Return waitTime
        End Get
        Set(ByVal value As Integer)
            waitTime = value
        End Set
    End Property

    Private Sub FormWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblWait.Text = MyTranslationManager.tr("Attendere prego") & "..."
    End Sub

    Private Sub FormWait_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If waitTime <= 0 Then
            Me.Close()
        Else
            ' The timer counts from the moment the window is on screen.
            TimerWait.Interval = waitTime
            TimerWait.Start()
        End If
    End Sub

    Private Sub TimerWait_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWait.Tick
        TimerWait.Stop()
        Me.Close()
    End Sub

End Class
