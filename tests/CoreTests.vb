Imports PC_Trace

' Forms built on several test threads at once crash Mono's WinForms: the classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CoreTests

    <Fact>
    Public Sub ChecksumIsXorOfTheCharactersInTwoUppercaseHexDigits()
        Dim link As New NetworkConnection()
        Assert.Equal("03", link.Checksum("AB"))
        Assert.Equal("00", link.Checksum(""))
        ' 0x4E Xor 0x31 = 0x7F: both nibbles above 9 must become letters.
        Assert.Equal("7F", link.Checksum("N1"))
    End Sub

    <Fact>
    Public Sub TranslationManagerStartsOnceInTheLanguageOfTheSettings()
        Dim text As String = MyTranslationManager.tr("Pronto")
        Assert.Equal("Pronto", text)
        Dim languages = PC_Trace.My.LanguagesProperties.Languages
        Assert.Same(languages, PC_Trace.My.LanguagesProperties.Languages)
        Assert.Equal(PC_Trace.My.Settings.Language, languages.Current.Id)
        Assert.Equal(languages.List(languages.Current.Id).Code, languages.Current.Code)
    End Sub

End Class
