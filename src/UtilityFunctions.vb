' Helpers shared by the program. It holds translated label texts for input, output, unload,
' weight, body and pieces, plus a folder resolver that creates application subfolders on demand.
' There is an exception logger and an escaper for row filter LIKE text. The label texts are read
' through tr once, when the module's fields are first initialized.
Option Explicit On
Option Strict Off
Option Infer Off

''' <summary>
''' Generic utility functions
''' </summary>
''' <remarks></remarks>
Friend Module UtilityFunctions
    ''' <summary>
    ''' Values match the cases in ApplicationDirectory; APLICATION has no case of its own and
    ''' resolves to the base folder.
    ''' </summary>
    Public Enum FOLDERS
        APLICATION = 0
        IMAGES = 1
        PRINT = 2
        DRIVERS = 3
        UTILITIES = 4
    End Enum

    ''' <summary>
    ''' Evaluated once, when the module is first used, so a language chosen later does not change
    ''' these texts.
    ''' </summary>
    Private THIS_NESSUNO As String = tr("<nessuno>")
    Private THIS_INPUT As String = tr("INGRESSO")
    Private THIS_OUTPUT As String = tr("USCITA")
    Private THIS_UNLOAD As String = tr("SCARICO")
    Private THIS_PESO As String = tr("PESO")
    Private THIS_CORPO As String = tr("CORPO")
    Private THIS_PEZZI As String = tr("PEZZI")

    Public ReadOnly Property NESSUNO() As String
        Get
            Return THIS_NESSUNO
        End Get
    End Property

    Public ReadOnly Property INPUT() As String
        Get
            Return THIS_INPUT
        End Get
    End Property

    Public ReadOnly Property OUTPUT() As String
        Get
            Return THIS_OUTPUT
        End Get
    End Property

    Public ReadOnly Property UNLOAD() As String
        Get
            Return THIS_UNLOAD
        End Get
    End Property

    Public ReadOnly Property PESO() As String
        Get
            Return THIS_PESO
        End Get
    End Property

    Public ReadOnly Property CORPO() As String
        Get
            Return THIS_CORPO
        End Get
    End Property

    Public ReadOnly Property PEZZI() As String
        Get
            Return THIS_PEZZI
        End Get
    End Property

    ''' <summary>
    ''' Restituisce la directory applicazione
    ''' </summary>
    ''' <param name="folder">il folder desiderato</param>
    ''' <remarks>separato per costruire dichiarativamente l'approccio funzionale</remarks>
    Public Function ApplicationDirectory(ByVal folder As Int32) As String
        Dim AppDir As String = My.Application.Info.DirectoryPath
        ' Any value not listed, including 0, keeps the plain application folder. For example, 2
        ' gives the application folder followed by \Print.
        Select Case folder
            Case FOLDERS.IMAGES
                AppDir += "\Images"
            Case FOLDERS.PRINT
                AppDir += "\Print"
            Case FOLDERS.DRIVERS
                AppDir += "\Drivers"
            Case FOLDERS.UTILITIES
                AppDir += "\Utilites"
        End Select
        ' check and create directory if not exsists
        Try
            If Not My.Computer.FileSystem.DirectoryExists(AppDir) Then _
               My.Computer.FileSystem.CreateDirectory(AppDir)
        Catch
            ' An empty string tells the caller that the folder could not be created or checked.
            AppDir = String.Empty
        End Try
        Return AppDir
    End Function

    Public Sub WriteLog(ByVal ex As Exception)
        Try
            Dim Line As String
            ' Message
            Line = "Date/Time: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbTab & vbTab
            Line &= "Application: " & My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & _
                My.Application.Info.Version.Minor & vbTab & vbTab
            Line &= "Source: " & ex.Source & vbTab & vbTab
            Line &= "Message: " & ex.Message & vbCrLf
            Dim folderPath As String = My.Application.Info.DirectoryPath
            ' Appends to a log named after the assembly in the application folder; any failure
            ' while logging is ignored.
            My.Computer.FileSystem.WriteAllText(folderPath & "\" & _
             My.Application.Info.AssemblyName & ".log", Line, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The text as a row filter's LIKE literal that matches it as written: [, ], * and % are
    ''' wrapped in brackets and single quotes doubled, so 50% gives 50[%] and O'Neil gives O''Neil.
    ''' </summary>
    Public Function LikeLiteral(ByVal text As String) As String
        ' The two steps touch different characters, so their order does not change the result.
        Return System.Text.RegularExpressions.Regex.Replace(text, "[\[\]*%]", "[$0]").Replace("'", "''")
    End Function

    Public Enum SCANNER_VALIDATION
        NONE
        DIRECT
        SERIAL_IO
    End Enum

End Module
