' Edits three settings that the caller passes in and reads back through properties: a zero-based
' Freetext slot for in/out weighing, a zero-based Freetext slot for barcode selection, and an
' automatic sync mode. The Load handler clamps the incoming values and copies them into the
' checkboxes, numeric pickers and radio buttons. From then on, each change handler writes the
' user's edits straight back into the same backing fields. OK validates the text boxes and the
' Head column of the selected Freetext rows before closing with DialogResult.OK. Cancel closes at
' once, and the fields keep whatever edits were made before it.
Option Explicit On

Public Class FormOpzioni

    ''' <summary>
    ''' Codes stored in autoSyncMode. Load turns any value outside 1..3 into SYNC_DISABLED.
    ''' </summary>
    Const SYNC_DISABLED As Integer = 0
    Const SYNC_EVERY_DAY As Integer = 1
    Const SYNC_EVERY_WEEK As Integer = 2
    Const SYNC_EVERY_MONT As Integer = 3

    ''' <summary>
    ''' Zero-based row index into the Freetext table. Any negative value means the in/out feature is
    ''' off. Load resets values of 10 or more to -1, so the valid range is 0 to 9.
    ''' </summary>
    Private idInOutFreetext As Integer
    Public Property InOutFreetext() As Integer
        Get
            Return idInOutFreetext
        End Get
        Set(ByVal sincroValue As Integer)
            idInOutFreetext = sincroValue
        End Set
    End Property
    ''' <summary>
    ''' Same encoding as idInOutFreetext, but for the barcode selector: zero-based, negative means
    ''' off, 0 to 9 valid after Load.
    ''' </summary>
    Private idBarcodeFreetext As Integer
    Public Property BarcodeFreetext() As Integer
        Get
            Return idBarcodeFreetext
        End Get
        Set(ByVal sincroValue As Integer)
            idBarcodeFreetext = sincroValue
        End Set
    End Property
    ''' <summary>
    ''' Holds one of the SYNC_ constants once Load has run.
    ''' </summary>
    Private autoSyncMode As Integer
    Public Property AutoSync() As Integer
        Get
            Return autoSyncMode
        End Get
        Set(ByVal sincroValue As Integer)
            autoSyncMode = sincroValue
        End Set
    End Property

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim headInOutFreetext As String
        Dim headBarcodeFreetext As String
        Dim strMessage As String

        ' Only spaces are trimmed, so a box holding nothing but spaces counts as empty in the
        ' checks below.
        TxbFreetextInput.Text = TxbFreetextInput.Text.TrimStart(" "c).TrimEnd(" "c)
        TxbFreetextOutput.Text = TxbFreetextOutput.Text.TrimStart(" "c).TrimEnd(" "c)
        TxbBarcodePrefix.Text = TxbBarcodePrefix.Text.TrimStart(" "c).TrimEnd(" "c)
        ' Commits any pending edit in the focused control before the current rows are read.
        Me.Validate()
        ' The binding source position follows the numeric picker, so this is the Head text of the
        ' selected slot. The cast needs the table to have been filled in Load.
        headInOutFreetext = CType(FreetextInOutBindingSource.Current, System.Data.DataRowView)("Head").ToString()
        headBarcodeFreetext = CType(FreetextBarcodeBindingSource.Current, System.Data.DataRowView)("Head").ToString()
        ' Both in/out values are required even when that feature is off. The barcode prefix is
        ' required only when barcode selection is checked. An empty Head is accepted only for a
        ' slot that is negative, meaning disabled. VB And/Or evaluate every operand.
        If TxbFreetextInput.Text <> String.Empty And TxbFreetextOutput.Text <> String.Empty _
        And (ChbFreetextFromBarcode.Checked = False Or TxbBarcodePrefix.Text <> String.Empty) _
        And (headInOutFreetext <> String.Empty Or idInOutFreetext < 0) _
        And (headBarcodeFreetext <> String.Empty Or idBarcodeFreetext < 0) Then
            ' This branch is reached with an empty prefix only when barcode selection is off, so a
            ' default is stored and the prefix is never left empty.
            If TxbBarcodePrefix.Text = String.Empty Then
                TxbBarcodePrefix.Text = "BARCODE"
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Return
        Else
            ' The first failing check, in this order, chooses the tab and the message. The barcode
            ' Head comes first, then the prefix, then the tab-0 fields. For example, barcode slot
            ' 2 whose row has an empty Head opens tab 1 with this default message.
            strMessage = MyTranslationManager.tr("Impossibile utilizzare un testo libero vuoto per la selezione automatica tramite barcode. Cambiare il numero del testo libero.")
            If headBarcodeFreetext = String.Empty And idBarcodeFreetext >= 0 Then
                TabControl1.SelectTab(1)
            ElseIf TxbBarcodePrefix.Text = String.Empty And ChbFreetextFromBarcode.Checked Then
                TabControl1.SelectTab(1)
                strMessage = MyTranslationManager.tr("Inserire il testo per l'identificazione del barcode.")
                TxbBarcodePrefix.SelectAll()
            Else
                ' When both value boxes are empty, the output message wins. The input box is
                ' selected only when the output box and the in/out Head both pass.
                TabControl1.SelectTab(0)
                strMessage = MyTranslationManager.tr("Inserire il valore per pesate in  INGRESSO .")
                If TxbFreetextOutput.Text = String.Empty Then
                    strMessage = MyTranslationManager.tr("Inserire il valore per pesate in  USCITA .")
                    TxbFreetextOutput.SelectAll()
                ElseIf headInOutFreetext = String.Empty And idInOutFreetext >= 0 Then
                    strMessage = MyTranslationManager.tr("Impossibile utilizzare un testo libero vuoto per la selezione Ingresso/Uscita. Cambiare il numero del testo libero.")
                Else
                    TxbFreetextInput.SelectAll()
                End If
            End If
            MsgBox(strMessage)
        End If
    End Sub

    ''' <summary>
    ''' No field is restored here, because the change handlers have already written the user's edits
    ''' into the backing fields.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FormOpzioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = MyTranslationManager.tr("Opzioni") & " - Ixdezo PC Trace"
        TabPage1.Text = MyTranslationManager.tr("Ingresso/Uscita")
        TabPage2.Text = MyTranslationManager.tr("Barcode Selector")
        TabPage3.Text = MyTranslationManager.tr("Sincronizzazione")
        ChbInOutFromFreetext.Text = MyTranslationManager.tr("Abilita Ingresso/Uscita da strumento")
        LblDescrNumFreetextInOut.Text = MyTranslationManager.tr("Numero testo libero associato :")
        LblDescrFreetextInOutHead.Text = MyTranslationManager.tr("Descrizione corrente :")
        LblDescrFreetextInput.Text = MyTranslationManager.tr("Valore per pesate in  INGRESSO :")
        LblDescrFreetextOutput.Text = MyTranslationManager.tr("Valore per pesate in  USCITA :")
        BtnCancel.Text = MyTranslationManager.tr("Annulla")
        ChbFreetextFromBarcode.Text = MyTranslationManager.tr("Abilita Selezioni Bilancia Tramite Barcode")
        LblDescrBarcodePrefix.Text = MyTranslationManager.tr("Testo identificazione barcode :")
        LblDescrNumFreetextBarcode.Text = MyTranslationManager.tr("Numero testo libero associato :")
        LblDescrFreetextBarcodeHead.Text = MyTranslationManager.tr("Descrizione corrente :")
        LblDescrStartBarcode.Text = MyTranslationManager.tr("Posizione carattere di partenza del dato :")
        LblDescrLenBarcode.Text = MyTranslationManager.tr("Numero massimo di caratteri del dato :")
        ChbAutoSync.Text = MyTranslationManager.tr("Abilita Sincronizzazione Automatica Archivi")
        RdbEveryDay.Text = MyTranslationManager.tr("Giornaliero")
        RdbEveryWeek.Text = MyTranslationManager.tr("Settimanale")
        RdbEveryMonth.Text = MyTranslationManager.tr("Mensile")
        Label1.Text = MyTranslationManager.tr("ogni :")
        Label2.Text = MyTranslationManager.tr("il giorno :")
        LblDescrTime.Text = MyTranslationManager.tr("alle :")
        ChbReadFromMaster.Text = MyTranslationManager.tr("Importa i dati da Bilancia") & " (Master)"
        GrbArchiveSelection.Text = MyTranslationManager.tr("Sincronizza i seguenti Archivi")
        ChbProducts.Text = MyTranslationManager.tr("Archivio Prodotti")
        ChbCategories.Text = MyTranslationManager.tr("Archivio Categorie")
        ChbCustomers.Text = MyTranslationManager.tr("Archivio Clienti")
        ChbFreetext.Text = MyTranslationManager.tr("Testi Liberi")

        ' The table must be filled before the binding source positions below are set, or those
        ' positions would not point at rows.
        FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)

        ' Example: idInOutFreetext 3 sets position 3 and shows 4 in the 1-based picker. Setting
        ' Checked to True raises CheckedChanged, which reads the picker back and gets the same 3.
        ' A value of 12 becomes -1.
        If (idInOutFreetext >= 0 And idInOutFreetext < 10) Then
            FreetextInOutBindingSource.Position = idInOutFreetext
            NumFreetextInOut.Value = idInOutFreetext + 1
            ChbInOutFromFreetext.Checked = True
        Else
            If idInOutFreetext >= 10 Then
                idInOutFreetext = -1
            End If
            ChbInOutFromFreetext.Checked = False
            ' The group is disabled explicitly here, because setting an unchecked box to False
            ' raises no CheckedChanged.
            GrbInOutFromFreetext.Enabled = False
        End If

        If (idBarcodeFreetext >= 0 And idBarcodeFreetext < 10) Then
            FreetextBarcodeBindingSource.Position = idBarcodeFreetext
            NumFreetextBarcode.Value = idBarcodeFreetext + 1
            ChbFreetextFromBarcode.Checked = True
        Else
            If idBarcodeFreetext >= 10 Then
                idBarcodeFreetext = -1
            End If
            ChbFreetextFromBarcode.Checked = False
            GrbFreetextFromBarcode.Enabled = False
        End If

        ' The radios are set before ChbAutoSync. Checking the box raises CheckedChanged, which
        ' then derives the same mode from the radios.
        Select Case autoSyncMode
            Case SYNC_EVERY_DAY
                RdbEveryDay.Checked = True
                RdbEveryWeek.Checked = False
                RdbEveryMonth.Checked = False
                TlpDayOfWeek.Visible = False
                TlpDayOfMonth.Visible = False
                GrbAutoSync.Enabled = True
                ChbAutoSync.Checked = True
            Case SYNC_EVERY_WEEK
                RdbEveryDay.Checked = False
                RdbEveryWeek.Checked = True
                RdbEveryMonth.Checked = False
                TlpDayOfWeek.Visible = True
                TlpDayOfMonth.Visible = False
                GrbAutoSync.Enabled = True
                ChbAutoSync.Checked = True
            Case SYNC_EVERY_MONT
                RdbEveryDay.Checked = False
                RdbEveryWeek.Checked = False
                RdbEveryMonth.Checked = True
                TlpDayOfWeek.Visible = False
                TlpDayOfMonth.Visible = True
                GrbAutoSync.Enabled = True
                ChbAutoSync.Checked = True
            ' Unknown and zero modes become disabled, with daily preselected so that enabling sync
            ' later has a valid choice.
            Case Else
                autoSyncMode = SYNC_DISABLED
                RdbEveryDay.Checked = True
                RdbEveryWeek.Checked = False
                RdbEveryMonth.Checked = False
                TlpDayOfWeek.Visible = False
                TlpDayOfMonth.Visible = False
                GrbAutoSync.Enabled = False
                ChbAutoSync.Checked = False
        End Select

    End Sub

    ''' <summary>
    ''' Enabling takes the slot from the picker, so picker 1 gives row 0. Disabling stores -1, which
    ''' the OK check treats as "Head not required".
    ''' </summary>
    Private Sub ChbInOutFromFreetext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbInOutFromFreetext.CheckedChanged
        If ChbInOutFromFreetext.Checked Then
            GrbInOutFromFreetext.Enabled = True
            idInOutFreetext = Convert.ToInt32(NumFreetextInOut.Value) - 1
        Else
            GrbInOutFromFreetext.Enabled = False
            idInOutFreetext = -1
        End If
    End Sub

    ''' <summary>
    ''' Converts the 1-based picker to a 0-based row and moves the binding source, so the Head label
    ''' shows the selected row. Example: 5 becomes position 4.
    ''' </summary>
    Private Sub NumFreetextInOut_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumFreetextInOut.ValueChanged
        idInOutFreetext = Convert.ToInt32(NumFreetextInOut.Value) - 1
        FreetextInOutBindingSource.Position = idInOutFreetext
    End Sub

    ''' <summary>
    ''' Mirrors the in/out checkbox handler for the barcode slot.
    ''' </summary>
    Private Sub ChbFreetextFromBarcode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbFreetextFromBarcode.CheckedChanged
        If ChbFreetextFromBarcode.Checked Then
            GrbFreetextFromBarcode.Enabled = True
            idBarcodeFreetext = Convert.ToInt32(NumFreetextBarcode.Value) - 1
        Else
            GrbFreetextFromBarcode.Enabled = False
            idBarcodeFreetext = -1
        End If
    End Sub

    Private Sub NumFreetextBarcode_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumFreetextBarcode.ValueChanged
        idBarcodeFreetext = Convert.ToInt32(NumFreetextBarcode.Value) - 1
        FreetextBarcodeBindingSource.Position = idBarcodeFreetext
    End Sub

    ''' <summary>
    ''' Enabling takes the mode from the radios, with month checked first, then week. If neither is
    ''' checked, daily is used, and the daily radio is forced on with both day pickers hidden.
    ''' </summary>
    Private Sub ChbAutoSync_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbAutoSync.CheckedChanged
        If ChbAutoSync.Checked Then
            GrbAutoSync.Enabled = True
            If RdbEveryMonth.Checked Then
                autoSyncMode = SYNC_EVERY_MONT
            ElseIf RdbEveryWeek.Checked Then
                autoSyncMode = SYNC_EVERY_WEEK
            Else
                autoSyncMode = SYNC_EVERY_DAY
                If Not RdbEveryDay.Checked Then
                    RdbEveryDay.Checked = True
                    TlpDayOfMonth.Visible = False
                    TlpDayOfWeek.Visible = False
                End If
            End If
        Else
            GrbAutoSync.Enabled = False
            autoSyncMode = SYNC_DISABLED
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three radios. It acts only on the event raised by the focused radio,
    ''' so Checked changes made in code, in Load or in ChbAutoSync, and the event from a radio
    ''' losing its check, are ignored. The mode is read from whichever radio is now checked, and
    ''' only the matching day picker is shown.
    ''' </summary>
    Private Sub RdbEveryDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbEveryDay.CheckedChanged, RdbEveryWeek.CheckedChanged, RdbEveryMonth.CheckedChanged
        If Me.ActiveControl Is sender Then
            If RdbEveryMonth.Checked Then
                autoSyncMode = SYNC_EVERY_MONT
                TlpDayOfMonth.Visible = True
                TlpDayOfWeek.Visible = False
            ElseIf RdbEveryWeek.Checked Then
                autoSyncMode = SYNC_EVERY_WEEK
                TlpDayOfMonth.Visible = False
                TlpDayOfWeek.Visible = True
            Else
                autoSyncMode = SYNC_EVERY_DAY
                TlpDayOfMonth.Visible = False
                TlpDayOfWeek.Visible = False
            End If
        End If
    End Sub

End Class
