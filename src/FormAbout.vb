''' <summary>
''' The "Informazioni su..." box of the ? menu: product, version and copyright as the assembly
''' declares them.
''' </summary>
Public Class FormAbout

    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An assembly without a Title falls back to the product name.
        Dim title As String = My.Application.Info.Title
        If title = String.Empty Then title = My.Application.Info.ProductName
        Me.Text = MyTranslationManager.tr("Informazioni su") & " " & title
        LblProductName.Text = My.Application.Info.ProductName
        ' The full version is shown here, while the splash shows only major.minor.
        LblVersion.Text = MyTranslationManager.tr("Versione") & " " & My.Application.Info.Version.ToString
        LblCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class
