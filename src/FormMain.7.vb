' Part of the main form that switches the user interface between piece counting and sale by
' amount, and handles opening, closing and selecting up to nine scales, each shown in its own
' panel. Per-device state lives in the deviceParameters vectors, and UpdateDeviceParameters is the
' step here that copies one device's entries into its row of DevicesBindingSource and saves them
' through DevicesTableAdapter. Menu items, close buttons and panel labels each turn their sender
' into a zero-based index from 0 to 8, then call OpenDevice, CloseDevice or SetCurrentScale.
' Closing the current scale passes the selection to the highest-indexed scale still marked on.
Imports System.Net.Sockets
Imports System.Management
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    '** Vector containtig parameters values for devices
    '* Index of current scale ( 0 = first, -1 = no device ), 8 = last

    '** Connection mode (1 = Serial, 0 = Network)

    '** Array containting next progressive number to apply to each scale

#Region "GESTIONE PARAMETRI DI PROGRAMMA "
    ''' <summary>
    ''' Relabels this form and the FormPesate, FormArchivio and FormDettagli grids for the weighing
    ''' program. Program 1 selects counting by pieces, with average unit weight in grams and piece
    ''' counts. Any other value selects sale by amount, with prices and amounts in euro. The two
    ''' branches set matching properties, so a change in one branch usually needs its counterpart in
    ''' the other.
    ''' </summary>
    Private Sub SetScaleProgramParameters(ByVal program As Int32)

        ' Number of decimals used below to build numeric formats; for example, a return value of 3
        ' gives "N3".
        Dim appDecimals As Int32 = GetApplicationDecimals()

        ' Imposta proprietà comuni
        FormPesate.ColumnId.Visible = False
        ' The ID column is hidden in both programs, so it is set before the branch.
        FormDettagli.ColumnId.Visible = False

        If program = 1 Then

            '** Imposta le proprietà per PESATE A PEZZI
            Me.LblDescrAmountScale.Text = MyTranslationManager.tr("QUANTITA'")
            Me.LblUmAmountScale.Text = MyTranslationManager.tr("Pz")
            Me.LblDescrPriceScale.Text = MyTranslationManager.tr("P.M.U.")
            Me.LblUmPriceScale.Text = "g"

            Me.LblDescrAmount.Text = MyTranslationManager.tr("Numero Pezzi") + " :"
            Me.LblUmAmount.Text = " "
            Me.LblDescrPrice.Text = MyTranslationManager.tr("Peso medio unitario") + " :"
            Me.LblUmPrice.Text = "g"

            FormPesate.ColumnType.Visible = False
            FormPesate.ColumnQuantity.Visible = False
            FormPesate.ColumnPrice.HeaderText = MyTranslationManager.tr("P.M.U.") + " ( g )"
            FormPesate.ColumnAmount.HeaderText = MyTranslationManager.tr("Numero Pezzi")
            ' An empty format shows the average unit weight as stored, with no rounding. "N0"
            ' shows piece counts as whole numbers with group separators.
            FormPesate.ColumnPrice.DefaultCellStyle.Format = ""
            FormPesate.ColumnAmount.DefaultCellStyle.Format = "N0"

            ' Nine characters leave room for a gram weight with decimals; the amount branch caps
            ' the same column at six.
            FormPesate.ColumnPrice.MaxInputLength = 9

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' FORMARCHIVIO
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim dataSetModes As New Data.DataSet
            ' The lookup table for the Mode combo column is rebuilt on every call and named after
            ' that column. Row ID 0 is always PESO, while ID 1 depends on the program. A stored
            ' Mode of 1 therefore reads as PEZZI here and as CORPO in the other branch.
            dataSetModes.Tables.Add(FormArchivio.ColumnProductMode.Name)
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Columns.Add("ID", Type.GetType("System.Int32"))
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Columns.Add("VALUES", Type.GetType("System.String"))

            Dim dataRowModes(1) As Object
            dataRowModes(0) = 0
            dataRowModes(1) = UtilityFunctions.PESO
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Rows.Add(dataRowModes)

            dataRowModes(0) = 1
            dataRowModes(1) = UtilityFunctions.PEZZI
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Rows.Add(dataRowModes)

            ' DataPropertyName binds the cell to the Mode field of the grid's rows. ValueMember
            ' matches that integer against ID, and DisplayMember shows the VALUES text.
            FormArchivio.ColumnProductMode.DataPropertyName = "Mode"
            FormArchivio.ColumnProductMode.DataSource = dataSetModes.Tables(FormArchivio.ColumnProductMode.Name)
            FormArchivio.ColumnProductMode.DisplayMember = "VALUES"
            FormArchivio.ColumnProductMode.ValueMember = "ID"

            FormArchivio.ColumnProductPrice.HeaderText = MyTranslationManager.tr("P.M.U.") + " ( g )"
            FormArchivio.ColumnProductPrice.ToolTipText = MyTranslationManager.tr("Peso medio unitario")
            FormArchivio.ColumnProductPrice.DefaultCellStyle.Format = ""
            ' NullValue makes an empty price cell display 0 instead of a blank.
            FormArchivio.ColumnProductPrice.DefaultCellStyle.NullValue = "0"

            FormArchivio.ColumnProductPrice.MaxInputLength = 9

            ' In this program the expiry column is reused for a tolerance percentage with one
            ' decimal. The unit weight column holds the weight or piece quantity used for
            ' automatic storing, depending on Mode.
            FormArchivio.ColumnProductExpiry.HeaderText = MyTranslationManager.tr("Tolleranza")
            FormArchivio.ColumnProductExpiry.ToolTipText = MyTranslationManager.tr("Percentuale di tolleranza sulla quantità")
            FormArchivio.ColumnProductExpiry.DefaultCellStyle.Format = "N1"
            FormArchivio.ColumnProductExpiry.DefaultCellStyle.NullValue = "0"

            FormArchivio.ColumnProductMode.HeaderText = MyTranslationManager.tr("Modo")
            FormArchivio.ColumnProductMode.ToolTipText = MyTranslationManager.tr("Memorizzazione automatica in base al peso o al n° pezzi")

            FormArchivio.ColumnProductUnitWeight.HeaderText = MyTranslationManager.tr("Quantità")
            FormArchivio.ColumnProductUnitWeight.ToolTipText = MyTranslationManager.tr("Quantità in peso o pezzi per memorizzazione automatica")
            FormArchivio.ColumnProductUnitWeight.DefaultCellStyle.Format = String.Empty
            FormArchivio.ColumnProductUnitWeight.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' FORMDETTAGLI
            FormDettagli.LblDescrInputAmount.Text = MyTranslationManager.tr("Pezzi") + " :"
            FormDettagli.LblUmInputAmount.Text = " "
            FormDettagli.LblDescrOutputAmount.Text = MyTranslationManager.tr("Pezzi") + " :"
            FormDettagli.LblUmOutputAmount.Text = " "
            FormDettagli.LblDescrResultAmount.Text = MyTranslationManager.tr("Pezzi") + " :"
            FormDettagli.LblUmResultAmount.Text = " "

            FormDettagli.ColumnType.Visible = False
            FormDettagli.ColumnQuantity.Visible = False
            FormDettagli.ColumnPrice.HeaderText = MyTranslationManager.tr("P.M.U.") + " ( g )"
            FormDettagli.ColumnAmount.HeaderText = MyTranslationManager.tr("Numero Pezzi")
            ' In the details grid the average unit weight follows the application decimals, for
            ' example "N2" for 2, while FormPesate leaves the same column unformatted.
            FormDettagli.ColumnPrice.DefaultCellStyle.Format = "N" + appDecimals.ToString
            FormDettagli.ColumnAmount.DefaultCellStyle.Format = "N0"

        Else

            '** Imposta le proprietà per PESATE A CORPO
            Me.LblDescrAmountScale.Text = MyTranslationManager.tr("IMPORTO")
            Me.LblUmAmountScale.Text = "€"
            Me.LblDescrPriceScale.Text = MyTranslationManager.tr("PREZZO")
            Me.LblUmPriceScale.Text = "€"

            Me.LblDescrAmount.Text = MyTranslationManager.tr("Importo") + " :"
            Me.LblUmAmount.Text = "€"
            Me.LblDescrPrice.Text = MyTranslationManager.tr("Prezzo") + " :"
            Me.LblUmPrice.Text = "€"

            FormPesate.ColumnType.Visible = True
            FormPesate.ColumnQuantity.Visible = True
            FormPesate.ColumnPrice.HeaderText = MyTranslationManager.tr("Prezzo")
            FormPesate.ColumnAmount.HeaderText = MyTranslationManager.tr("Importo")
            ' "C2" formats as currency with two decimals, using the current culture's symbol.
            FormPesate.ColumnPrice.DefaultCellStyle.Format = "C2"
            FormPesate.ColumnAmount.DefaultCellStyle.Format = "C2"

            FormPesate.ColumnPrice.MaxInputLength = 6

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' FORMARCHIVIO
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim dataSetModes As New Data.DataSet
            dataSetModes.Tables.Add(FormArchivio.ColumnProductMode.Name)
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Columns.Add("ID", Type.GetType("System.Int32"))
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Columns.Add("VALUES", Type.GetType("System.String"))

            Dim dataRowModes(1) As Object
            dataRowModes(0) = 0
            dataRowModes(1) = UtilityFunctions.PESO
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Rows.Add(dataRowModes)

            dataRowModes(0) = 1
            dataRowModes(1) = UtilityFunctions.CORPO
            dataSetModes.Tables(FormArchivio.ColumnProductMode.Name).Rows.Add(dataRowModes)

            FormArchivio.ColumnProductMode.DataPropertyName = "Mode"
            FormArchivio.ColumnProductMode.DataSource = dataSetModes.Tables(FormArchivio.ColumnProductMode.Name)
            FormArchivio.ColumnProductMode.DisplayMember = "VALUES"
            FormArchivio.ColumnProductMode.ValueMember = "ID"

            FormArchivio.ColumnProductPrice.HeaderText = MyTranslationManager.tr("Prezzo")
            FormArchivio.ColumnProductPrice.ToolTipText = MyTranslationManager.tr("Prezzo prodotto")
            FormArchivio.ColumnProductPrice.DefaultCellStyle.Format = "N2"
            FormArchivio.ColumnProductPrice.DefaultCellStyle.NullValue = "0"

            FormArchivio.ColumnProductPrice.MaxInputLength = 6

            ' In this program the expiry column goes back to holding days of validity, as whole
            ' numbers.
            FormArchivio.ColumnProductExpiry.HeaderText = MyTranslationManager.tr("Scadenza")
            FormArchivio.ColumnProductExpiry.ToolTipText = MyTranslationManager.tr("Giorni validità prodotto")
            FormArchivio.ColumnProductExpiry.DefaultCellStyle.Format = "N0"
            FormArchivio.ColumnProductExpiry.DefaultCellStyle.NullValue = "0"

            FormArchivio.ColumnProductMode.HeaderText = MyTranslationManager.tr("Tipo")
            FormArchivio.ColumnProductMode.ToolTipText = MyTranslationManager.tr("Tipo di vendita a peso o a corpo")

            ' Nominal net weight uses the application decimals, the same as the weight formats
            ' elsewhere.
            FormArchivio.ColumnProductUnitWeight.HeaderText = MyTranslationManager.tr("Netto") + " ( e )"
            FormArchivio.ColumnProductUnitWeight.ToolTipText = MyTranslationManager.tr("Peso nominale per vendita a corpo")
            FormArchivio.ColumnProductUnitWeight.DefaultCellStyle.Format = "N" + appDecimals.ToString
            FormArchivio.ColumnProductUnitWeight.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' FORMDETTAGLI
            FormDettagli.LblDescrInputAmount.Text = MyTranslationManager.tr("Importo") + " :"
            FormDettagli.LblUmInputAmount.Text = "€"
            FormDettagli.LblDescrOutputAmount.Text = MyTranslationManager.tr("Importo") + " :"
            FormDettagli.LblUmOutputAmount.Text = "€"
            FormDettagli.LblDescrResultAmount.Text = MyTranslationManager.tr("Importo") + " :"
            FormDettagli.LblUmResultAmount.Text = "€"

            FormDettagli.ColumnType.Visible = True
            FormDettagli.ColumnQuantity.Visible = True
            FormDettagli.ColumnPrice.HeaderText = MyTranslationManager.tr("Prezzo")
            FormDettagli.ColumnAmount.HeaderText = MyTranslationManager.tr("Importo")
            FormDettagli.ColumnPrice.DefaultCellStyle.Format = "C2"
            FormDettagli.ColumnAmount.DefaultCellStyle.Format = "C2"

        End If

        ' Runs only after every label and format has been set, so whatever
        ' UpdateCurrentTransaction shows uses the newly selected program.
        UpdateCurrentTransaction(False)

    End Sub
#End Region

#Region "MENU E TOOLS STRIP - Stato Connessione e SerialeStrumenti "
    ''' <summary>
    ''' Before the connect menu opens, reloads the Devices table. It then enables each of the nine
    ''' scale entries only when no user holds that scale, so a scale already claimed cannot be
    ''' opened a second time.
    ''' </summary>
    Private Sub ConnectScaleMenuStrip_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectScaleMenuStrip.DropDownOpening

        '** Gestisce il caricamento delle bilance nel pannello per la connessione

        '** Recupera dal data-source i dispositivi configurati
        Me.DevicesTableAdapter.Fill(Me.DataSetMain.Devices)

        '** Scorre i dispositivi presenti
        For i As Int32 = 0 To 8

            '** Istanzia l'i-esima bilancia
            Dim ToolStripScaleMenuItem As ToolStripMenuItem
            ' Menu items are found by name: i = 0 gives "ConnectScale1MenuStrip" and i = 8 gives
            ' "ConnectScale9MenuStrip". A renamed item would make this Nothing and fail when
            ' Enabled is set.
            ToolStripScaleMenuItem = CType(ConnectScaleMenuStrip.DropDownItems.Item("ConnectScale" & CStr(i + 1) & "MenuStrip"), ToolStripMenuItem)

            ' Row i of DevicesBindingSource is taken as scale i, so the data must hold at least
            ' nine rows in device order. A User of NESSUNO or empty means the scale is free.
            Select Case CType(DevicesBindingSource.Item(i), DataRowView).Item("User").ToString

                Case UtilityFunctions.NESSUNO, String.Empty
                    '* Se non è presente un utente lo abilita alla connessione
                    '* amenu per la gestione bilance
                    ToolStripScaleMenuItem.Enabled = True

                Case Else

                    ToolStripScaleMenuItem.Enabled = False

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Copies the seven in-memory parameters of one device into its row. EndEdit commits the
    ''' pending row edit so that the adapter's Update writes it to the data source. Any failure is
    ''' caught and only reported in the status bar; the in-memory values are left as they are.
    ''' </summary>
    Private Sub UpdateDeviceParameters(ByVal device As Int32)

        Try
            With CType(DevicesBindingSource.Item(device), DataRowView)
                .Item("Name") = Me.deviceParameters(DEVICE_NAME).Item(device)
                .Item("Serial") = Me.deviceParameters(DEVICE_SERIAL).Item(device)
                .Item("Network") = Me.deviceParameters(DEVICE_NETWORK).Item(device)
                .Item("Mode") = Me.deviceParameters(DEVICE_MODE).Item(device)
                .Item("Status") = Me.deviceParameters(DEVICE_STATUS).Item(device)
                .Item("User") = Me.deviceParameters(DEVICE_USER).Item(device)
                .Item("Connection") = Me.deviceParameters(DEVICE_CONNECTION).Item(device)
            End With

            Me.DevicesBindingSource.EndEdit()
            Me.DevicesTableAdapter.Update(Me.DataSetMain.Devices)

        Catch ex As Exception

            ' Indexes above 8 belong to readers rather than scales, which decides the message. The
            ' number shown is one-based, so device 9 is reported as reader 10.
            If device > 8 Then
                Me.LblStatus.Text = MyTranslationManager.tr("Impossibile aggiornare lo stato del lettore") & " " & (device + 1).ToString & "..."
            Else
                Me.LblStatus.Text = MyTranslationManager.tr("Impossibile aggiornare lo stato della Bilancia") & " " & (device + 1).ToString & "..."
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Swaps the background image of whichever of the ten close buttons raised the event, giving
    ''' hover feedback; MouseLeave restores the normal image.
    ''' </summary>
    Private Sub BtnCloseScale_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseScale.MouseEnter, BtnCloseScale1.MouseEnter, BtnCloseScale2.MouseEnter, BtnCloseScale3.MouseEnter, BtnCloseScale4.MouseEnter, BtnCloseScale5.MouseEnter, BtnCloseScale6.MouseEnter, BtnCloseScale7.MouseEnter, BtnCloseScale8.MouseEnter, BtnCloseScale9.MouseEnter
        CType(sender, Button).BackgroundImage = My.Resources.WhiteCloseButton_enter
    End Sub

    Private Sub BtnCloseScale_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseScale.MouseLeave, BtnCloseScale1.MouseLeave, BtnCloseScale2.MouseLeave, BtnCloseScale3.MouseLeave, BtnCloseScale4.MouseLeave, BtnCloseScale5.MouseLeave, BtnCloseScale6.MouseLeave, BtnCloseScale7.MouseLeave, BtnCloseScale8.MouseLeave, BtnCloseScale9.MouseLeave
        CType(sender, Button).BackgroundImage = My.Resources.WhiteCloseButton_normal
    End Sub

#Region "MENU E TOOLS STRIP - Ferma connessione bilancia"

    Private Sub BtnCloseScale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCloseScale.Click, BtnCloseScale1.Click, BtnCloseScale2.Click, BtnCloseScale3.Click, BtnCloseScale4.Click, BtnCloseScale5.Click, BtnCloseScale6.Click, BtnCloseScale7.Click, BtnCloseScale8.Click, BtnCloseScale9.Click

        ' If the sender matches no button, the index stays -1 and CloseDevice returns without
        ' doing anything. The unnumbered BtnCloseScale closes whichever scale is current.
        Dim indexScale As Int32 = -1
        Select Case True
            Case sender Is BtnCloseScale1
                indexScale = 0
            Case sender Is BtnCloseScale2
                indexScale = 1
            Case sender Is BtnCloseScale3
                indexScale = 2
            Case sender Is BtnCloseScale4
                indexScale = 3
            Case sender Is BtnCloseScale5
                indexScale = 4
            Case sender Is BtnCloseScale6
                indexScale = 5
            Case sender Is BtnCloseScale7
                indexScale = 6
            Case sender Is BtnCloseScale8
                indexScale = 7
            Case sender Is BtnCloseScale9
                indexScale = 8
            Case sender Is BtnCloseScale
                indexScale = Me.currentScale
        End Select

        Me.CloseDevice(indexScale)

    End Sub

    ''' <summary>
    ''' Hides the scale's panel and disconnects its port. It then marks the device off and free,
    ''' saves that state, and finally chooses which scale becomes current.
    ''' </summary>
    Private Sub CloseDevice(ByVal device As Int32)

        If device < 0 Then Exit Sub

        '** Chiude i dialoghi per singola bilancia configurata
        Select Case device
            Case 0
                Me.PnlScale1.Visible = False
            Case 1
                Me.PnlScale2.Visible = False
            Case 2
                Me.PnlScale3.Visible = False
            Case 3
                Me.PnlScale4.Visible = False
            Case 4
                Me.PnlScale5.Visible = False
            Case 5
                Me.PnlScale6.Visible = False
            Case 6
                Me.PnlScale7.Visible = False
            Case 7
                Me.PnlScale8.Visible = False
            Case 8
                Me.PnlScale9.Visible = False
        End Select

        ' ** Chiude la connessione sulla porta seriale giusta

        If Me.connectionMode = 1 Then
            ' connectionMode is shared by all devices; any value other than 1 falls to the network
            ' port array.
            Me.serialPort(device).Disconnect()
        Else
            Me.networkPort(device).Disconnect()
        End If

        ' Status and user are cleared before the save and before the search below, so the closed
        ' scale can never be chosen as the next current scale.
        Me.deviceParameters(DEVICE_STATUS).Item(device) = DEVICE_OFF
        Me.deviceParameters(DEVICE_USER).Item(device) = UtilityFunctions.NESSUNO

        ' ** Aggiorna lo stato del dispositivo
        UpdateDeviceParameters(device)

        ' When the closed scale is not the current one, the current index is kept and
        ' SetCurrentScale is still called with it.
        Dim nextScale As Int32 = currentScale
        ' ** Se la bilancia corrente è quella con la connessione chiusa
        ' ** cerca il dispositivo successivo connesso ( se esiste )
        If device = Me.currentScale Then
            nextScale = -1
            ' Scans from index 8 down to 0, so the highest-numbered scale still on wins. For
            ' example, closing current scale 4 while scales 2 and 6 are on selects 6; with none
            ' on, the result is -1.
            For i As Int32 = 0 To 8
                If Me.deviceParameters(DEVICE_STATUS).Item(8 - i) = DEVICE_ON Then
                    nextScale = 8 - i
                    Exit For
                End If
            Next
        End If

        SetCurrentScale(nextScale)

    End Sub
#End Region

#Region "MENU E TOOLS STRIP - Avvia connessione con bilancia"
    ''' <summary>
    ''' Maps the nine connect menu entries to indexes 0 to 8 in order. An unmatched sender leaves
    ''' -1, which OpenDevice ignores.
    ''' </summary>
    Private Sub ConnectScale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConnectScale1MenuStrip.Click, ConnectScale2MenuStrip.Click, ConnectScale3MenuStrip.Click, ConnectScale4MenuStrip.Click, ConnectScale5MenuStrip.Click, ConnectScale6MenuStrip.Click, ConnectScale7MenuStrip.Click, ConnectScale8MenuStrip.Click, ConnectScale9MenuStrip.Click

        Dim indexScale As Int32 = -1
        Select Case True
            Case sender Is ConnectScale1MenuStrip
                indexScale = 0
            Case sender Is ConnectScale2MenuStrip
                indexScale = 1
            Case sender Is ConnectScale3MenuStrip
                indexScale = 2
            Case sender Is ConnectScale4MenuStrip
                indexScale = 3
            Case sender Is ConnectScale5MenuStrip
                indexScale = 4
            Case sender Is ConnectScale6MenuStrip
                indexScale = 5
            Case sender Is ConnectScale7MenuStrip
                indexScale = 6
            Case sender Is ConnectScale8MenuStrip
                indexScale = 7
            Case sender Is ConnectScale9MenuStrip
                indexScale = 8
        End Select

        OpenDevice(indexScale)

    End Sub

    ''' <summary>
    ''' Claims the device for the current user and saves that claim. For scales it then resets the
    ''' progressive and makes the scale current, and it finally sets the on flag in memory.
    ''' CloseDevice scans that flag when it looks for a replacement scale.
    ''' </summary>
    Private Sub OpenDevice(ByVal device As Int32)

        If device < 0 Then Exit Sub

        ' Once this user name is saved, ConnectScaleMenuStrip_DropDownOpening disables this
        ' device's menu entry the next time the menu opens.
        Me.deviceParameters(DEVICE_USER).Item(device) = My.User.Name
        ' aggiorna lo stato del dispositivo
        UpdateDeviceParameters(device)

        ' *** assoicazione progressivo
        If device <= 8 Then
            ' Only indexes 0 to 8 are scales with a progressive slot and a panel. Higher indexes
            ' are readers and do not become current.
            Me.scaleProgressive(device) = -1
            SetCurrentScale(device)
        End If

        Me.deviceParameters(DEVICE_STATUS).Item(device) = DEVICE_ON

    End Sub
    ''' <summary>
    ''' Clicking the name, net or unit label of any scale panel makes that scale current. The index
    ''' comes from the last character of the label's name; for example, LblNetScale3 gives 2.
    ''' </summary>
    Private Sub Scale_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblNetScale4.MouseClick, LblUmScale4.MouseClick, LblNameScale4.MouseClick, LblNetScale3.MouseClick, LblUmScale3.MouseClick, LblNameScale3.MouseClick, LblNetScale1.MouseClick, LblNetScale2.MouseClick, LblNetScale5.MouseClick, LblNetScale6.MouseClick, LblNetScale7.MouseClick, LblNetScale8.MouseClick, LblNetScale9.MouseClick, LblNameScale1.MouseClick, LblNameScale2.MouseClick, LblNameScale5.MouseClick, LblNameScale6.MouseClick, LblNameScale7.MouseClick, LblNameScale8.MouseClick, LblNameScale9.MouseClick, LblUmScale1.MouseClick, LblUmScale2.MouseClick, LblUmScale5.MouseClick, LblUmScale6.MouseClick, LblUmScale7.MouseClick, LblUmScale8.MouseClick, LblUmScale9.MouseClick

        Dim indexScale As Int32 = -1

        Dim scale As Label = DirectCast(sender, Label)
        Select Case True
            Case scale.Name.EndsWith("1")
                indexScale = 0
            Case scale.Name.EndsWith("2")
                indexScale = 1
            Case scale.Name.EndsWith("3")
                indexScale = 2
            Case scale.Name.EndsWith("4")
                indexScale = 3
            Case scale.Name.EndsWith("5")
                indexScale = 4
            Case scale.Name.EndsWith("6")
                indexScale = 5
            Case scale.Name.EndsWith("7")
                indexScale = 6
            Case scale.Name.EndsWith("8")
                indexScale = 7
            Case scale.Name.EndsWith("9")
                indexScale = 8
        End Select

        ' A label name ending in anything other than 1 to 9 passes -1 to SetCurrentScale.
        SetCurrentScale(indexScale)

    End Sub

#End Region

#End Region

End Class
