' Shows a grid of weighing transactions with input, output and total summaries, lets the user
' choose a date range and which columns to show or filter, and keeps the grid's column widths and
' order between sessions. Load translates captions, fills the device and freetext tables and picks
' headers and formats from ScaleProgram. Shown then calls SetColumns, which applies the shared
' check flags, restores the saved widths and order, and reloads rows through FillTransactions. The
' search dialog and the two calendars change the check/item fields or the date boxes and trigger
' the same reload. FormClosing writes widths and display positions back into My.Settings for
' SetColumns to read next time.
Partial Public Class FormDettagli
    Inherits System.Windows.Forms.Form

    '''' <summary>
    '''' Salvo la grandezza delle colonne prima di chiudere la DataGridTransactions
    '''' </summary>
    Private Sub FormDettagli_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Copies each column's width, then each column's DisplayIndex, into two settings lists as
        ' strings, indexed by column number, overwriting entries that exist and appending the
        ' rest; both lists must already exist. Example: with 5 grid columns and 7 stored widths,
        ' entries 0–4 are overwritten and the While loop removes the last two; with 3 stored,
        ' entries 0–2 are overwritten and two are appended.
        Dim counter As Integer
        Dim counterLocal As Integer
        Dim column As Integer

        'Salva colonne e indice
        For counterLocal = 0 To Me.DataGridTransactions.ColumnCount - 1
            ' Count is read again on every pass because Add in the Else branch grows the list, so
            ' once one column is appended every later column is appended too.
            counter = My.Settings.DetailsColumnSizes_Local.Count
            If counterLocal < counter Then
                My.Settings.DetailsColumnSizes_Local.Item(counterLocal) = DataGridTransactions.Columns(counterLocal).Width.ToString
            Else
                My.Settings.DetailsColumnSizes_Local.Add(DataGridTransactions.Columns(counterLocal).Width.ToString)
            End If
        Next
        ' Trims entries left over from a layout with more columns, so the list length ends equal
        ' to ColumnCount and SetColumns finds no entry for a column that no longer exists.
        While My.Settings.DetailsColumnSizes_Local.Count > DataGridTransactions.ColumnCount
            My.Settings.DetailsColumnSizes_Local.RemoveAt(My.Settings.DetailsColumnSizes_Local.Count - 1)
        End While

        column = Me.DataGridTransactions.ColumnCount - 1
        For counterLocal = 0 To column
            counter = My.Settings.DetailsColumnIndex_Local.Count
            If counterLocal < counter Then
                ' Stored per column number; SetColumns inverts this mapping by searching the list
                ' for each display position's string.
                My.Settings.DetailsColumnIndex_Local.Item(counterLocal) = DataGridTransactions.Columns(counterLocal).DisplayIndex.ToString
            Else
                My.Settings.DetailsColumnIndex_Local.Add(DataGridTransactions.Columns(counterLocal).DisplayIndex.ToString)
            End If
        Next
        ' Same trimming as for widths, so both lists always have exactly one entry per grid column
        ' after closing.
        While My.Settings.DetailsColumnIndex_Local.Count > DataGridTransactions.ColumnCount
            My.Settings.DetailsColumnIndex_Local.RemoveAt(My.Settings.DetailsColumnIndex_Local.Count - 1)
        End While
    End Sub

    ' Traduzione: assegno alle costanti le variabili stringa.
    Private Sub FormDettagli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim num As Integer

        ' Every caption passes through tr; INPUT and OUTPUT below are used as they stand.
        Me.Text = tr("Dettagli Produzione")

        ToolTip1.SetToolTip(BtnExportData, tr("Esporta dati") & "...")
        ToolTip1.SetToolTip(BtnPreview, tr("Anteprima Dettagli Produzione"))
        ToolTip1.SetToolTip(BtnPrint, tr("Stampa Dettagli Produzione"))
        ToolTip1.SetToolTip(BtnPrintCertificate, tr("Stampa Certificato"))

        ToolTip1.SetToolTip(BtnPrintCertificate, tr("Stampa Certificato"))

        PreviewContextMenu.Text = tr("Anteprima Dettagli Produzione")
        PrintContextMenu.Text = tr("Stampa Dettagli Produzione")
        PrintCertificateContextMenu.Text = tr("Stampa Certificato")

        ExportDataDialog.Title = tr("Esportazione Dati")
        ' Each filter entry is a description and a pattern separated by "|", giving four choices
        ' in the order xls, xlsx, csv, txt; the dialog's FilterIndex 1 to 4 follows that order.
        ExportDataDialog.Filter = tr("Cartella di lavoro Microsoft Excel") & " (*.xls)|*.xls|" & _
        tr("Cartella di lavoro Microsoft Excel") & " 2007 (*.xlsx)|*.xlsx|" & _
        tr("File CSV") & " (*.csv)|*.csv|" & tr("File di testo") & " (*.txt)|*.txt"

        LblDescrEndDate.Text = tr("al") & ":"
        LblDescrStartDate.Text = tr("Dal") & ":"

        LblDescrInput.Text = INPUT
        LblDescrInputNet.Text = tr("Netto") & " :"
        LblDescrInputQuantity.Text = tr("Pezzi") & " :"
        LblDescrInputTare.Text = tr("Tara") & " :"

        LblDescrOutput.Text = OUTPUT
        LblDescrOutputNet.Text = tr("Netto") & " :"
        LblDescrOutputQuantity.Text = tr("Pezzi") & " :"
        LblDescrOutputTare.Text = tr("Tara") & " :"

        LblDescrTotal.Text = tr("TOTALE")
        LblDescrResultNet.Text = tr("Netto") & " :"
        LblDescrResultQuantity.Text = tr("Pezzi") & " :"
        LblDescrResultTare.Text = tr("Tara") & " :"

        ColumnDateTime.HeaderText = tr("Data/Ora")
        ColumnMode.HeaderText = tr("Modo")
        ColumnScale.HeaderText = tr("Dispositivo")
        ColumnType.HeaderText = tr("Tipo")
        ColumnQuantity.HeaderText = tr("Pezzi")
        ColumnNet.HeaderText = tr("Netto") & "  (kg)"
        ColumnTare.HeaderText = tr("Tara") & "  (kg)"
        ColumnGross.HeaderText = tr("Lordo") & "  (kg)"

        ColumnCategory.HeaderText = tr("Categoria")
        ColumnProductCode.HeaderText = tr("Codice Prodotto")
        ColumnProduct.HeaderText = tr("Prodotto")
        ColumnCustomerCode.HeaderText = tr("Codice Cliente")
        ColumnCustomer.HeaderText = tr("Cliente") & "/" & tr("Fornitore")
        ColumnUser.HeaderText = tr("User")


        ' The form stays minimized through Load; FormDettagli_Shown later sets Maximized or Normal
        ' from fState, after cascading the MDI children.
        Me.WindowState = FormWindowState.Minimized

        ' Both tables are filled before the first SetColumns call in Shown, which reads the
        ' freetext column headers from FreetextBindingSource by row position.
        Me.DevicesTableAdapter.Fill(Me.DataSetMain.Devices)

        Me.FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)

        ' Both dates are kept as long date text; TxbDate_Click and MonthCalendar1_DateSelected
        ' parse them back with CType, so the text must stay a date the current culture can parse.
        TxbStartDate.Text = FormMain.StartDateTransactions.Date.ToLongDateString
        TxbEndDate.Text = Now.Date.ToLongDateString

        ' Used only for the price format in the ScaleProgram 1 branch; SetColumns reads the
        ' decimals again for the weight columns.
        num = FormMain.GetApplicationDecimals()

        ' ScaleProgram 1 relabels every amount field as a piece count with a blank unit, and the
        ' price column as a per-unit weight in grams with num decimals; any other value shows
        ' currency with "C2", which formats in the current culture's currency.
        If FormMain.ScaleProgram = 1 Then
            LblDescrInputAmount.Text = tr("Pezzi") & " :"
            LblUmInputAmount.Text = " "

            LblDescrOutputAmount.Text = tr("Pezzi") & " :"
            LblUmOutputAmount.Text = " "

            LblDescrResultAmount.Text = tr("Pezzi") & " :"
            LblUmResultAmount.Text = " "

            ' SetColumns, run from Shown, sets ColumnType and ColumnQuantity visibility again from
            ' checkPerUnit and checkQuantity, so these values hold only until then.
            ColumnType.Visible = False
            ColumnQuantity.Visible = False
            ColumnPrice.HeaderText = tr("P.M.U.") & " ( g )"
            ColumnAmount.HeaderText = tr("Numero Pezzi")
            ColumnPrice.DefaultCellStyle.Format = "N" & num.ToString
            ColumnAmount.DefaultCellStyle.Format = "N0"
        Else
            LblDescrInputAmount.Text = tr("Importo") & " :"
            LblUmInputAmount.Text = "€"

            LblDescrOutputAmount.Text = tr("Importo") & " :"
            LblUmOutputAmount.Text = "€"

            LblDescrResultAmount.Text = tr("Importo") & " :"
            LblUmResultAmount.Text = "€"

            ColumnType.Visible = True
            ColumnQuantity.Visible = True
            ColumnPrice.HeaderText = tr("Prezzo")
            ColumnAmount.HeaderText = tr("Importo")

            ColumnPrice.DefaultCellStyle.Format = "C2"
            ColumnAmount.DefaultCellStyle.Format = "C2"

        End If
    End Sub


    ''' <summary>
    ''' Order matters: SetColumns builds the columns and loads the rows first, then LayoutMdi
    ''' cascades FormMain's children, and only then does this form leave the minimized state set in
    ''' Load.
    ''' </summary>
    Private Sub FormDettagli_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call SetColumns()
        FormMain.LayoutMdi(MdiLayout.Cascade)
        If fState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If

    End Sub

    ''' <summary>
    ''' Applies the shared check flags to columns and summary labels, sets the weight formats,
    ''' restores saved widths and display order, reloads rows with FillTransactions and hides
    ''' ColumnId. It runs on Shown and after each filter dialog. For each flag 0 hides the column,
    ''' while 1 and 2 both show it.
    ''' </summary>
    Public Sub SetColumns()
        Dim ApplicationDecimals As Integer
        Dim counter As Integer
        Dim index As Integer

        'Si prendono solo le colonne visibili in DataGridTransactions.
        If checkScale = 0 Then
            ColumnScale.Visible = False
        Else
            ColumnScale.Visible = True
        End If

        If checkUser = 0 Then
            ColumnUser.Visible = False
        Else
            ColumnUser.Visible = True
        End If

        ' checkInOut 0 hides the mode column and both partial-total panels; 1 shows all of them; 2
        ' shows the mode column but hides the input and output totals, leaving only the total.
        If checkInOut = 0 Then
            ColumnMode.Visible = False
            TlpTotalInput.Visible = False
            TlpTotalOutput.Visible = False
        Else
            ColumnMode.Visible = True
            If checkInOut = 1 Then
                TlpTotalInput.Visible = True
                TlpTotalOutput.Visible = True
            Else
                TlpTotalInput.Visible = False
                TlpTotalOutput.Visible = False
            End If
        End If

        If checkPerUnit = 0 Then
            ColumnType.Visible = False
        Else
            ColumnType.Visible = True

        End If
        ' Measures with a summary row (net, tare, quantity, price/amount) also toggle that row
        ' through SetVisibleFieldTotal; gross and the other columns have none.
        If checkNet = 0 Then
            ColumnNet.Visible = False
            Call SetVisibleFieldTotal(LblInputNet, False)
        Else
            ColumnNet.Visible = True
            Call SetVisibleFieldTotal(LblInputNet, True)
        End If

        If checkTare = 0 Then
            ColumnTare.Visible = False
            Call SetVisibleFieldTotal(LblInputTare, False)
        Else
            ColumnTare.Visible = True
            Call SetVisibleFieldTotal(LblInputTare, True)
        End If

        If checkGross = 0 Then
            ColumnGross.Visible = False
        Else
            ColumnGross.Visible = True
        End If

        If checkQuantity = 0 Then
            ColumnQuantity.Visible = False
            Call SetVisibleFieldTotal(LblInputQuantity, False)
        Else
            ColumnQuantity.Visible = True
            Call SetVisibleFieldTotal(LblInputQuantity, True)
        End If

        If checkProgressive = 0 Then
            ColumnProgressive.Visible = False
        Else
            ColumnProgressive.Visible = True
        End If

        If checkPriceAmount = 0 Then
            ColumnPrice.Visible = False
            ColumnAmount.Visible = False
            Call SetVisibleFieldTotal(LblInputAmount, False)
        Else
            ColumnPrice.Visible = True
            ColumnAmount.Visible = True
            Call SetVisibleFieldTotal(LblInputAmount, True)
        End If

        If checkCategory = 0 Then
            ColumnCategory.Visible = False
        Else
            ColumnCategory.Visible = True
        End If

        If checkProduct = 0 Then
            ColumnProductCode.Visible = False
            ColumnProduct.Visible = False
        Else
            ColumnProductCode.Visible = True
            ColumnProduct.Visible = True
        End If

        If checkCustomer = 0 Then
            ColumnCustomerCode.Visible = False
            ColumnCustomer.Visible = False
        Else
            ColumnCustomerCode.Visible = True
            ColumnCustomer.Visible = True
        End If

        ' Freetext slot n takes its header from row n−1 of FreetextBindingSource by position, so
        ' the source must hold at least as many rows as the highest enabled slot or Item throws.
        If checkFreetext01 = 0 Then
            ColumnFreetext01.Visible = False
        Else
            ColumnFreetext01.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(0), DataRowView)
            ColumnFreetext01.HeaderText = row("Head").ToString
        End If
        If checkFreetext02 = 0 Then
            ColumnFreetext02.Visible = False
        Else
            ColumnFreetext02.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(1), DataRowView)
            ColumnFreetext02.HeaderText = row("Head").ToString
        End If
        If checkFreetext03 = 0 Then
            ColumnFreetext03.Visible = False
        Else
            ColumnFreetext03.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(2), DataRowView)
            ColumnFreetext03.HeaderText = row("Head").ToString
        End If

        If checkFreetext04 = 0 Then
            ColumnFreetext04.Visible = False
        Else
            ColumnFreetext04.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(3), DataRowView)
            ColumnFreetext04.HeaderText = row("Head").ToString
        End If

        If checkFreetext05 = 0 Then
            ColumnFreetext05.Visible = False
        Else
            ColumnFreetext05.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(4), DataRowView)
            ColumnFreetext05.HeaderText = row("Head").ToString
        End If

        If checkFreetext06 = 0 Then
            ColumnFreetext06.Visible = False
        Else
            ColumnFreetext06.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(5), DataRowView)
            ColumnFreetext06.HeaderText = row("Head").ToString
        End If

        If checkFreetext07 = 0 Then
            ColumnFreetext07.Visible = False
        Else
            ColumnFreetext07.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(6), DataRowView)
            ColumnFreetext07.HeaderText = row("Head").ToString
        End If
        If checkFreetext08 = 0 Then
            ColumnFreetext08.Visible = False
        Else
            ColumnFreetext08.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(7), DataRowView)
            ColumnFreetext08.HeaderText = row("Head").ToString
        End If

        If checkFreetext09 = 0 Then
            ColumnFreetext09.Visible = False
        Else
            ColumnFreetext09.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(8), DataRowView)
            ColumnFreetext09.HeaderText = row("Head").ToString
        End If

        If checkFreetext10 = 0 Then
            ColumnFreetext10.Visible = False
        Else
            ColumnFreetext10.Visible = True
            Dim row As DataRowView = DirectCast(FreetextBindingSource.Item(9), DataRowView)
            ColumnFreetext10.HeaderText = row("Head").ToString
        End If

        ' Weight columns never show fewer than three decimals: 2 decimals gives "N3", 5 gives
        ' "N5".
        ApplicationDecimals = FormMain.GetApplicationDecimals()
        If ApplicationDecimals > 3 Then
            ColumnNet.DefaultCellStyle.Format = "N" & ApplicationDecimals.ToString
            ColumnTare.DefaultCellStyle.Format = "N" & ApplicationDecimals.ToString
            ColumnGross.DefaultCellStyle.Format = "N" & ApplicationDecimals.ToString
        Else
            ColumnNet.DefaultCellStyle.Format = "N3"
            ColumnTare.DefaultCellStyle.Format = "N3"
            ColumnGross.DefaultCellStyle.Format = "N3"
        End If

        ' Depends on the SetVisibleFieldTotal calls above having already run for every measure:
        ' the input, output and total headings show when at least one result label is visible and
        ' hide when none is.
        If LblResultNet.Visible Or LblResultTare.Visible Or LblResultQuantity.Visible Or LblResultAmount.Visible Then
            LblDescrInput.Visible = True
            LblDescrOutput.Visible = True
            LblDescrTotal.Visible = True
        Else
            LblDescrInput.Visible = False
            LblDescrOutput.Visible = False
            LblDescrTotal.Visible = False
        End If

        Dim str As String
        'Set dei valori di size e index memorizzati
        For counter = 0 To My.Settings.DetailsColumnSizes_Local.Count - 1
            If counter < Me.DataGridTransactions.ColumnCount Then
                str = My.Settings.DetailsColumnSizes_Local.Item(counter)
                If IsNumeric(str) Then
                    DataGridTransactions.Columns(counter).Width = CType(str, Integer)
                End If
            End If
        Next

        ' Inverts the stored per-column DisplayIndex list: for each display position it finds the
        ' column whose stored value equals that position. Example: stored "2","0","1" puts column
        ' 1 at position 0, column 2 at 1 and column 0 at 2. A position with no match leaves the
        ' grid unchanged, and IndexOf returns only the first match.
        For counter = 0 To My.Settings.DetailsColumnIndex_Local.Count - 1
            index = My.Settings.DetailsColumnIndex_Local.IndexOf(counter.ToString)
            If index >= 0 And index < Me.DataGridTransactions.ColumnCount Then
                DataGridTransactions.Columns(index).DisplayIndex = counter
            End If
        Next

        'Start the function again only with the values of columns modified by user.
        Call FillTransactions()

        ' Set last, after the reload, on every SetColumns call, so the id column ends hidden no
        ' matter what ran before.
        ColumnId.Visible = False
    End Sub

    ''' <summary>
    ''' sender selects a group by reference to its input label; each group shows or hides its
    ''' description, input, output and result value and unit labels together. The quantity group has
    ''' no unit labels, and any other sender changes nothing.
    ''' </summary>
    Private Sub SetVisibleFieldTotal(ByVal sender As Object, ByVal visibleField As Boolean)
        Select Case True
            Case sender Is LblInputTare

                LblDescrInputTare.Visible = visibleField
                LblDescrOutputTare.Visible = visibleField
                LblDescrResultTare.Visible = visibleField
                LblInputTare.Visible = visibleField
                LblOutputTare.Visible = visibleField
                LblResultTare.Visible = visibleField
                LblUmInputTare.Visible = visibleField
                LblUmOutputTare.Visible = visibleField
                LblUmResultTare.Visible = visibleField

            Case sender Is LblInputNet

                LblDescrInputNet.Visible = visibleField
                LblDescrOutputNet.Visible = visibleField
                LblDescrResultNet.Visible = visibleField
                LblInputNet.Visible = visibleField
                LblOutputNet.Visible = visibleField
                LblResultNet.Visible = visibleField
                LblUmInputNet.Visible = visibleField
                LblUmOutputNet.Visible = visibleField
                LblUmResultNet.Visible = visibleField

            Case sender Is LblInputQuantity

                LblDescrInputQuantity.Visible = visibleField
                LblDescrOutputQuantity.Visible = visibleField
                LblDescrResultQuantity.Visible = visibleField
                LblInputQuantity.Visible = visibleField
                LblOutputQuantity.Visible = visibleField
                LblResultQuantity.Visible = visibleField

            Case sender Is LblInputAmount

                LblDescrInputAmount.Visible = visibleField
                LblDescrOutputAmount.Visible = visibleField
                LblDescrResultAmount.Visible = visibleField
                LblInputAmount.Visible = visibleField
                LblOutputAmount.Visible = visibleField
                LblResultAmount.Visible = visibleField
                LblUmInputAmount.Visible = visibleField
                LblUmOutputAmount.Visible = visibleField
                LblUmResultAmount.Visible = visibleField

        End Select
    End Sub

#Region "Toolbar e MenuStrip Dettagli Produzione"

    ''' <summary>
    ''' BtnSearch is a Panel acting as a button; the cast throws if this handler is attached to a
    ''' control that is not a Panel.
    ''' </summary>
    Private Sub BtnSearch_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.MouseEnter
        Dim temp As Panel

        temp = DirectCast(sender, Panel)
        temp.BackgroundImage = My.Resources.WhiteSearchButton_enter

    End Sub

    Private Sub BtnSearch_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.MouseLeave
        Dim temp As Panel

        temp = DirectCast(sender, Panel)
        temp.BackgroundImage = My.Resources.WhiteSearchButton_normal

    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click

        ' Sequence: hand the current selections to the filter dialog, size and place it over the
        ' main form, show it modally, read back its tri-state checkboxes, dispose it, then rebuild
        ' the grid with SetColumns.
        Dim FormFilters As New FormFiltraPesate
        Dim pointForm As Point
        Dim pointScreen As Point
        Dim count As Integer


        'Passo le tabelle dei Filtri...
        FormFilters.ScaleItem = itemScale
        FormFilters.UserItem = itemUser
        FormFilters.InOutItem = itemInOut
        FormFilters.PerUnitItem = itemPerUnit

        FormFilters.CategoryItem = itemCategory

        ' Product and customer each carry two values (items 0 and 1) and freetext ten, one per
        ' slot, copied both ways in the same positions.
        FormFilters.ProductItem(0) = itemProduct(0)
        FormFilters.ProductItem(1) = itemProduct(1)

        FormFilters.CustomerItem(0) = itemCustomer(0)
        FormFilters.CustomerItem(1) = itemCustomer(1)

        For count = 0 To 9
            FormFilters.FreetextItem(count) = itemFreetext(count)
        Next

        With FormFilters
            'Utilizza le stesse dimensioni dell'MDI parent
            .Height = FormMain.PnlBorderLeft.Height
            .Width = FormMain.PnlBorderBottom.Width
        End With

        'set start location of the form to the same bounds as the panel
        pointForm = New Point(0, 0)
        ' Converts the MenuStrip's top-left corner to screen coordinates, because a top-level
        ' form's Location is in screen coordinates.
        pointScreen = FormMain.MenuStrip.PointToScreen(pointForm)

        FormFilters.Location = pointScreen

        'Display the form which fits in the panel bounds
        FormFilters.ShowDialog()

        'Si prendono i valori dei filtri.
        itemScale = -1 'Solo nel momento in cui non viene selezionato il ComboBox deve essere = -1
        If FormFilters.ChbDevice.CheckState = CheckState.Unchecked Then
            checkScale = 0
        ElseIf FormFilters.ChbDevice.CheckState = CheckState.Checked Then
            checkScale = 1
        Else
            checkScale = 2
            itemScale = FormFilters.ScaleItem
        End If

        itemUser = String.Empty
        If FormFilters.ChbUser.CheckState = CheckState.Unchecked Then
            checkUser = 0
        ElseIf FormFilters.ChbUser.CheckState = CheckState.Checked Then
            checkUser = 1
        Else
            checkUser = 2
            itemUser = FormFilters.UserItem
        End If

        itemInOut = String.Empty
        If FormFilters.ChbInOut.CheckState = CheckState.Unchecked Then
            checkInOut = 0
        ElseIf FormFilters.ChbInOut.CheckState = CheckState.Checked Then
            checkInOut = 1
        Else
            checkInOut = 2
            itemInOut = FormFilters.InOutItem
        End If
        itemPerUnit = String.Empty
        If FormFilters.ChbPerUnit.CheckState = CheckState.Unchecked Then
            checkPerUnit = 0
        ElseIf FormFilters.ChbPerUnit.CheckState = CheckState.Checked Then
            checkPerUnit = 1
        Else
            checkPerUnit = 2
            itemPerUnit = FormFilters.PerUnitItem
        End If

        ' Net, tare, gross, quantity, progressive and price/amount only show or hide, so the
        ' indeterminate state counts as checked and gives 1.
        If FormFilters.ChbNet.CheckState = CheckState.Unchecked Then
            checkNet = 0
        Else
            checkNet = 1
        End If

        If FormFilters.ChbTare.CheckState = CheckState.Unchecked Then
            checkTare = 0
        Else
            checkTare = 1
        End If

        If FormFilters.ChbGross.CheckState = CheckState.Unchecked Then
            checkGross = 0
        Else
            checkGross = 1
        End If

        If FormFilters.ChbQuantity.CheckState = CheckState.Unchecked Then
            checkQuantity = 0
        Else
            checkQuantity = 1
        End If

        If FormFilters.ChbProgressive.CheckState = CheckState.Unchecked Then
            checkProgressive = 0
        Else
            checkProgressive = 1
        End If

        If FormFilters.ChbPriceAmount.CheckState = CheckState.Unchecked Then
            checkPriceAmount = 0
        Else
            checkPriceAmount = 1
        End If

        itemCategory = String.Empty
        If FormFilters.ChbCategory.CheckState = CheckState.Unchecked Then
            checkCategory = 0
        ElseIf FormFilters.ChbCategory.CheckState = CheckState.Checked Then
            checkCategory = 1
        Else
            checkCategory = 2
            itemCategory = FormFilters.CategoryItem
        End If


        itemProduct(0) = String.Empty
        itemProduct(1) = String.Empty
        If FormFilters.ChbProduct.CheckState = CheckState.Unchecked Then
            checkProduct = 0
        ElseIf FormFilters.ChbProduct.CheckState = CheckState.Checked Then
            checkProduct = 1
        Else
            checkProduct = 2
            itemProduct(0) = FormFilters.ProductItem(0)
            itemProduct(1) = FormFilters.ProductItem(1)
        End If

        itemCustomer(0) = String.Empty
        itemCustomer(1) = String.Empty
        If FormFilters.ChbCustomer.CheckState = CheckState.Unchecked Then
            checkCustomer = 0
        ElseIf FormFilters.ChbCustomer.CheckState = CheckState.Checked Then
            checkCustomer = 1
        Else
            checkCustomer = 2
            itemCustomer(0) = FormFilters.CustomerItem(0)
            itemCustomer(1) = FormFilters.CustomerItem(1)
        End If

        itemFreetext(0) = String.Empty
        If FormFilters.ChbFreetext01.CheckState = CheckState.Unchecked Then
            checkFreetext01 = 0
        ElseIf FormFilters.ChbFreetext01.CheckState = CheckState.Checked Then
            checkFreetext01 = 1
        Else
            checkFreetext01 = 2
            itemFreetext(0) = FormFilters.FreetextItem(0)
        End If

        itemFreetext(1) = String.Empty
        If FormFilters.ChbFreetext02.CheckState = CheckState.Unchecked Then
            checkFreetext02 = 0
        ElseIf FormFilters.ChbFreetext02.CheckState = CheckState.Checked Then
            checkFreetext02 = 1
        Else
            checkFreetext02 = 2
            itemFreetext(1) = FormFilters.FreetextItem(1)
        End If

        itemFreetext(2) = String.Empty
        If FormFilters.ChbFreetext03.CheckState = CheckState.Unchecked Then
            checkFreetext03 = 0
        ElseIf FormFilters.ChbFreetext03.CheckState = CheckState.Checked Then
            checkFreetext03 = 1
        Else
            checkFreetext03 = 2
            itemFreetext(2) = FormFilters.FreetextItem(2)
        End If

        itemFreetext(3) = String.Empty
        If FormFilters.ChbFreetext04.CheckState = CheckState.Unchecked Then
            checkFreetext04 = 0
        ElseIf FormFilters.ChbFreetext04.CheckState = CheckState.Checked Then
            checkFreetext04 = 1
        Else
            checkFreetext04 = 2
            itemFreetext(3) = FormFilters.FreetextItem(3)
        End If

        itemFreetext(4) = String.Empty
        If FormFilters.ChbFreetext05.CheckState = CheckState.Unchecked Then
            checkFreetext05 = 0
        ElseIf FormFilters.ChbFreetext05.CheckState = CheckState.Checked Then
            checkFreetext05 = 1
        Else
            checkFreetext05 = 2
            itemFreetext(4) = FormFilters.FreetextItem(4)
        End If

        itemFreetext(5) = String.Empty
        If FormFilters.ChbFreetext06.CheckState = CheckState.Unchecked Then
            checkFreetext06 = 0
        ElseIf FormFilters.ChbFreetext06.CheckState = CheckState.Checked Then
            checkFreetext06 = 1
        Else
            checkFreetext06 = 2
            itemFreetext(5) = FormFilters.FreetextItem(5)
        End If

        itemFreetext(6) = String.Empty
        If FormFilters.ChbFreetext07.CheckState = CheckState.Unchecked Then
            checkFreetext07 = 0
        ElseIf FormFilters.ChbFreetext07.CheckState = CheckState.Checked Then
            checkFreetext07 = 1
        Else
            checkFreetext07 = 2
            itemFreetext(6) = FormFilters.FreetextItem(6)
        End If

        itemFreetext(7) = String.Empty
        If FormFilters.ChbFreetext08.CheckState = CheckState.Unchecked Then
            checkFreetext08 = 0
        ElseIf FormFilters.ChbFreetext08.CheckState = CheckState.Checked Then
            checkFreetext08 = 1
        Else
            checkFreetext08 = 2
            itemFreetext(7) = FormFilters.FreetextItem(7)
        End If

        itemFreetext(8) = String.Empty
        If FormFilters.ChbFreetext09.CheckState = CheckState.Unchecked Then
            checkFreetext09 = 0
        ElseIf FormFilters.ChbFreetext09.CheckState = CheckState.Checked Then
            checkFreetext09 = 1
        Else
            checkFreetext09 = 2
            itemFreetext(8) = FormFilters.FreetextItem(8)
        End If

        itemFreetext(9) = String.Empty
        If FormFilters.ChbFreetext10.CheckState = CheckState.Unchecked Then
            checkFreetext10 = 0
        ElseIf FormFilters.ChbFreetext10.CheckState = CheckState.Checked Then
            checkFreetext10 = 1
        Else
            checkFreetext10 = 2
            itemFreetext(9) = FormFilters.FreetextItem(9)
        End If

        ' Disposed only after every checkbox state and item has been read from it.
        FormFilters.Dispose()

        'Start the function again only with the values of columns modified by user.
        Call SetColumns()

        'metto in capogruppo
        BringToFront()
    End Sub

    ''' <summary>
    ''' Clicking a date box toggles its calendar; when opening, the calendar's selection is set by
    ''' parsing the box text with CType, which throws InvalidCastException if the text is not a
    ''' date.
    ''' </summary>
    Private Sub TxbDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxbEndDate.Click, TxbStartDate.Click
        If sender Is TxbStartDate Then
            If MonthCalendar1.Visible = True Then
                MonthCalendar1.Visible = False
            Else
                MonthCalendar1.SelectionStart = CType(TxbStartDate.Text, DateTime)
                MonthCalendar1.SelectionEnd = CType(TxbStartDate.Text, DateTime)

                MonthCalendar1.Visible = True
            End If
        ElseIf sender Is TxbEndDate Then
            If MonthCalendar2.Visible = True Then
                MonthCalendar2.Visible = False
            Else
                MonthCalendar2.SelectionStart = CType(TxbEndDate.Text, DateTime)
                MonthCalendar2.SelectionEnd = CType(TxbEndDate.Text, DateTime)

                MonthCalendar2.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by both calendars: sets the chosen date, keeps start no later than end by moving the
    ''' other date along, hides the calendar and reloads with FillTransactions. Example: with end on
    ''' the 5th, picking the 10th as start also sets end to the 10th.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected, MonthCalendar2.DateSelected

        If sender Is MonthCalendar1 Then
            Dim getData As Date
            getData = MonthCalendar1.SelectionStart
            TxbStartDate.Text = getData.ToLongDateString
            ' Compares parsed dates rather than the text, because long date strings do not sort in
            ' date order.
            If CType(TxbEndDate.Text, Date) < getData Then
                TxbEndDate.Text = getData.ToLongDateString
            End If
            MonthCalendar1.Visible = False
        ElseIf sender Is MonthCalendar2 Then
            Dim getData As Date
            getData = MonthCalendar2.SelectionStart
            TxbEndDate.Text = getData.ToLongDateString
            If CType(TxbStartDate.Text, Date) > getData Then
                TxbStartDate.Text = getData.ToLongDateString
            End If
            MonthCalendar2.Visible = False
        End If

        Call FillTransactions()


    End Sub

    ''' <summary>
    ''' Hides a date box's calendar when the box loses validation focus, except when focus moved
    ''' into either calendar, so a click on the open calendar still reaches DateSelected.
    ''' </summary>
    Private Sub TxbStartDate_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxbEndDate.Validated, TxbStartDate.Validated
        If Me.ActiveControl IsNot MonthCalendar1 And Me.ActiveControl IsNot MonthCalendar2 Then
            If sender Is TxbStartDate Then
                MonthCalendar1.Visible = False
            ElseIf sender Is TxbEndDate Then
                MonthCalendar2.Visible = False
            End If
        End If

    End Sub
#End Region

End Class
