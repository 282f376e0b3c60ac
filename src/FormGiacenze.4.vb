' Configures and loads two grids of stock transactions, one for the "input" side and one for the
' "output" side, in one of several layouts chosen by groupMode. SetColumns first hides every
' column and clears earlier styling. It then sets headers and number formats from
' FormMain.ScaleProgram and the application decimals, and calls FillTransactions to load rows.
' Only after that does it show the columns for the current mode and sort both grids.
' FillTransactions builds one row filter for both binding sources and runs a pair of table-adapter
' queries over the date range held in TxbStartDate and TxbEndDate. The calendar handlers keep
' those two texts ordered and trigger a reload.
Partial Public Class FormGiacenze
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole grid layout for the current groupMode, so it must be called again
    ''' whenever groupMode or the scale setting changes; a date change alone only needs
    ''' FillTransactions.
    ''' </summary>
    Public Sub SetColumns()

        Cursor = Cursors.WaitCursor
        ' The managed-only checkbox is hidden here and shown again only in the Case Else layout
        ' below, while FillTransactions honours it only when groupMode is 0.
        ChbOnlyManagedTransactions.Visible = False

        Dim Scale As Integer
        Dim Decimals As Integer
        Dim j, k As Integer

        ' Hides every column so each mode below starts from a blank layout and shows only what it
        ' needs; the output grid is indexed only while j is below its own column count.
        For j = 0 To DataGridInput.ColumnCount - 1
            DataGridInput.Columns.Item(j).Visible = False
            If j < DataGridOutput.ColumnCount Then DataGridOutput.Columns.Item(j).Visible = False
        Next
        ' The two empty filler columns stay visible in every mode, because nothing below hides
        ' them.
        ColumnInputEmpty.Visible = True
        ColumnOutputEmpty.Visible = True

        ' The total columns are bound to the IN_ fields of the loaded rows.
        ColumnTotInputQuantity.DataPropertyName = "IN_Quantity"
        ColumnTotInputNet.DataPropertyName = "IN_Net"
        ColumnTotInputTare.DataPropertyName = "IN_Tare"
        ColumnTotInputAmount.DataPropertyName = "IN_Amount"

        'reset default colors
        ColumnInputQuantity.DefaultCellStyle.BackColor = New Color
        ' New Color is Color.Empty, which removes the column-level override so the grid's default
        ' style applies again; without this the grouped-mode colours set in cases 1 and 2 would
        ' persist after switching to modes 3 or 0.
        ColumnInputNet.DefaultCellStyle.BackColor = New Color
        ColumnInputTare.DefaultCellStyle.BackColor = New Color
        ColumnInputAmount.DefaultCellStyle.BackColor = New Color

        ColumnInputQuantity.DefaultCellStyle.SelectionBackColor = New Color
        ColumnInputNet.DefaultCellStyle.SelectionBackColor = New Color
        ColumnInputTare.DefaultCellStyle.SelectionBackColor = New Color
        ColumnInputAmount.DefaultCellStyle.SelectionBackColor = New Color

        ColumnInputQuantity.DefaultCellStyle.ForeColor = New Color
        ColumnInputNet.DefaultCellStyle.ForeColor = New Color
        ColumnInputTare.DefaultCellStyle.ForeColor = New Color
        ColumnInputAmount.DefaultCellStyle.ForeColor = New Color

        ' Scale decides the wording and formats of price, quantity and amount; Decimals is used
        ' both for prices on scale 1 and for weights.
        Scale = FormMain.ScaleProgram
        Decimals = FormMain.GetApplicationDecimals()

        ' Headers are reassigned on every call, so the suffixes appended further down never
        ' accumulate across repeated calls.
        ColumnInputNet.HeaderText = MyTranslationManager.tr("Netto")
        ColumnInputTare.HeaderText = MyTranslationManager.tr("Tara")
        ColumnOutputNet.HeaderText = MyTranslationManager.tr("Netto") & " (kg)"
        ColumnOutputTare.HeaderText = MyTranslationManager.tr("Tara") & " (kg)"

        ' With Scale = 1, price uses a fixed-point format with Decimals places (Decimals 2 gives
        ' "N2", e.g. 1,234.57) and amounts are whole numbers ("N0"); otherwise prices and amounts
        ' use the culture's currency format with two decimals.
        If Scale = 1 Then
            ColumnInputPrice.HeaderText = MyTranslationManager.tr("PMU") & " (g)"
            ColumnOutputPrice.HeaderText = MyTranslationManager.tr("PMU") & " (g)"
            ColumnInputQuantity.HeaderText = MyTranslationManager.tr("Colli")
            ColumnOutputQuantity.HeaderText = MyTranslationManager.tr("Colli")
            ColumnInputAmount.HeaderText = MyTranslationManager.tr("Pezzi")
            ColumnOutputAmount.HeaderText = MyTranslationManager.tr("Pezzi")
            ColumnTotInputQuantity.HeaderText = MyTranslationManager.tr("Colli")
            ColumnTotInputAmount.HeaderText = MyTranslationManager.tr("Pezzi")
            ColumnInputPrice.DefaultCellStyle.Format = "N" & Decimals.ToString
            ColumnOutputPrice.DefaultCellStyle.Format = "N" & Decimals.ToString
            ColumnInputAmount.DefaultCellStyle.Format = "N0"
            ColumnOutputAmount.DefaultCellStyle.Format = "N0"
            ColumnTotInputAmount.DefaultCellStyle.Format = "N0"
        Else
            ColumnInputPrice.HeaderText = MyTranslationManager.tr("Prezzo")
            ColumnOutputPrice.HeaderText = MyTranslationManager.tr("Prezzo")
            ColumnInputQuantity.HeaderText = MyTranslationManager.tr("Pezzi")
            ColumnOutputQuantity.HeaderText = MyTranslationManager.tr("Pezzi")
            ColumnInputAmount.HeaderText = MyTranslationManager.tr("Importo")
            ColumnOutputAmount.HeaderText = MyTranslationManager.tr("Importo")
            ColumnTotInputQuantity.HeaderText = MyTranslationManager.tr("Pezzi")
            ColumnTotInputAmount.HeaderText = MyTranslationManager.tr("Importo")
            ColumnInputPrice.DefaultCellStyle.Format = "C2"
            ColumnOutputPrice.DefaultCellStyle.Format = "C2"
            ColumnInputAmount.DefaultCellStyle.Format = "C2"
            ColumnOutputAmount.DefaultCellStyle.Format = "C2"
            ColumnTotInputAmount.DefaultCellStyle.Format = "C2"
        End If

        ' Weights never show fewer than three decimals: Decimals 4 gives "N4", while Decimals 2
        ' falls to the else branch and gives "N3".
        If Decimals > 3 Then
            ColumnInputNet.DefaultCellStyle.Format = "N" & Decimals.ToString
            ColumnOutputNet.DefaultCellStyle.Format = "N" & Decimals.ToString
            ColumnInputTare.DefaultCellStyle.Format = "N" & Decimals.ToString
            ColumnOutputTare.DefaultCellStyle.Format = "N" & Decimals.ToString
            ColumnTotInputNet.DefaultCellStyle.Format = "N" & Decimals.ToString
            ColumnTotInputTare.DefaultCellStyle.Format = "N" & Decimals.ToString
        Else
            ColumnInputNet.DefaultCellStyle.Format = "N3"
            ColumnOutputNet.DefaultCellStyle.Format = "N3"
            ColumnInputTare.DefaultCellStyle.Format = "N3"
            ColumnOutputTare.DefaultCellStyle.Format = "N3"
            ColumnTotInputNet.DefaultCellStyle.Format = "N3"
            ColumnTotInputTare.DefaultCellStyle.Format = "N3"
        End If


        ' In the grouped modes the input-side value columns are tagged "Uscita" and the total
        ' columns "Ingresso"; in the other modes only net and tare get the kg unit, as the output
        ' columns already did above.
        If groupMode = 1 Or groupMode = 2 Then
            ColumnInputNet.HeaderText &= " (" & MyTranslationManager.tr("Uscita") & ")"
            ColumnInputTare.HeaderText &= " (" & MyTranslationManager.tr("Uscita") & ")"
            ColumnInputQuantity.HeaderText &= " (" & MyTranslationManager.tr("Uscita") & ")"
            ColumnInputAmount.HeaderText &= " (" & MyTranslationManager.tr("Uscita") & ")"

            ColumnTotInputQuantity.HeaderText &= " (" & MyTranslationManager.tr("Ingresso") & ")"
            ColumnTotInputAmount.HeaderText &= " (" & MyTranslationManager.tr("Ingresso") & ")"
        Else
            ColumnInputNet.HeaderText &= " (kg)"
            ColumnInputTare.HeaderText &= " (kg)"
        End If

        ' Rows are loaded before the mode-specific columns are shown and sorted, so the Sort calls
        ' below apply to the freshly filled data.
        FillTransactions()

        ' Modes 1 and 2 are grouped views with totals, mode 3 is a per-customer summary, and any
        ' other value gives the detailed transaction list.
        Select Case groupMode
            Case 1
                LblTitleInput.Text = MyTranslationManager.tr("Carico/Scarico merce") & " ( " & MyTranslationManager.tr("Categoria") & " )"
                LblTitleOutput.Text = MyTranslationManager.tr("Merce in carico") & " ( " & MyTranslationManager.tr("Categoria") & " )"

                ColumnTotInputQuantity.Visible = True
                ColumnTotInputNet.Visible = True
                ColumnInputQuantity.Visible = True
                ColumnInputNet.Visible = True
                ColumnInputCategoryName.Visible = True
                ColumnOutputQuantity.Visible = True
                ColumnOutputNet.Visible = True
                ColumnOutputCategoryName.Visible = True

                'colors used for grouped values
                ColumnInputQuantity.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)
                ' Grouped value columns get a fixed background, a darker selection colour and
                ' black text; the reset near the top clears these again on the next call.
                ColumnInputNet.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)
                ColumnInputTare.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)
                ColumnInputAmount.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)

                ColumnInputQuantity.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)
                ColumnInputNet.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)
                ColumnInputTare.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)
                ColumnInputAmount.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)

                ColumnInputQuantity.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                ColumnInputNet.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                ColumnInputTare.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                ColumnInputAmount.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                ' Grouped-by-category rows are ordered by category name in both grids.
                DataGridInput.Sort(ColumnInputCategoryName, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputCategoryName, System.ComponentModel.ListSortDirection.Ascending)
            Case 2
                LblTitleInput.Text = MyTranslationManager.tr("Carico/Scarico merce") & " ( " & MyTranslationManager.tr("Prodotto") & " )"
                LblTitleOutput.Text = MyTranslationManager.tr("Merce in carico") & " ( " & MyTranslationManager.tr("Prodotto") & " )"

                ' Same layout as mode 1 plus product code and name, with rows ordered by product
                ' name.
                ColumnTotInputQuantity.Visible = True
                ColumnTotInputNet.Visible = True
                ColumnInputQuantity.Visible = True
                ColumnInputNet.Visible = True
                ColumnInputCategoryName.Visible = True
                ColumnInputProductCode.Visible = True
                ColumnInputProductName.Visible = True
                ColumnOutputQuantity.Visible = True
                ColumnOutputNet.Visible = True
                ColumnOutputCategoryName.Visible = True
                ColumnOutputProductCode.Visible = True
                ColumnOutputProductName.Visible = True

                'colors used for grouped values
                ColumnInputQuantity.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)
                ColumnInputNet.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)
                ColumnInputTare.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)
                ColumnInputAmount.DefaultCellStyle.BackColor = Color.FromArgb(105, 138, 140)

                ColumnInputQuantity.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)
                ColumnInputNet.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)
                ColumnInputTare.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)
                ColumnInputAmount.DefaultCellStyle.SelectionBackColor = Color.FromArgb(20, 48, 50)

                ColumnInputQuantity.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                ColumnInputNet.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                ColumnInputTare.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                ColumnInputAmount.DefaultCellStyle.ForeColor = Color.FromArgb(0, 0, 0)
                DataGridInput.Sort(ColumnInputProductName, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputProductName, System.ComponentModel.ListSortDirection.Ascending)
            Case 3
                LblTitleInput.Text = MyTranslationManager.tr("Totale merce in INGRESSO") & " ( " & MyTranslationManager.tr("Cliente") & "/" & MyTranslationManager.tr("Fornitore") & " )"
                LblTitleOutput.Text = MyTranslationManager.tr("Totale merce in USCITA") & " ( " & MyTranslationManager.tr("Cliente") & "/" & MyTranslationManager.tr("Fornitore") & " )"

                ' No totals, tare or price columns are shown and no colours are applied, so these
                ' columns keep the cleared default style.
                ColumnInputAmount.Visible = True
                ColumnInputCategoryName.Visible = True
                ColumnInputCustomerCode.Visible = True
                ColumnInputCustomerName.Visible = True
                ColumnInputNet.Visible = True
                ColumnInputProductCode.Visible = True
                ColumnInputProductName.Visible = True
                ColumnInputQuantity.Visible = True

                ColumnOutputAmount.Visible = True
                ColumnOutputCategoryName.Visible = True
                ColumnOutputCustomerCode.Visible = True
                ColumnOutputCustomerName.Visible = True
                ColumnOutputNet.Visible = True
                ColumnOutputProductCode.Visible = True
                ColumnOutputProductName.Visible = True
                ColumnOutputQuantity.Visible = True

                DataGridInput.Sort(ColumnInputCustomerName, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputCustomerName, System.ComponentModel.ListSortDirection.Ascending)
            Case Else
                ' Detailed mode shows every transaction field and the managed-only checkbox.
                ChbOnlyManagedTransactions.Visible = True
                LblTitleInput.Text = MyTranslationManager.tr("Transazioni in INGRESSO")
                LblTitleOutput.Text = MyTranslationManager.tr("Transazioni in USCITA")

                ColumnInputAmount.Visible = True
                ColumnInputCategoryName.Visible = True
                ColumnInputCustomerCode.Visible = True
                ColumnInputCustomerName.Visible = True
                ColumnInputDateTime.Visible = True
                ColumnInputIdScale.Visible = True
                ColumnInputNet.Visible = True
                ColumnInputPrice.Visible = True
                ColumnInputProductCode.Visible = True
                ColumnInputProductName.Visible = True
                ColumnInputProgressive.Visible = True
                ColumnInputQuantity.Visible = True
                ColumnInputTare.Visible = True

                ColumnOutputAmount.Visible = True
                ColumnOutputCategoryName.Visible = True
                ColumnOutputCustomerCode.Visible = True
                ColumnOutputCustomerName.Visible = True
                ColumnOutputDateTime.Visible = True
                ColumnOutputIdScale.Visible = True
                ColumnOutputNet.Visible = True
                ColumnOutputPrice.Visible = True
                ColumnOutputProductCode.Visible = True
                ColumnOutputProductName.Visible = True
                ColumnOutputProgressive.Visible = True
                ColumnOutputQuantity.Visible = True
                ColumnOutputTare.Visible = True

                ' The per-unit column is shown only when the scale setting is not 1.
                If Scale = 1 Then
                    ColumnInputPerUnit.Visible = False
                    ColumnOutputPerUnit.Visible = False
                Else
                    ColumnInputPerUnit.Visible = True
                    ColumnOutputPerUnit.Visible = True
                End If

                'grid freetext
                For k = 0 To 9
                    ' Builds the two-digit suffix of the freetext column names: k = 0 gives "01",
                    ' k = 9 gives "10".
                    Dim idx As String = (k + 1).ToString.PadLeft(2, "0"c)
                    ' The freetext binding source must hold at least ten rows, one per freetext
                    ' column, in the same order as the column suffixes.
                    Dim row As DataRowView = FreetextBindingSource(k)
                    Dim input_col As DataGridViewTextBoxColumn = DataGridInput.Columns("ColumnInputFreetext" & idx)
                    Dim output_col As DataGridViewTextBoxColumn = DataGridOutput.Columns("ColumnOutputFreetext" & idx)

                    ' A freetext column is shown only when its row has a non-empty Head and its
                    ' index differs from FormMain.InOutFromFreetext. For example, if that value is
                    ' 3, column "04" stays hidden from the initial loop even when it has a
                    ' heading.
                    If row("Head").ToString <> String.Empty And k <> FormMain.InOutFromFreetext Then
                        input_col.HeaderText = row("Head").ToString
                        output_col.HeaderText = row("Head").ToString
                        input_col.Visible = True
                        output_col.Visible = True
                    End If
                Next

                ' The detailed list is ordered chronologically in both grids.
                DataGridInput.Sort(ColumnInputDateTime, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputDateTime, System.ComponentModel.ListSortDirection.Ascending)
        End Select

        Cursor = Cursors.Default

    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------

    Private Sub FillTransactions()

        ' Builds one filter string, applies it to both grids' binding sources, and then refills
        ' both datasets for the current mode and date range.
        Try

            Dim filter As String = String.Empty

            ' Every mode except 1 excludes products flagged HideInStock; products are reloaded
            ' first so newly flagged ones are included.
            If groupMode <> 1 Then
                ProductsBindingSource.Filter = "HideInStock = TRUE"
                Me.ProductsTableAdapter.Fill(Me.InputDataSet.Products)
                ' Each hidden product adds one clause ANDed to the rest. A product with code A1
                ' and name X gives "(ProductCode <> 'A1' OR ProductName <> 'X')", so a row is
                ' dropped only when both code and name match. Single quotes are doubled so a name
                ' like O'Neil stays a valid literal.
                If ProductsBindingSource.Count > 0 Then
                    For i As Integer = 0 To ProductsBindingSource.Count - 1
                        Dim row As DataRowView = ProductsBindingSource(i)
                        ' Products with both code and name empty add no clause.
                        If Not (row("Code").ToString = String.Empty And row("Name").ToString = String.Empty) Then
                            If filter <> String.Empty Then filter &= " AND "
                            filter &= "(ProductCode <> '" & row("Code").ToString.Replace("'", "''") & "' OR ProductName <> '" & row("Name").ToString.Replace("'", "''") & "')"
                        End If
                    Next
                End If
            End If

            'Filtra solo transazioni gestite
            If groupMode = 0 And ChbOnlyManagedTransactions.Checked Then
                ' The managed-only restriction applies only in mode 0, even though the checkbox is
                ' visible for any value handled by Case Else in SetColumns.
                If filter <> String.Empty Then filter &= " AND "
                filter &= "(Managed = True)"
            End If

            ' With no clauses the filter is removed explicitly, so a filter left over from a
            ' previous call does not keep hiding rows.
            If filter <> String.Empty Then
                InputBindingSource.Filter = filter
                OutputBindingSource.Filter = filter
            Else
                InputBindingSource.RemoveFilter()
                OutputBindingSource.RemoveFilter()
            End If

            ' The date texts are parsed with the current culture; a text that does not parse
            ' raises here, is reported by the Catch below, and leaves the grids without a reload.
            Dim StartDate As DateTime = DateTime.Parse(TxbStartDate.Text).Date
            ' One day is added to the end date, so the upper bound passed to the queries is
            ' midnight after the chosen day; an end date of 5 March becomes 6 March 00:00.
            Dim EndDate As DateTime = DateTime.Parse(TxbEndDate.Text).Date.AddDays(1)

            ' Each mode fills the input dataset and the output dataset with its own pair of
            ' queries over the same date range.
            Select Case groupMode
                Case 1
                    TransactionsTableAdapter.GroupByCategories(InputDataSet.Transactions, StartDate, EndDate)
                    TransactionsTableAdapter.StockByCategories(OutputDataSet.Transactions, StartDate, EndDate)
                Case 2
                    TransactionsTableAdapter.GroupByProducts(InputDataSet.Transactions, StartDate, EndDate)
                    TransactionsTableAdapter.StockByProducts(OutputDataSet.Transactions, StartDate, EndDate)
                Case 3
                    TransactionsTableAdapter.InputByCustomers(InputDataSet.Transactions, StartDate, EndDate)
                    TransactionsTableAdapter.OutputByCustomers(OutputDataSet.Transactions, StartDate, EndDate)
                Case Else
                    TransactionsTableAdapter.FillByModeInput(InputDataSet.Transactions, StartDate, EndDate)
                    TransactionsTableAdapter.FillByModeOutput(OutputDataSet.Transactions, StartDate, EndDate)
            End Select

        Catch ex As Exception
            ' Any failure in building the filter, parsing or querying is shown as an information
            ' box; filters already assigned above stay in place.
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------

    Private Sub TxbDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbStartDate.Click, TxbEndDate.Click

        ' Each text box toggles its own calendar; on opening, the calendar is pre-selected with
        ' the date in the text, which must therefore parse as a date.
        If sender Is TxbStartDate Then
            If Me.MonthCalendar1.Visible = True Then
                Me.MonthCalendar1.Visible = False
            Else
                Me.MonthCalendar1.SelectionStart = CDate(TxbStartDate.Text)
                Me.MonthCalendar1.SelectionEnd = CDate(TxbStartDate.Text)
                Me.MonthCalendar1.Visible = True
            End If
        ElseIf sender Is TxbEndDate Then
            If Me.MonthCalendar2.Visible = True Then
                Me.MonthCalendar2.Visible = False
            Else
                Me.MonthCalendar2.SelectionStart = CDate(TxbEndDate.Text)
                Me.MonthCalendar2.SelectionEnd = CDate(TxbEndDate.Text)
                Me.MonthCalendar2.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the chosen day back as a long date string and pushes the other bound along so start
    ''' never exceeds end. Picking 10 May as start while end is 3 May sets the end to 10 May too. It
    ''' then hides the calendar and reloads the rows without rebuilding the columns.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected, MonthCalendar2.DateSelected

        If sender Is MonthCalendar1 Then
            Dim d1 As DateTime = Me.MonthCalendar1.SelectionStart
            TxbStartDate.Text = d1.ToLongDateString()
            Dim d2 As DateTime = CDate(TxbEndDate.Text)
            If d1 > d2 Then
                TxbEndDate.Text = d1.ToLongDateString()
            End If
            Me.MonthCalendar1.Visible = False
        ElseIf sender Is MonthCalendar2 Then
            Dim d2 As DateTime = Me.MonthCalendar2.SelectionStart
            TxbEndDate.Text = d2.ToLongDateString()
            Dim d1 As DateTime = CDate(TxbStartDate.Text)
            If d2 < d1 Then
                TxbStartDate.Text = d2.ToLongDateString()
            End If
            Me.MonthCalendar2.Visible = False
        End If

        FillTransactions()

    End Sub

    ''' <summary>
    ''' Closes a calendar when its text box loses focus, except when focus moved into one of the
    ''' calendars, so clicking a day does not hide the calendar before DateSelected runs.
    ''' </summary>
    Private Sub TxbStartDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbStartDate.Validated, TxbEndDate.Validated

        If Me.ActiveControl Is MonthCalendar1 Then Exit Sub
        If Me.ActiveControl Is MonthCalendar2 Then Exit Sub

        If sender Is TxbStartDate Then
            Me.MonthCalendar1.Visible = False
        ElseIf sender Is TxbEndDate Then
            Me.MonthCalendar2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Swaps in the hover image for the button when the mouse enters it.
    ''' </summary>
    Private Sub BtnDownInput_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDownInput.MouseEnter

        BtnDownInput.BackgroundImage = My.Resources.WhiteArrowDX_enter

    End Sub

    ''' <summary>
    ''' Same hover-image swap for the other button.
    ''' </summary>
    Private Sub BtnUpInput_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUpInput.MouseEnter

        BtnUpInput.BackgroundImage = My.Resources.WhiteArrowSX_enter

    End Sub


End Class
