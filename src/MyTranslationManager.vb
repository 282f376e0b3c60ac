' Keeps translated interface text and the application's active culture behind one lazily created
' TranslationManager, reached through My.Languages or the tr shortcut. Initialize loads
' Translations.config from the application folder when it exists, or else builds an empty table
' named after the assembly. A table of fewer than two columns gets it-IT and en-US columns. Each
' column is one language, and its index is the language Id. SetCurrent switches the culture,
' rebuilds the display-name map that List relies on, and stores the Id in My.Settings.Language.
' Message passes the key through Translate, which returns it as given.
Option Explicit On
Option Strict On
Option Infer Off

''' <summary>
''' Gestore delle risorse per la traduzione
''' </summary>
''' <remarks></remarks>
<HideModuleName()> _
<DebuggerNonUserCode()> _
Friend Module MyTranslationManager

    ''' <summary>
    ''' Shortcut used across the program: the first call initializes the manager through
    ''' My.Languages, and the text then goes through Message and Translate, so the result equals the
    ''' input.
    ''' </summary>
    Friend ReadOnly Property tr(ByVal text As String) As String
        Get
            Return My.LanguagesProperties.Languages.Message(text)
        End Get
    End Property

    Friend Class TranslationManager
        ''' <summary>
        ''' Holds the single translations table; the other members find it again through the binding
        ''' source's DataMember, which is the table name.
        ''' </summary>
        Private ds As DataSet
        Private TranslationBindingSource As BindingSource
        Private Shared defaultInstance As TranslationManager

        Public Sub New()
            ds = New DataSet("Translations")
        End Sub

        ''' <summary>
        ''' Inizializza il gestore delle risorse
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Initialize()
            Try
                Dim configFile As String = My.Application.Info.DirectoryPath + "\Translations.config"
                ' Named after the assembly, because the same name is used to pick the table out of
                ' a loaded file.
                Dim tb As DataTable = New DataTable(My.Application.Info.AssemblyName)
                If My.Computer.FileSystem.FileExists(configFile) Then
                    ds.ReadXml(configFile, XmlReadMode.ReadSchema)
                    ' If the file holds no table of this name, tb is Nothing, the column check
                    ' below throws, and the Catch only logs it, so the binding source is never
                    ' created.
                    tb = ds.Tables(My.Application.Info.AssemblyName)
                Else
                    ds.Tables.Add(tb)
                End If
                ' Guarantees at least the two default languages, so Id 0 is it-IT and Id 1 is
                ' en-US for a fresh table.
                If tb.Columns.Count < 2 Then
                    tb.Columns.Clear()
                    tb.Columns.Add("it-IT", Type.GetType("System.String"))
                    tb.Columns.Add("en-US", Type.GetType("System.String"))
                End If
                TranslationBindingSource = New BindingSource(ds, tb.TableName)
                ' Must come after the binding source is set, because SetCurrent resolves the table
                ' through its DataMember.
                SetCurrent(My.Settings.Language)
            Catch ex As Exception
                WriteLogSettings(ex.Message)
            End Try
        End Sub

    #Region " Properies "

        ''' <summary>
        ''' Restituisce l'unica istanza del gestore delle risorse
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Shared ReadOnly Property [Default]() As TranslationManager
            Get
                ' Created on first access; every later call returns the same instance.
                If defaultInstance Is Nothing Then defaultInstance = New TranslationManager
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Proprietà di ritorno della lingua corrente
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property Current() As LanguageParameters
            Get
                ' Starts as a LanguageParameters with Id -1, so the first SetCurrent with any
                ' valid index differs from it and is applied.
                Return currentLanguage
            End Get
        End Property

        ''' <summary>
        ''' Proprietà di ritorno della lista delle lingue installate
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property List() As List(Of LanguageParameters)
            Get
                Dim _list As List(Of LanguageParameters) = New List(Of LanguageParameters)

                ' Id here is the column index, unlike All, where Id is the culture's LCID.
                Dim tb As DataTable = ds.Tables(TranslationBindingSource.DataMember)
                For _idx As Integer = 0 To tb.Columns.Count - 1
                    Dim _code As String = tb.Columns(_idx).ColumnName
                    ' languageNames is filled only by a successful SetCurrent; a column missing
                    ' from it makes this lookup throw.
                    Dim _lp As LanguageParameters = New LanguageParameters(_idx, _code, languageNames(_code))
                    _list.Add(_lp)
                Next
                Return _list
            End Get
        End Property

        ''' <summary>
        ''' Proprietà di ritorno della lista delle lingue ufficiali .NET disponibili
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property All() As List(Of LanguageParameters)
            Get
                Dim _list As List(Of LanguageParameters) = New List(Of LanguageParameters)

                For Each _culture As Globalization.CultureInfo In Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.AllCultures)
                    ' Skips the invariant culture, whose name is empty.
                    If _culture.Name <> String.Empty Then
                        Dim _lp As LanguageParameters = New LanguageParameters(_culture.LCID, _culture.Name, _culture.DisplayName)
                        _list.Add(_lp)
                    End If
                Next
                Return _list
            End Get
        End Property

        ''' <summary>
        ''' Proprietà di ritorno del separatore dei decimali
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property Separator() As String
            Get
                ' Follows the UI culture that SetCurrent sets, so it changes with the selected
                ' language.
                Return My.Application.UICulture.NumberFormat.CurrencyDecimalSeparator
            End Get
        End Property

        ''' <summary>
        ''' Proprietà di ritorno del messaggio tradotto della chiave fornita
        ''' </summary>
        ''' <param name="key">chiave della traduzione</param>
        ''' <value></value>
        ''' <remarks></remarks>
        Default Public ReadOnly Property Message(ByVal key As String) As String
            Get
                Return Translate(key)
            End Get
        End Property

    #End Region

    #Region " Language class "

        Public Class LanguageParameters
            ''' <summary>
            ''' Id is -1 from the parameterless constructor and a column index or LCID otherwise.
            ''' </summary>
            Dim local_Id As Integer
            Dim local_Code As String
            Dim local_Name As String

            Public Sub New()
                local_Id = -1
            End Sub

            Public Sub New(ByVal newId As Integer, ByVal newCode As String, ByVal newName As String)
                local_Id = newId
                local_Code = newCode
                local_Name = newName
            End Sub

            Public ReadOnly Property Id() As Integer
                Get
                    Return local_Id
                End Get
            End Property

            Public ReadOnly Property Code() As String
                Get
                    Return local_Code
                End Get
            End Property

            Public ReadOnly Property Name() As String
                Get
                    Return local_Name
                End Get
            End Property
        End Class

    #End Region

    #Region " size and position saving "

        ''' <summary>
        ''' Linguaggio corrente
        ''' </summary>
        ''' <remarks></remarks>
        Private currentLanguage As LanguageParameters = New LanguageParameters

        ''' <summary>
        ''' Collezione dei nomi delle lingue
        ''' </summary>
        ''' <remarks></remarks>
        Private languageNames As Dictionary(Of String, String) = New Dictionary(Of String, String)

        ''' <summary>
        ''' Applica la lingua precedentemente selezionata
        ''' </summary>
        ''' <param name="Id">ID della lingua precedentemente selezionata</param>
        ''' <remarks></remarks>
        Public Sub SetCurrent(ByVal Id As Integer)
            Dim tb As DataTable = ds.Tables(TranslationBindingSource.DataMember)
            ' Out-of-range Ids fall back to column 0. For example, with it-IT and en-US,
            ' SetCurrent(5) logs the miss and then applies it-IT, unless it-IT is already current.
            If Id >= tb.Columns.Count Then
                WriteLogSettings("Language ID " & Id & " not found! Please add this translation in Translations.config file")
                Id = 0
            End If
            ' se è un nuovo linguaggio o è stato selezionato uno non valido 
            If (Id <> currentLanguage.Id) Then
                Try
                    Dim _Code As String = tb.Columns(Id).ColumnName
                    ' The culture is changed before the names are rebuilt. If a later step throws,
                    ' the culture has already switched, but Current and the saved setting keep
                    ' their old values.
                    My.Application.ChangeCulture(_Code)
                    My.Application.ChangeUICulture(_Code)
                    ' Cleared and refilled on every switch, so each DisplayName appears in the
                    ' language just selected.
                    languageNames.Clear()
                    For _idx As Integer = 0 To tb.Columns.Count - 1
                        ' A column name that is not a known culture throws here, and the Catch
                        ' logs it.
                        Dim _culture As String = System.Globalization.CultureInfo.GetCultureInfo(tb.Columns(_idx).ColumnName).DisplayName
                        languageNames.Add(tb.Columns(_idx).ColumnName, _culture)
                    Next
                    currentLanguage = New LanguageParameters(Id, _Code, languageNames(_Code))
                    ' Persists the index, so Initialize selects the same language on the next
                    ' start.
                    My.Settings.Language = Id
                Catch ex As Exception
                    WriteLogSettings(ex.Message)
                End Try
            End If
        End Sub

        Public Sub SetCurrent(ByVal Code As String)
            If Not ds.Tables(TranslationBindingSource.DataMember).Columns.Contains(Code) Then
                ' Unknown codes select column 0 before the miss is logged.
                SetCurrent(0)
                WriteLogSettings("Language " & Code & " not found! Please add this translation in Translations.config file")
            Else
                ' The column's position becomes the language Id.
                SetCurrent(ds.Tables(TranslationBindingSource.DataMember).Columns.IndexOf(Code))
            End If
        End Sub

        Private Function Translate(ByVal key As String) As String
            ' Returns the key as it is, so every Message and tr result is the text that was passed
            ' in.
            Return key
        End Function

        ''' <summary>
        ''' salva il file delle traduzioni
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Shared Sub AutoSaveMessages(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Climbs three levels above the application folder. For example, C:\a\b\c\d gives
            ' C:\a\Common files.
            Dim ConfigPath As String = IO.Directory.GetParent(My.Application.Info.DirectoryPath).Parent.Parent.FullName + "\Common files"
            If Not My.Computer.FileSystem.DirectoryExists(ConfigPath) Then My.Computer.FileSystem.CreateDirectory(ConfigPath)
            Dim ConfigFilePath As String = ConfigPath + "\Translations.config"
            ' Goes through My.Languages, which runs Initialize first if it has not run yet, and
            ' writes the schema with the data so ReadXml with ReadSchema can read it back.
            My.LanguagesProperties.Languages.ds.WriteXml(ConfigFilePath, XmlWriteMode.WriteSchema)
        End Sub

        Private Shared Sub WriteLogSettings(ByVal message As String)
            Dim Line As String
            ' Message
            Line = "Date/Time: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbTab & vbTab
            ' Spaces in the assembly name become underscores, so the tab-separated fields keep
            ' their shape.
            Line &= "Application: " & My.Application.Info.AssemblyName.Replace(" ", "_") & vbTab & vbTab
            Line &= "Source: " & "TRANSLATION MANAGER" & vbTab & vbTab
            Line &= "Message: " & message & vbCrLf
            Dim folderPath As String = My.Application.Info.DirectoryPath
            ' Appends one line to Settings.log in the application folder; a failure here is not
            ' caught by this method.
            My.Computer.FileSystem.WriteAllText(folderPath & "\Settings.log", Line, True)
        End Sub

    #End Region

    End Class

End Module

Namespace My

    ''' <summary>
    ''' Unica istanza del gestore delle traduzioni, inizializzata al primo uso con la lingua di My.Settings.Language
    ''' </summary>
    <HideModuleName()> _
    Friend Module LanguagesProperties
        Private initialized As Boolean

        Friend ReadOnly Property Languages() As Global.PC_Trace.MyTranslationManager.TranslationManager
            Get
                If Not initialized Then
                    ' Set before Initialize runs, so initialization happens at most once, even if
                    ' it fails.
                    initialized = True
                    Global.PC_Trace.MyTranslationManager.TranslationManager.Default.Initialize()
                End If
                Return Global.PC_Trace.MyTranslationManager.TranslationManager.Default
            End Get
        End Property
    End Module
End Namespace
