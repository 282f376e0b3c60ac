' Partial form class that handles shutdown and works out the database connection string. On
' closing, it stops the application timer, disconnects the serial and network ports of each of the
' 13 scales, clears each scale's user entry, and saves window and scale settings.
' ResolveConnectionString builds either a remote SQL Server string or a local string that attaches
' a database file, reading and updating My.Settings.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


#Region "Close"
    Private Sub FormMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception in these shutdown steps is swallowed by the empty Catch, so a failed
        ' disconnect or settings write still lets the form close.
        Try
            TimerApplication.Stop()
            ' Both loops assume 13 scales, indexed 0 to 12, in every port array and in the list at
            ' deviceParameters(DEVICE_USER).
            For i = 0 To 12
                serialPort(i).Disconnect()
                networkPort(i).Disconnect()
            Next i
            For i As Integer = 0 To 12
                ' Each user entry is reset to UtilityFunctions.NESSUNO, and
                ' UpdateDeviceParameters(i) then applies the change for that index.
                deviceParameters(DEVICE_USER)(i) = UtilityFunctions.NESSUNO
                UpdateDeviceParameters(i)
            Next i
            ' Size is saved only in the Normal state, so a maximized or minimized size never
            ' overwrites the stored restore size.
            If WindowState = FormWindowState.Normal Then
                My.Settings.FormSize_Local = Size
            End If
            My.Settings.FormState_Local = WindowState
            ' Descriptions is saved only while FormArchivio is open; otherwise the stored setting
            ' is kept.
            If ChildIsOpen(FormArchivio) Then My.Settings.DescriptionsEnabled = FormArchivio.Descriptions
            My.Settings.ScaleMaster = scaleMaster
        Catch
        End Try
    End Sub
#End Region

#Region "Database"
    Private Function ResolveConnectionString() As String
        ' The remoteDatabaseEnabled field is refreshed here as a side effect of resolving the
        ' string.
        remoteDatabaseEnabled = My.Settings.RemoteDatabaseEnabled
        If remoteDatabaseEnabled Then
            Dim dbServer As String = My.Settings.RemoteServerSQL
            Dim dbName As String = My.Settings.RemoteDatabaseName
            Dim dbUser As String = My.Settings.RemoteDatabaseUser
            Dim dbPassword As String = My.Settings.RemoteDatabasePassword
            Dim templateString As String
            ' An empty user name selects Windows authentication (SSPI); otherwise the user and
            ' password are put into the placeholders.
            If dbUser <> String.Empty Then
                templateString = "Data Source=<SERVER>;Initial Catalog=<DATABASE>;User Id=<USER>;Password=<PASSWORD>;"
                Return templateString.Replace("<SERVER>", dbServer).Replace("<DATABASE>", dbName).Replace("<USER>", dbUser).Replace("<PASSWORD>", dbPassword)
            Else
                templateString = "Data Source=<SERVER>;Initial Catalog=<DATABASE>;Integrated Security=SSPI"
                Return templateString.Replace("<SERVER>", dbServer).Replace("<DATABASE>", dbName)
            End If
        Else
            Dim templateString As String = "Data Source=(LocalDB)\MSSQLLocalDB;AttachDbFilename=<DATABASE_PATH>;Integrated Security=True;Connect Timeout=30"
            Dim dtSources As DataTable
            ' Instances are listed only when NewVersion is set. Once the user accepts a local
            ' SQLEXPRESS instance, the answer is stored so later runs do not ask again.
            If My.Settings.NewVersion Then
                dtSources = System.Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources()
                For Each r As DataRow In dtSources.Rows
                    If (r("ServerName").ToString = My.Computer.Name And
                        r("InstanceName").ToString = "SQLEXPRESS") Then
                        If My.Settings.UseSqlExpressInstance OrElse MsgBox(MyTranslationManager.tr("Utilizzare l'istanza di SQL Server Express attualmente in esecuzione ?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            templateString = "Data Source=.\SQLEXPRESS;AttachDbFilename=<DATABASE_PATH>;Integrated Security=True;Connect Timeout=30;User Instance=True"
                            My.Settings.UseSqlExpressInstance = True
                        End If
                    End If
                Next
            End If
            Dim dbFilePath As String = My.Application.Info.DirectoryPath & "\IxdezoTrace.mdf"
            If Not My.Computer.FileSystem.FileExists(dbFilePath) Then
                ' The fallback file name is used without checking that it exists.
                dbFilePath = dbFilePath.Replace("IxdezoTrace.mdf", "IXDEZO_DB.mdf")
            End If
            ' The path is wrapped in double quotes so a path with spaces stays a single value in
            ' the connection string.
            Return templateString.Replace("<DATABASE_PATH>", Chr(34) & dbFilePath & Chr(34))
        End If
    End Function
#End Region

End Class
