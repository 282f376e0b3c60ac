''' <summary>
''' Settings window of the Strumenti > Impostazioni menu. FormMain fills the lists and the current
''' values before ShowDialog and reads them back after OK (SettingsToolStripMenuItem_Click). The
''' device grids are this window's own: it loads the Devices table and saves the edits itself on
''' OK, before FormMain reloads the table.
''' </summary>
Public Class FormImpostazioni

    Private Const DEVICE_ON As String = "ON"
    Private Const DEVICE_OFF As String = "OFF"
    Private Const SCALE_MASTER As String = "MASTER"
    Private Const SCALE_SLAVE As String = "SLAVE"

    ''' <summary>
    ''' Index (0 to 8) of the master scale in the scale grid; -1 when no scale is master.
    ''' </summary>
    Private indexScaleMaster As Integer = -1
    Public Property MasterScale() As Integer
        Get
            Return indexScaleMaster
        End Get
        Set(ByVal value As Integer)
            indexScaleMaster = value
            ShowMasterScale()
        End Set
    End Property

    Public Property RemoteDatabase() As Boolean
        Get
            Return ChbRemoteDatabase.Checked
        End Get
        Set(ByVal value As Boolean)
            ChbRemoteDatabase.Checked = value
        End Set
    End Property

    Public Property Server() As String
        Get
            Return CmbServer.Text.Trim
        End Get
        Set(ByVal value As String)
            CmbServer.Text = value
        End Set
    End Property

    Public Property Database() As String
        Get
            Return TxbDatabase.Text.Trim
        End Get
        Set(ByVal value As String)
            TxbDatabase.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The SQL Server list is asked for only once, the first time the list is opened, because the
    ''' network scan takes a few seconds.
    ''' </summary>
    Private serversListed As Boolean = False

    Private Sub FormImpostazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = MyTranslationManager.tr("Impostazioni")
        TabPageDevices.Text = MyTranslationManager.tr("Dispositivi")
        TabPageConnection.Text = MyTranslationManager.tr("Connessione")
        TabPageScanners.Text = MyTranslationManager.tr("Lettori")
        TabPagePrinter.Text = MyTranslationManager.tr("Stampa")
        LblDescrScales.Text = MyTranslationManager.tr("Bilance") & " :"
        LblDescrScanners.Text = MyTranslationManager.tr("Lettori di codici a barre") & " :"
        ColumnScaleName.HeaderText = MyTranslationManager.tr("Nome")
        ColumnScannerName.HeaderText = ColumnScaleName.HeaderText
        ColumnScaleCom.HeaderText = MyTranslationManager.tr("Porta seriale")
        ColumnScannerCom.HeaderText = ColumnScaleCom.HeaderText
        ColumnScaleNetwork.HeaderText = MyTranslationManager.tr("Indirizzo IP")
        ColumnScannerNetwork.HeaderText = ColumnScaleNetwork.HeaderText
        ColumnScaleUser.HeaderText = MyTranslationManager.tr("In uso da")
        ColumnScannerMode.HeaderText = MyTranslationManager.tr("Modalità")
        ColumnScannerStatus.HeaderText = MyTranslationManager.tr("Stato")
        GrbConnection.Text = MyTranslationManager.tr("Collegamento dei dispositivi")
        RdbSerial.Text = MyTranslationManager.tr("Seriale (porte COM)")
        RdbNetwork.Text = MyTranslationManager.tr("Rete TCP/IP")
        LblDescrPort.Text = MyTranslationManager.tr("Porta TCP") & " :"
        GrbMemory.Text = MyTranslationManager.tr("Espansione di memoria delle bilance")
        RdbMemoryAbsent.Text = MyTranslationManager.tr("Non presente (12 righe di descrizione)")
        RdbMemoryPresent.Text = MyTranslationManager.tr("Presente (10 pagine prodotti, 28 righe di descrizione)")
        GrbRange.Text = MyTranslationManager.tr("Numerazione progressiva delle pesate")
        RdbRangeMonth.Text = MyTranslationManager.tr("Mensile")
        RdbRangeYear.Text = MyTranslationManager.tr("Annuale")
        GrbRemoteValidation.Text = MyTranslationManager.tr("Conferma di lettura")
        LblDescrRemoteValidation.Text = MyTranslationManager.tr("Modalità") & " :"
        LblDescrRemoteValidationPort.Text = MyTranslationManager.tr("Porta seriale") & " :"
        LblDescrRemoteValidationTimeout.Text = MyTranslationManager.tr("Tempo di attesa (secondi)") & " :"
        ChbRemoteDatabase.Text = MyTranslationManager.tr("Utilizza un database remoto (SQL Server)")
        GrbRemoteDatabase.Text = MyTranslationManager.tr("Database remoto")
        LblDescrDatabaseUser.Text = MyTranslationManager.tr("Utente") & " :"
        LblDatabaseUserNote.Text = "(" & MyTranslationManager.tr("vuoto: autenticazione di Windows") & ")"
        ChbUseSqlExpressInstance.Text = MyTranslationManager.tr("Utilizza l'istanza locale di SQL Server Express")
        LblDescrPrinterReport.Text = MyTranslationManager.tr("Stampante per i report") & " :"
        BtnCancel.Text = MyTranslationManager.tr("Annulla")

        ' FormMain presets everything else, but not these three: they come from the settings.
        If My.Settings.ConnectionMode = 2 Then
            RdbNetwork.Checked = True
        Else
            RdbSerial.Checked = True
        End If
        If My.Settings.MemoryExpansion Then
            RdbMemoryPresent.Checked = True
        Else
            RdbMemoryAbsent.Checked = True
        End If
        NumPort.Value = Math.Max(NumPort.Minimum, Math.Min(NumPort.Maximum, My.Settings.TcpPort))

        ' FormMain reads SelectedItem back on OK, so the port list must not be left without a choice.
        If CmbRemoteValidationPort.SelectedIndex < 0 AndAlso CmbRemoteValidationPort.Items.Count > 0 Then
            CmbRemoteValidationPort.SelectedIndex = 0
        End If
        GrbRemoteDatabase.Enabled = ChbRemoteDatabase.Checked

        ' The scanner modes are the values FormMain.10 compares the Devices Mode column with.
        ColumnScannerMode.Items.Clear()
        ColumnScannerMode.Items.AddRange(New Object() {UtilityFunctions.NESSUNO, UtilityFunctions.INPUT, UtilityFunctions.OUTPUT, UtilityFunctions.UNLOAD})

        ' Without the device table the rest of the settings (the database ones above all) can
        ' still be changed, so a failure only leaves the grids empty.
        Try
            DevicesTableAdapter.Fill(Me.DataSetMain.Devices)
            ' Rows 0 to 8 in table order are the scales, the following ones the scanners, as
            ' FormMain reads them.
            If Me.DataSetMain.Devices.Rows.Count > 9 Then
                Dim lastScaleId As Integer = CInt(Me.DataSetMain.Devices.Rows(8)("ID"))
                ScalesBindingSource.Filter = "ID <= " & lastScaleId
                ScannersBindingSource.Filter = "ID > " & lastScaleId
            End If
            ' A value the lists do not hold (a port above COM99, a mode saved in another
            ' language) is added, so that the cell can show it.
            For Each row As DataRow In Me.DataSetMain.Devices.Rows
                For Each column As DataGridViewComboBoxColumn In New DataGridViewComboBoxColumn() {ColumnScaleCom, ColumnScannerCom, ColumnScannerMode, ColumnScannerStatus}
                    Dim value As String = row(column.DataPropertyName).ToString
                    If value <> String.Empty AndAlso Not column.Items.Contains(value) Then column.Items.Add(value)
                Next
            Next
        Catch ex As Exception
            TabPageDevices.Enabled = False
            MsgBox(MyTranslationManager.tr("Impossibile leggere i dispositivi dal database") & " :  " & ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub FormImpostazioni_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The grid rows exist from here on: the master column, which is not bound to the table,
        ' is written now.
        ShowMasterScale()

        ' A scale connected at this moment is closed and reopened by FormMain after OK with the
        ' parameters it is running with, which would overwrite any edit of its row: its name,
        ' port and address can be changed only once it is disconnected.
        For Each row As DataGridViewRow In DgvScales.Rows
            Dim connected As Boolean = (CType(row.DataBoundItem, DataRowView)("Status").ToString = DEVICE_ON)
            For Each cell As DataGridViewCell In New DataGridViewCell() {row.Cells(ColumnScaleName.Index), row.Cells(ColumnScaleCom.Index), row.Cells(ColumnScaleNetwork.Index)}
                cell.ReadOnly = connected
                If connected Then
                    cell.Style.ForeColor = Color.Gray
                    cell.ToolTipText = MyTranslationManager.tr("Bilancia collegata: scollegarla per modificarne i parametri")
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes MASTER in the row of the master scale and SLAVE in all the others.
    ''' </summary>
    Private Sub ShowMasterScale()
        For Each row As DataGridViewRow In DgvScales.Rows
            If row.Index = indexScaleMaster Then
                row.Cells(ColumnScaleMaster.Index).Value = SCALE_MASTER
            Else
                row.Cells(ColumnScaleMaster.Index).Value = SCALE_SLAVE
            End If
        Next
    End Sub

    Private Sub DgvScales_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvScales.CellValueChanged
        If e.RowIndex < 0 OrElse e.ColumnIndex <> ColumnScaleMaster.Index Then Exit Sub

        ' Only one scale can be master: choosing one turns the previous one into a slave, while
        ' turning the master into a slave leaves no master at all.
        Dim value As Object = DgvScales.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        If SCALE_MASTER.Equals(value) AndAlso e.RowIndex <> indexScaleMaster Then
            MasterScale = e.RowIndex
        ElseIf SCALE_SLAVE.Equals(value) AndAlso e.RowIndex = indexScaleMaster Then
            indexScaleMaster = -1
        End If
    End Sub

    Private Sub DataGrid_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvScales.CurrentCellDirtyStateChanged, DgvScanners.CurrentCellDirtyStateChanged
        ' A choice in a drop-down list is committed at once, not when the cell is left.
        Dim grid As DataGridView = CType(sender, DataGridView)
        If grid.IsCurrentCellDirty AndAlso TypeOf grid.CurrentCell Is DataGridViewComboBoxCell Then
            grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DataGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgvScales.DataError, DgvScanners.DataError
        ' A value that cannot be shown or stored leaves the cell as it was, without the grid's
        ' own error box.
        e.ThrowException = False
    End Sub

    Private Sub ChbRemoteDatabase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbRemoteDatabase.CheckedChanged
        GrbRemoteDatabase.Enabled = ChbRemoteDatabase.Checked
    End Sub

    Private Sub CmbServer_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbServer.DropDown
        If serversListed Then Exit Sub
        serversListed = True

        Me.Cursor = Cursors.WaitCursor
        Dim server As String = CmbServer.Text
        Dim databaseManager As New DatabaseManagement
        CmbServer.Items.AddRange(databaseManager.SQLServerList())
        ' Filling the list must not change what is typed in the box.
        CmbServer.Text = server
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Commits the cell being edited before the rows are saved.
        Me.Validate()
        DgvScales.EndEdit()
        DgvScanners.EndEdit()
        ScalesBindingSource.EndEdit()
        ScannersBindingSource.EndEdit()

        ' A scanner switched off here is also released, as CloseDevice does for a scale.
        For Each view As DataRowView In ScannersBindingSource.List
            If view.Row.RowState = DataRowState.Modified AndAlso view("Status").ToString = DEVICE_OFF AndAlso
               view.Row("Status", DataRowVersion.Original).ToString <> DEVICE_OFF Then
                view.Row("User") = UtilityFunctions.NESSUNO
            End If
        Next

        Try
            DevicesTableAdapter.Update(Me.DataSetMain.Devices)
        Catch ex As Exception
            ' The other settings are applied all the same: among them may be the database
            ' connection that makes the devices unreachable.
            MsgBox(MyTranslationManager.tr("Impossibile salvare i dispositivi nel database") & " :  " & ex.Message, MsgBoxStyle.Information)
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
