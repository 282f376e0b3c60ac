' When the form closes, the current grouping mode, the state of the only-managed-transactions
' checkbox, and each column's width and display position for the input and output grids are
' written into the application settings. Each column list is stored as strings indexed by column
' number. Existing entries are overwritten, missing ones are appended, and surplus ones are
' trimmed, so every list ends up exactly as long as its grid's column count.
Partial Public Class FormGiacenze
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Public Property FormState() As System.Windows.Forms.FormWindowState
        Get
            Return fState
        End Get
        Set(ByVal Value As System.Windows.Forms.FormWindowState)
            fState = Value
        End Set
    End Property

#End Region

    Private Sub FormGiacenze_FormClosing( _
ByVal sender As Object, _
ByVal e As System.Windows.Forms.FormClosingEventArgs _
) Handles Me.FormClosing

        With My.Settings
            ' ricorda modalità operativa
            .VisualStockMode = groupMode
            .OnlyManagedInStock = ChbOnlyManagedTransactions.Checked
            Dim i As Integer
            ' ricorda larghezza colonne Input
            For i = 0 To DataGridInput.ColumnCount - 1
                ' Entry i always belongs to Columns(i), the column's creation index rather than
                ' its on-screen position. For example, with 3 saved entries and 5 columns, entries
                ' 0 to 2 are overwritten and two new entries are appended.
                If i < .StockInputColumnSizes_Local.Count Then
                    .StockInputColumnSizes_Local(i) = DataGridInput.Columns(i).Width.ToString
                Else
                    .StockInputColumnSizes_Local.Add(DataGridInput.Columns(i).Width.ToString)
                End If
            Next i
            ' elimina eventuali larghezze memorizzate per colonne non trovate
            While .StockInputColumnSizes_Local.Count > DataGridInput.ColumnCount
                ' Removing from the end keeps the earlier entries aligned with their column
                ' indexes. For example, 7 saved entries for a 5-column grid lose entries 6 and 5.
                .StockInputColumnSizes_Local.RemoveAt(.StockInputColumnSizes_Local.Count - 1)
            End While
            ' ricorda ordine colonne Input
            For i = 0 To DataGridInput.ColumnCount - 1
                If i < .StockInputColumnIndex_Local.Count Then
                    ' The on-screen order is kept as each column's DisplayIndex, in a list
                    ' separate from the widths, so a column's position is restored independently
                    ' of its size.
                    .StockInputColumnIndex_Local(i) = DataGridInput.Columns(i).DisplayIndex.ToString
                Else
                    .StockInputColumnIndex_Local.Add(DataGridInput.Columns(i).DisplayIndex.ToString)
                End If
            Next i
            ' elimina eventuali posizioni memorizzate per colonne non trovate
            While .StockInputColumnIndex_Local.Count > DataGridInput.ColumnCount
                .StockInputColumnIndex_Local.RemoveAt(.StockInputColumnIndex_Local.Count - 1)
            End While

            ' ricorda larghezza colonne Output
            For i = 0 To DataGridOutput.ColumnCount - 1
                ' The same overwrite-or-append step is applied to the output grid, using its own
                ' lists so that the two grids never share entries.
                If i < .StockOutputColumnSizes_Local.Count Then
                    .StockOutputColumnSizes_Local(i) = DataGridOutput.Columns(i).Width.ToString
                Else
                    .StockOutputColumnSizes_Local.Add(DataGridOutput.Columns(i).Width.ToString)
                End If

            Next i
            ' elimina eventuali larghezze memorizzate per colonne non trovate
            While .StockOutputColumnSizes_Local.Count > DataGridOutput.ColumnCount
                .StockOutputColumnSizes_Local.RemoveAt(.StockOutputColumnSizes_Local.Count - 1)
            End While

            ' ricorda ordine colonne Output
            For i = 0 To DataGridOutput.ColumnCount - 1

                If i < .StockOutputColumnIndex_Local.Count Then
                    .StockOutputColumnIndex_Local(i) = DataGridOutput.Columns(i).DisplayIndex.ToString
                Else
                    .StockOutputColumnIndex_Local.Add(DataGridOutput.Columns(i).DisplayIndex.ToString)

                End If
            Next i
            ' elimina eventuali posizioni memorizzate per colonne non trovate
            While .StockOutputColumnIndex_Local.Count > DataGridOutput.ColumnCount
                .StockOutputColumnIndex_Local.RemoveAt(.StockOutputColumnIndex_Local.Count - 1)
            End While

        End With

    End Sub
End Class
