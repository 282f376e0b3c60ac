' Manages two transaction grids, input and output, each bound through its own BindingSource and
' each with arrow buttons and an id textbox for moving between rows. Pressing an arrow steps one
' row at once and sets a pressed flag. ScrollManagement runs on each timer tick, reads those flags
' to auto-repeat with growing speed, and writes the 1-based position back into each textbox unless
' the user is typing there. With no grouping, moving in one grid moves the other to the row with
' the same Progressive value. groupMode sets the refresh sort order and whether printed reports
' get column totals.
Partial Public Class FormGiacenze
    Inherits System.Windows.Forms.Form

#Region "Attributes"

#End Region


#Region "Constants"

    ''' <summary>
    ''' groupMode is assigned straight from CmbGroupRecords.SelectedIndex, so the order of these
    ''' members must match the combo items: index 0 is NONE, 1 BY_CATEGORY, 2 BY_PRODUCT and 3
    ''' BY_CUSTOMER.
    ''' </summary>
    Private Enum GROUP As Integer
        NONE
        BY_CATEGORY
        BY_PRODUCT
        BY_CUSTOMER
    End Enum

#End Region


#Region "Subs & Functions"

    'MOVE WITH BUTTONS UP AND DOWN (INPUT PRODUCTS)
    Private Sub BtnDownInput_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDownInput.MouseLeave
        ' DX images belong to the down/next button and SX images to the up/previous button;
        ' leaving shows the normal state.
        BtnDownInput.BackgroundImage = My.Resources.WhiteArrowDX_normal
    End Sub
    Private Sub BtnUpInput_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUpInput.MouseLeave
        BtnUpInput.BackgroundImage = My.Resources.WhiteArrowSX_normal
    End Sub
    ''' <summary>
    ''' The first step happens here on press, and the flag lets ScrollManagement repeat it while the
    ''' button is held. Focus goes to the button so the textbox is no longer ActiveControl, and the
    ''' timer then keeps its number current.
    ''' </summary>
    Private Sub BtnDownInput_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownInput.MouseDown
        BtnDownInput.BackgroundImage = My.Resources.WhiteArrowDX_down
        MoveNext(DataGridInput)
        downInputPressed = True
        Me.ActiveControl = BtnDownInput
    End Sub
    Private Sub BtnUpInput_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpInput.MouseDown
        BtnUpInput.BackgroundImage = My.Resources.WhiteArrowSX_down
        MoveBack(DataGridInput)
        upInputPressed = True
        Me.ActiveControl = BtnUpInput
    End Sub
    ''' <summary>
    ''' Releasing clears the flag, so the next tick resets the repeat counter; the hover image is
    ''' shown because the pointer is still over the button.
    ''' </summary>
    Private Sub BtnDownInput_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownInput.MouseUp
        BtnDownInput.BackgroundImage = My.Resources.WhiteArrowDX_enter
        downInputPressed = False
    End Sub
    Private Sub BtnUpInput_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpInput.MouseUp
        BtnUpInput.BackgroundImage = My.Resources.WhiteArrowSX_enter
        upInputPressed = False
    End Sub
    ''' <summary>
    ''' Only the user's typing navigates. When ScrollManagement writes this text, focus is
    ''' elsewhere, so the grid is not moved back.
    ''' </summary>
    Private Sub TxbIdInput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbIdInput.TextChanged
        If sender Is Me.ActiveControl Then
            MoveToPosition(DataGridInput)
        End If
    End Sub

    'MOVE WITH BUTTONS UP AND DOWN (OUTPUT PRODUCTS)
    Private Sub BtnDownOutput_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDownOutput.MouseEnter
        ' The output buttons mirror the input ones, working on DataGridOutput and the output
        ' flags.
        BtnDownOutput.BackgroundImage = My.Resources.WhiteArrowDX_enter
    End Sub
    Private Sub BtnUpOutput_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUpOutput.MouseEnter
        BtnUpOutput.BackgroundImage = My.Resources.WhiteArrowSX_enter
    End Sub
    Private Sub BtnDownOutput_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDownOutput.MouseLeave
        BtnDownOutput.BackgroundImage = My.Resources.WhiteArrowDX_normal
    End Sub
    Private Sub BtnUpOutput_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUpOutput.MouseLeave
        BtnUpOutput.BackgroundImage = My.Resources.WhiteArrowSX_normal
    End Sub
    Private Sub BtnDownOutput_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownOutput.MouseDown
        BtnDownOutput.BackgroundImage = My.Resources.WhiteArrowDX_down
        MoveNext(DataGridOutput)
        downOutputPressed = True
        Me.ActiveControl = BtnDownOutput
    End Sub
    Private Sub BtnUpOutput_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpOutput.MouseDown
        BtnUpOutput.BackgroundImage = My.Resources.WhiteArrowSX_down
        MoveBack(DataGridOutput)
        upOutputPressed = True
        Me.ActiveControl = BtnUpOutput
    End Sub
    Private Sub BtnDownOutput_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownOutput.MouseUp
        BtnDownOutput.BackgroundImage = My.Resources.WhiteArrowDX_enter
        downOutputPressed = False
    End Sub
    Private Sub BtnUpOutput_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpOutput.MouseUp
        BtnUpOutput.BackgroundImage = My.Resources.WhiteArrowSX_enter
        upOutputPressed = False
    End Sub
    Private Sub TxbIdOutput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbIdOutput.TextChanged
        If sender Is Me.ActiveControl Then
            MoveToPosition(DataGridOutput)
        End If
    End Sub

    'MOVE METHODS
    Private Sub MoveNext(ByVal currentDataGrid As DataGridView)
        Dim currentBindingSource As BindingSource
        If currentDataGrid Is DataGridInput Then
            currentBindingSource = InputBindingSource
        Else
            currentBindingSource = OutputBindingSource
        End If

        currentBindingSource.MoveNext()
    End Sub
    Private Sub MoveBack(ByVal currentDataGrid As DataGridView)
        Dim currentBindingSource As BindingSource
        If currentDataGrid Is DataGridInput Then
            currentBindingSource = InputBindingSource
        Else
            currentBindingSource = OutputBindingSource
        End If

        currentBindingSource.MovePrevious()
    End Sub
    ''' <summary>
    ''' Reads the textbox as a 1-based row number. For example, "5" gives position 4, "0" or "-3"
    ''' gives first row, and empty also gives first row. With 3 rows, "10" becomes 9 and is then
    ''' clamped to 2, the last row. Text that is not numeric beeps and leaves newPosition at -1.
    ''' </summary>
    Private Sub MoveToPosition(ByVal currentDataGrid As DataGridView)

        Dim currentTextbox As TextBox
        If currentDataGrid Is DataGridInput Then
            currentTextbox = TxbIdInput
        Else
            currentTextbox = TxbIdOutput
        End If

        Dim newPosition As Integer = -1

        If currentTextbox.Text = String.Empty Then          'TEXTBOX IS EMPTY
            newPosition = 0
        ElseIf IsNumeric(currentTextbox.Text) Then          'TEXTBOX CONTAINS A NUMBER
            newPosition = CInt(currentTextbox.Text) - 1
            If newPosition < 0 Then
                newPosition = 0
            End If
        Else                                                'TEXTBOX CONTAINS A STRING
            ' SelectAll highlights the bad text so the user's next keystroke replaces it.
            Beep()
            currentTextbox.SelectAll()
        End If

        Dim CurrentBindingSource As BindingSource
        If currentDataGrid Is DataGridInput Then
            CurrentBindingSource = InputBindingSource
        Else
            CurrentBindingSource = OutputBindingSource
        End If

        ' For bad input the text is reset to the current row number. That raises TextChanged again
        ' while the box is still active, and the now numeric text just reselects the same row.
        If newPosition < 0 Then                  'MOVE TO CURRENT POSITION
            currentTextbox.Text = (CurrentBindingSource.Position + 1).ToString
        ElseIf newPosition = 0 Then                 'MOVE TO FIRST POSITION
            CurrentBindingSource.MoveFirst()
        Else                                        'MOVE TO INSERTED POSITION

            ' A number past the end goes to the last row instead of being refused.
            If newPosition >= CurrentBindingSource.Count Then       'POSITION NOT FOUND IN DATAGRID
                newPosition = CurrentBindingSource.Count - 1
            End If

            CurrentBindingSource.Position = newPosition

        End If

    End Sub
    Private Sub TimerApplication_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerApplication.Tick
        ScrollManagement()
    End Sub
    ''' <summary>
    ''' Counts timer ticks per grid while an arrow is held. Ticks 1–10 add no steps beyond the one
    ''' from the press; 11–50 step on every 4th tick (12, 16, …); 51–100 on every 3rd; 101–150 on
    ''' every 2nd; and after 150 on every tick. If both flags are set, up wins.
    ''' </summary>
    Private Sub ScrollManagement()

        ' With neither button held the counter goes back to zero, so the next hold starts slow
        ' again.
        If Not upInputPressed And Not downInputPressed Then
            countUpDownInputPressed = 0
        Else
            Dim scrollNow As Boolean = False
            countUpDownInputPressed += 1
            If countUpDownInputPressed > 150 Then
                scrollNow = True
            ElseIf countUpDownInputPressed > 100 Then
                If countUpDownInputPressed Mod 2 = 0 Then
                    scrollNow = True
                End If
            ElseIf countUpDownInputPressed > 50 Then
                If countUpDownInputPressed Mod 3 = 0 Then
                    scrollNow = True
                End If
            ElseIf countUpDownInputPressed > 10 Then
                If countUpDownInputPressed Mod 4 = 0 Then
                    scrollNow = True
                End If
            End If

            If scrollNow Then
                If upInputPressed Then
                    MoveBack(DataGridInput)
                Else
                    MoveNext(DataGridInput)
                End If
            End If
        End If
        ' Keeps the number in step with moves from any source, such as buttons, grid clicks or the
        ' cross-grid sync, but skips this while the user is typing in the box.
        If Not Me.ActiveControl Is TxbIdInput Then
            TxbIdInput.Text = (InputBindingSource.Position + 1).ToString
        End If

        If Not upOutputPressed And Not downOutputPressed Then
            countUpDownOutputPressed = 0
        Else
            Dim scrollNow As Boolean = False
            countUpDownOutputPressed += 1
            If countUpDownOutputPressed > 150 Then
                scrollNow = True
            ElseIf countUpDownOutputPressed > 100 Then
                If countUpDownOutputPressed Mod 2 = 0 Then
                    scrollNow = True
                End If
            ElseIf countUpDownOutputPressed > 50 Then
                If countUpDownOutputPressed Mod 3 = 0 Then
                    scrollNow = True
                End If
            ElseIf countUpDownOutputPressed > 10 Then
                If countUpDownOutputPressed Mod 4 = 0 Then
                    scrollNow = True
                End If
            End If

            If scrollNow Then
                If upOutputPressed Then
                    MoveBack(DataGridOutput)
                Else
                    MoveNext(DataGridOutput)
                End If
            End If
        End If
        If Not Me.ActiveControl Is TxbIdOutput Then
            TxbIdOutput.Text = (OutputBindingSource.Position + 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' Only DataGridInput is attached. Data errors in the ColumnInputIdScale column are dropped
    ''' silently, and any other is shown as an information box.
    ''' </summary>
    Private Sub DataGridTransactions_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridInput.DataError
        If Not e.ColumnIndex = ColumnInputIdScale.Index Then
            MsgBox(e.Exception.Message, MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' The sort column follows groupMode, with date/time for NONE, and is set on both grids before
    ''' the tables are refilled.
    ''' </summary>
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        'SORTING

        Select Case groupMode

            Case GROUP.BY_CATEGORY
                DataGridInput.Sort(ColumnInputCategoryName, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputCategoryName, System.ComponentModel.ListSortDirection.Ascending)

            Case GROUP.BY_PRODUCT
                DataGridInput.Sort(ColumnInputProductName, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputProductName, System.ComponentModel.ListSortDirection.Ascending)

            Case GROUP.BY_CUSTOMER
                DataGridInput.Sort(ColumnInputCustomerName, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputCustomerName, System.ComponentModel.ListSortDirection.Ascending)

            Case Else
                DataGridInput.Sort(ColumnInputDateTime, System.ComponentModel.ListSortDirection.Ascending)
                DataGridOutput.Sort(ColumnOutputDateTime, System.ComponentModel.ListSortDirection.Ascending)

        End Select

        'FILL DATASETS
        DevicesTableAdapter.Fill(InputDataSet.Devices)
        FreetextTableAdapter.Fill(InputDataSet.Freetext)
        FillTransactions()

    End Sub
    ''' <summary>
    ''' Runs only when ungrouped and when a row is current: an empty source has Position -1 and no
    ''' Current row. Only Progressive values above 999999 are looked up in the output source. The
    ''' output move raises its own PositionChanged, which finds the row already current in input, so
    ''' the pair settles. A failure reading or converting the value leaves the output grid where it
    ''' is.
    ''' </summary>
    Private Sub InputBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputBindingSource.PositionChanged


        If groupMode = GROUP.NONE And InputBindingSource.Position >= 0 Then
            Try
                Dim inputProgressive As Integer = CInt(CType(InputBindingSource.Current, DataRowView)("Progressive"))
                If inputProgressive > 999999 Then
                    Dim outputPos As Integer = OutputBindingSource.Find("Progressive", inputProgressive)
                    If outputPos >= 0 Then
                        OutputBindingSource.Position = outputPos
                    End If
                End If
            Catch
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the input handler, moving the input grid to the output row's Progressive value.
    ''' </summary>
    Private Sub OutputBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputBindingSource.PositionChanged

        If groupMode = GROUP.NONE And OutputBindingSource.Position >= 0 Then
            Try
                Dim outputProgressive As Integer = CType(OutputBindingSource.Current, DataRowView)("Progressive")
                If outputProgressive > 999999 Then
                    Dim inputPos As Integer = InputBindingSource.Find("Progressive", outputProgressive)
                    If inputPos >= 0 Then
                        InputBindingSource.Position = inputPos
                    End If
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub CmbGroupRecords_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGroupRecords.SelectedIndexChanged

        ' groupMode is set before SetColumns runs so that it works with the new mode.
        groupMode = CmbGroupRecords.SelectedIndex
        SetColumns()

    End Sub
    Private Sub ChbShowOnlyManagedTransactions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChbOnlyManagedTransactions.CheckedChanged

        SetColumns()

    End Sub
    ''' <summary>
    ''' Opens the hide-products dialog over the form's main layout and refills the transactions
    ''' afterwards, with a wait cursor shown throughout.
    ''' </summary>
    Private Sub BtnHideProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHideProducts.Click

        'SET MOUSE CURSOR
        Me.Cursor = Cursors.WaitCursor

        Dim hideProductsForm As New FormHideProducts
        hideProductsForm.Size = TlpMain.Size
        ' PointToScreen of the client origin gives TlpMain's top-left corner in screen
        ' coordinates, so the dialog covers it exactly.
        hideProductsForm.Location = TlpMain.PointToScreen(New Point)

        hideProductsForm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        hideProductsForm.Dispose()

        'REFRESH DATAGRID
        FillTransactions()

        'SET MOUSE CURSOR
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' One handler serves six buttons. Preview buttons set preview mode. BtnPrintInput and
    ''' BtnPreviewInput print only input, BtnPrintOutput and BtnPreviewOutput print only output, and
    ''' BtnPrint and BtnPreview print both.
    ''' </summary>
    Private Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrintInput.Click, BtnPreviewInput.Click, BtnPrintOutput.Click, BtnPreviewOutput.Click, BtnPreview.Click, BtnPrint.Click

        Dim preview As Boolean = False
        If sender Is BtnPreview Or sender Is BtnPreviewInput Or sender Is BtnPreviewOutput Then
            preview = True
        End If

        If Not sender Is BtnPrintOutput And Not sender Is BtnPreviewOutput Then
            PrintInput(preview)
        End If

        If Not sender Is BtnPrintInput And Not sender Is BtnPreviewInput Then
            PrintOutput(preview)
        End If

    End Sub
    ''' <summary>
    ''' An empty grid produces no report. Net, tare, quantity and amount get totals only when
    ''' ungrouped or grouped by customer. A visible sorted column other than date/time is also
    ''' passed as SortingTotal.
    ''' </summary>
    Private Sub PrintInput(ByVal preview As Boolean)


        If DataGridInput.RowCount > 0 Then

            Dim report As New ReportManagement
            report.DataGrid = DataGridInput

            If groupMode = GROUP.NONE Or groupMode = GROUP.BY_CUSTOMER Then
                report.SetColumnsWithTotal(New Integer() {ColumnInputNet.Index, ColumnInputTare.Index, ColumnInputQuantity.Index, ColumnInputAmount.Index})
                If Not DataGridInput.SortedColumn Is Nothing Then
                    If DataGridInput.SortedColumn.Visible Then
                        Dim index As Integer = DataGridInput.SortedColumn.Index
                        If index <> ColumnInputDateTime.Index Then
                            report.SortingTotal = index
                        End If
                    End If
                End If
            End If
            report.Title = LblTitleInput.Text

            'PRINT SPECIFIC PAGE
            If DataGridInput.SelectedRows.Count < 2 Then
                If TxbStartDate.Text = TxbEndDate.Text Then
                    report.Title &= " " & tr("del") & " " & TxbStartDate.Text
                Else
                    report.Title &= " " & tr("dal") & " " & TxbStartDate.Text
                    report.Title &= " " & tr("al") & " " & TxbEndDate.Text
                End If
            End If

            ' Preview and Print take the same argument, so both modes give the same report layout.
            If preview Then
                report.Preview(2)
            Else
                report.Print(2)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Mirror of PrintInput for the output grid and its columns and title label. It uses the same
    ''' date textboxes, so both reports show the same range.
    ''' </summary>
    Private Sub PrintOutput(ByVal preview As Boolean)


        If DataGridOutput.RowCount > 0 Then

            Dim report As New ReportManagement
            report.DataGrid = DataGridOutput

            If groupMode = GROUP.NONE Or groupMode = GROUP.BY_CUSTOMER Then
                report.SetColumnsWithTotal(New Integer() {ColumnOutputNet.Index, ColumnOutputTare.Index, ColumnOutputQuantity.Index, ColumnOutputAmount.Index})
                If Not DataGridOutput.SortedColumn Is Nothing Then
                    If DataGridOutput.SortedColumn.Visible Then
                        Dim index As Integer = DataGridOutput.SortedColumn.Index
                        If index <> ColumnOutputDateTime.Index Then
                            report.SortingTotal = index
                        End If
                    End If
                End If
            End If
            report.Title = LblTitleOutput.Text

            'PRINT SPECIFIC PAGE
            If DataGridOutput.SelectedRows.Count < 2 Then
                If TxbStartDate.Text = TxbEndDate.Text Then
                    report.Title &= " " & tr("del") & " " & TxbStartDate.Text
                Else
                    report.Title &= " " & tr("dal") & " " & TxbStartDate.Text
                    report.Title &= " " & tr("al") & " " & TxbEndDate.Text
                End If
            End If

            If preview Then
                report.Preview(2)
            Else
                report.Print(2)
            End If

        End If
    End Sub

#End Region

End Class
