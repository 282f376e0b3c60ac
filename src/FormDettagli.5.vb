' Turns the transactions grid into a printed, previewed or exported report, or shows a message
' when the grid has no rows. Print and the export handler each build a ReportManagement over
' DataGridTransactions and compose the same title from the start and end date boxes. Only Print
' marks the net, tare, gross, quantity and amount columns for totals and passes the sorted column
' index as SortingTotal. Data errors raised by the grid are shown in a message box unless they
' come from the scale column.
Partial Public Class FormDettagli
    Inherits System.Windows.Forms.Form


    Private Sub Print(ByVal preview As Boolean)

        If DataGridTransactions.RowCount > 0 Then
            Dim report As New ReportManagement
            report.DataGrid = DataGridTransactions
            report.SetColumnsWithTotal(New Integer() {ColumnNet.Index, ColumnTare.Index, ColumnGross.Index, ColumnQuantity.Index, ColumnAmount.Index})
            ' SortingTotal is set only when the grid is sorted by a visible column other than the
            ' date-time column; otherwise it is left unassigned.
            If DataGridTransactions.SortedColumn IsNot Nothing AndAlso DataGridTransactions.SortedColumn.Visible Then
                Dim ind As Integer = DataGridTransactions.SortedColumn.Index
                If ind <> ColumnDateTime.Index Then
                    report.SortingTotal = ind
                End If
            End If

            report.Title = tr("Dettagli produzione")
            ' The period is added only when fewer than two rows are selected; for example, start A
            ' and end B give a title ending "dal A al B".
            If DataGridTransactions.SelectedRows.Count < 2 Then
                ' The boxes are compared as plain text, so the same date written two different
                ' ways counts as a range.
                If (TxbStartDate.Text = TxbEndDate.Text) Then
                    report.Title &= " " + tr("del") + " " + TxbStartDate.Text

                Else
                    report.Title &= " " + tr("dal") + " " + TxbStartDate.Text
                    report.Title &= " " + tr("al") + " " + TxbEndDate.Text
                End If
            End If

            ' The rows, totals and title prepared above are shared by both branches, so preview
            ' and print get the same report.
            If preview Then
                report.Preview()
            Else
                report.Print()
            End If

        Else
            MsgBox(tr("Nessun dato da stampare") + " .    ", MsgBoxStyle.Information)
        End If

    End Sub


    Private Sub BtnExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportData.Click
        If DataGridTransactions.RowCount > 0 Then
            Dim report As New ReportManagement
            report.DataGrid = DataGridTransactions
            report.Title = tr("Titolo del report")


            report.Title = tr("Dettagli produzione")
            If DataGridTransactions.SelectedRows.Count < 2 Then
                If (TxbStartDate.Text = TxbEndDate.Text) Then
                    report.Title &= " " + tr("del") + " " + TxbStartDate.Text

                Else
                    report.Title &= " " + tr("dal") + " " + TxbStartDate.Text
                    report.Title &= " " + tr("al") + " " + TxbEndDate.Text
                End If
            End If
            report.ExportToFile()
        Else
            MsgBox(tr("Nessun dato da esportare") + " .    ", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub DataGridTransactions_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridTransactions.DataError
        ' Errors in the scale column are dropped without a message, so the grid's DataError
        ' handling gets no further action for them here.
        If e.ColumnIndex <> ColumnScale.Index Then
            MsgBox(e.Exception.Message, MsgBoxStyle.Information)
        End If
    End Sub

End Class
