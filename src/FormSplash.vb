Public NotInheritable Class FormSplash

    Private Sub SplashScreenIxdezo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only major and minor are shown, so version 3.1.4 reads "Rev. 3.1".
        LblNameAssembly.Text = My.Application.Info.Title & "   Rev. " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        LblCopyrightAssembly.Text = My.Application.Info.Copyright
    End Sub
End Class
