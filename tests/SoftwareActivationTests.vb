Imports System.Reflection
Imports PC_Trace

''' <summary>
''' The licence check, always from the refusing side: no valid key is ever made here.
''' </summary>
Public Class SoftwareActivationTests

    Private Const WRONG_CODE As String = "1234-5678-9ABC-DEF0-1234"

    ' The code the settings ship with ("software non registrato"), a blank and a wrong one.
    Public Shared ReadOnly Property RefusedCodes As IEnumerable(Of Object())
        Get
            Return {New Object() {CStr(Global.PC_Trace.My.Settings.Properties("ActivationCode").DefaultValue)},
                    New Object() {""}, New Object() {WRONG_CODE}}
        End Get
    End Property

    <Theory, MemberData(NameOf(RefusedCodes))>
    Public Sub StartUpOpensTheActivationWindowAsMainFormForARefusedCode(code As String)
        Dim settings = Global.PC_Trace.My.Settings
        Dim stored As String = settings.ActivationCode
        Dim app = Global.PC_Trace.My.MyProject.Application
        Dim appType As Type = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Dim mainForm As PropertyInfo = appType.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic)
        settings.ActivationCode = code
        Try
            app.GetType.GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic).
                Invoke(app, {app, New Microsoft.VisualBasic.ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))})

            Dim window = TryCast(mainForm.GetValue(app), SoftwareActivation)
            Assert.NotNull(window)
            Assert.True(window.Visible)
            Assert.False(window.LblTemporaryActivation.Visible)
            Assert.Equal(window.GeneraCodiceId, window.TxbIdCode.Text)
            window.Close()
        Finally
            settings.ActivationCode = stored
        End Try
    End Sub

    <Theory, MemberData(NameOf(RefusedCodes))>
    Public Sub TheWindowRefusesTheCodeWithAMessageAndSavesNothing(code As String)
        Dim settings = Global.PC_Trace.My.Settings
        Dim stored As String = settings.ActivationCode
        Dim window As New SoftwareActivation
        window.Show()
        window.TxbFactory.Text = "Ditta di prova"
        window.TxbEmail.Text = "prova@example.com"
        window.TxbActivationCode.Text = code

        ' The message box is modal: a timer notes and closes it.
        Dim message As Form = Nothing
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f IsNot window AndAlso f.GetType.Name.Contains("MessageBox") Then message = f
                                    Next
                                    If message IsNot Nothing Then closer.Stop() : message.Close()
                                End Sub
        closer.Start()
        window.BtnActivate.PerformClick()
        closer.Stop()

        Assert.NotNull(message)
        Assert.True(window.Visible)
        Assert.Equal(stored, settings.ActivationCode)
        window.Close()
    End Sub

    <Fact>
    Public Sub ATemporaryCodeCarriesItsExpiryDateButItsDateCannotBeAltered()
        Dim window As New SoftwareActivation
        Dim id As String = window.GeneraCodiceId
        ' The check part does not belong to this id and date, as after an altered date.
        Dim code As String = Today.AddDays(3).ToString("yyyyMMdd") & "-0000-0000-0000"

        ' Start-up counts the days left from this date (date only) and fills NN of the notice.
        Assert.Equal(Today.AddDays(3), window.ScadenzaAttivazioneTemporanea(code))
        Assert.Contains("NN", window.MSG_NN_DAYS)
        Assert.False(window.VerificaCodiceAttivazioneTemporanea(code, id))
        ' A code without a date reads as already expired.
        Assert.Equal(Date.MinValue, window.ScadenzaAttivazioneTemporanea(WRONG_CODE))
    End Sub

End Class
