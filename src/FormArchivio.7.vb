' Prints the products, customers, categories and free-text grids of the form as ruled tables, and
' forwards two toolbar and combo events to FormMain. Each PrintPage handler creates its fonts and
' then draws a title. It computes column x-positions from measured widths, draws a bold header
' row, then draws body rows separated by horizontal rules, and disposes the fonts. The products,
' customers and categories handlers paginate through the shared field countPrintingRecord, which
' holds the next grid row to print and is reset to zero once the last page is done. Because the
' three handlers share that one counter, only one of these print jobs should be in progress at a
' time. The free-text handler always prints every row on a single page.
Partial Public Class FormArchivio
    Inherits System.Windows.Forms.Form

#Region "Print"

#Region "Products"

    ''' <summary>
    ''' Called once per page by the print framework; each call resumes at row countPrintingRecord
    ''' and sets e.HasMorePages to ask for another call.
    ''' </summary>
    Private Sub PrintProducts_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintProducts.PrintPage

        ' Runs before any font height or string width is measured, so every coordinate below is in
        ' the unit the Graphics is left in.
        ReportManagement.SetMonoPageUnit(PrintProducts, e.Graphics)
        ' This is the print logic for the Products.

        Dim STitlePrint As Drawing.Font
        Dim SKeyPrint As Drawing.Font
        Dim SBodyPrint As Drawing.Font

        ' The body and key fonts are only 6 point, so the product table, which has the most
        ' columns, fits across the margin width. All three fonts are recreated on every page and
        ' disposed at the end of the handler.
        SBodyPrint = New Drawing.Font("Arial", 6, FontStyle.Regular, GraphicsUnit.Point)
        SKeyPrint = New Drawing.Font("Arial", 6, FontStyle.Bold, GraphicsUnit.Point)
        STitlePrint = New Drawing.Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)

        ' Every position is relative to the margin rectangle: x starts at its left edge and y runs
        ' from its top towards Top + Height.
        Dim w As Integer = e.MarginBounds.Width
        Dim t As Integer = e.MarginBounds.Top
        Dim l As Integer = e.MarginBounds.Left

        ' These are character counts for columns whose width does not come from MaxInputLength.
        ' maxTestoPLU is also the pad width for the expiry text.
        Dim maxTestoReparto As Integer = 32
        Dim maxTestoPLU As Integer = 6
        Dim maxTestoPesature As Integer = 7
        Dim maxTestoEan As Integer = 8
        Dim maxTestoFormatoStampa As Integer = 5

        ' A row takes body height + LineLeading − pen width down to its rule, then LineLeading
        ' after it, so the pitch is body height + 2·LineLeading − pen width.
        Dim LineLeading As Single = 2
        Dim nLinesMax As Single = 0
        Dim nLinesCounter As Integer = 0
        Dim nCurrentTop As Single = t
        ' There are sixteen slots, indexes 0 to 15. The header loop writes slot i + 1 for its last
        ' column, so this grid must have at most 16 columns.
        Dim columnCoord(15) As Single

        columnCoord(0) = l
        ' A zero counter means the first page, so the title appears only there. Continuation pages
        ' start with the header row at the top margin.
        If countPrintingRecord = 0 Then
            e.Graphics.DrawString("Ixdezo PC Trace  -  " + PrintProducts.DocumentName + "  " + MyTranslationManager.tr("del") + " " + Now.ToShortDateString(), STitlePrint, Brushes.Black, l, nCurrentTop)
            nCurrentTop += STitlePrint.GetHeight(e.Graphics) + (LineLeading * 10)
        End If
        ' Divides the height left between nCurrentTop and the bottom margin (Top + Height) by the
        ' row pitch. For example, a 900-unit margin height on a continuation page with a 10-unit
        ' font and a 1-unit pen gives 900 / 13 ≈ 69.2. The header counts as one line, so 69 body
        ' rows are allowed.
        nLinesMax = (e.MarginBounds.Height - nCurrentTop + t) / (SBodyPrint.GetHeight(e.Graphics) + (LineLeading * 2) - Pens.Black.Width)

        ' The loop stops at ColumnCount − 2, so the last grid column is never printed. Each
        ' column's right edge is the left edge plus the width of a run of X characters of a chosen
        ' length, plus a 10-unit gap.
        For i = 0 To DataGridProducts.ColumnCount - 2
            If i < 3 Then
                e.Graphics.DrawString(DataGridProducts.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                Dim miaProductMaxInputLength As DataGridViewTextBoxColumn = DataGridProducts.Columns(i)
                ' The first three columns take their width from the grid column's MaxInputLength,
                ' and the cast requires them to be text box columns. PadRight never shortens its
                ' string, so a length of 0 still measures one X.
                columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(miaProductMaxInputLength.MaxInputLength, "X"c), SBodyPrint).Width + 10
            ElseIf i < 5 Then
                e.Graphics.DrawString(DataGridProducts.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(maxTestoPesature, "X"c), SBodyPrint).Width + 10
            ElseIf i < 8 And FormMain.ScaleProgram <> 1 Then
                e.Graphics.DrawString(DataGridProducts.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(maxTestoPesature, "X"c), SBodyPrint).Width + 10
            ElseIf DataGridProducts.Columns(i).Name = ColumnProductEan.Name Then
                e.Graphics.DrawString(DataGridProducts.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(maxTestoEan, "X"c), SBodyPrint).Width + 10
            ElseIf DataGridProducts.Columns(i).Name = ColumnProductPrintFormat.Name Then
                e.Graphics.DrawString(DataGridProducts.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(maxTestoFormatoStampa, "X"c), SBodyPrint).Width + 10
            ElseIf DataGridProducts.Columns(i).Name = ColumnProductCategoryIdName.Name Or DataGridProducts.Columns(i).Name = ColumnProductCustomerIdName.Name Then
                e.Graphics.DrawString(DataGridProducts.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(maxTestoReparto, "X"c), SBodyPrint).Width + 10
            Else
                ' Any other column gets zero width: the next column starts at the same x, so it
                ' takes no space in the layout.
                columnCoord(i + 1) = columnCoord(i)
            End If
        Next
        ' Moves below the header text, draws the rule across the full margin width, and then adds
        ' the leading that separates the rule from the next row.
        nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
        e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
        nCurrentTop += LineLeading
        ' The header counts against nLinesMax, just as each body row does.
        nLinesCounter = nLinesCounter + 1

        ' Rows that are skipped still advance countPrintingRecord but do not use up a line.
        Do While nLinesCounter < nLinesMax And countPrintingRecord < DataGridProducts.RowCount

            ' A row is printed only when column 1 or column 2 holds text; rows with both empty are
            ' not drawn.
            If DataGridProducts.Item(1, countPrintingRecord).Value.ToString <> String.Empty Or DataGridProducts.Item(2, countPrintingRecord).Value.ToString <> String.Empty Then
                For i = 0 To DataGridProducts.ColumnCount - 2
                    ' The Try wraps each cell. An exception while formatting or looking up one
                    ' cell leaves only that cell blank, and the rest of the row and page still
                    ' print.
                    Try
                        ' When ScaleProgram is not 1 every column passes. When it is 1, the
                        ' expiry, mode and unit-weight columns are left out of the body.
                        If FormMain.ScaleProgram <> 1 Or _
                        (DataGridProducts.Columns(i).Name <> ColumnProductExpiry.Name And _
                        DataGridProducts.Columns(i).Name <> ColumnProductMode.Name And _
                        DataGridProducts.Columns(i).Name <> ColumnProductUnitWeight.Name) Then

                            Dim sTextoToPrint As String = String.Empty

                            ' The first three columns print their cell text unchanged.
                            If i < 3 Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductTare.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString
                                ' Numeric text is reformatted with the column's display format,
                                ' then padded on the left to MaxInputLength characters. With a
                                ' format of "0.000", for example, 1.5 becomes 1.500, followed by
                                ' leading spaces. In the proportional Arial font, space padding
                                ' only approximately right-aligns the text.
                                If IsNumeric(sTextoToPrint) Then sTextoToPrint = CDec(sTextoToPrint).ToString(ColumnProductTare.DefaultCellStyle.Format)
                                sTextoToPrint = sTextoToPrint.PadLeft(ColumnProductTare.MaxInputLength)
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductPrice.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString()
                                If IsNumeric(sTextoToPrint) Then sTextoToPrint = (CDec(sTextoToPrint)).ToString(ColumnProductPrice.DefaultCellStyle.Format)
                                sTextoToPrint = sTextoToPrint.PadLeft(ColumnProductPrice.MaxInputLength)
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductExpiry.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString()
                                ' The expiry value is padded to six characters (maxTestoPLU) but
                                ' is not reformatted.
                                sTextoToPrint = sTextoToPrint.PadLeft(maxTestoPLU)
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductMode.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductUnitWeight.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString()
                                If IsNumeric(sTextoToPrint) Then sTextoToPrint = CDec(sTextoToPrint).ToString(ColumnProductUnitWeight.DefaultCellStyle.Format)
                                sTextoToPrint = sTextoToPrint.PadLeft(maxTestoPesature)
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductEan.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString
                                If IsNumeric(sTextoToPrint) Then sTextoToPrint = CDec(sTextoToPrint).ToString(ColumnProductEan.DefaultCellStyle.Format)
                                ' The EAN is padded to 10 characters, while its header width was
                                ' measured from 8 characters (maxTestoEan).
                                sTextoToPrint = sTextoToPrint.PadLeft(10)
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductPrintFormat.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString()
                                sTextoToPrint = sTextoToPrint.PadLeft(6)
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductCategoryIdName.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString
                                If IsNumeric(sTextoToPrint) Then
                                    ' The stored value is treated as a 1-based position in
                                    ' CategoriesBindingSource. A value of 3, for example, prints
                                    ' the Name of the binding source row at index 2. Non-numeric
                                    ' text is printed as it stands.
                                    Dim pos As Integer = CInt(sTextoToPrint)
                                    If pos > 0 Then
                                        pos -= 1
                                        sTextoToPrint = CType(CategoriesBindingSource(pos), DataRowView)("Name").ToString
                                    Else
                                        ' Zero or a negative value prints NESSUNO instead of
                                        ' looking up a row.
                                        sTextoToPrint = NESSUNO
                                    End If
                                End If
                            ElseIf DataGridProducts.Columns(i).Name = ColumnProductCustomerIdName.Name Then
                                sTextoToPrint = DataGridProducts.Item(i, countPrintingRecord).Value.ToString
                                If IsNumeric(sTextoToPrint) Then
                                    ' This lookup works the same way as the category one, but in
                                    ' CustomersBindingSource.
                                    Dim pos As Integer = CInt(sTextoToPrint)
                                    If pos > 0 Then
                                        pos -= 1
                                        sTextoToPrint = CType(CustomersBindingSource(pos), DataRowView)("Name").ToString()
                                    Else
                                        sTextoToPrint = NESSUNO
                                    End If
                                End If
                            End If
                            ' Text is drawn at the column's left x without clipping, so a value
                            ' longer than the measured width can run into the next column.
                            e.Graphics.DrawString(sTextoToPrint, SBodyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                        End If
                    Catch

                    End Try
                Next
                ' The y position advances only for rows actually drawn, and nLinesCounter counts
                ' only those rows.
                nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
                e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
                nCurrentTop += LineLeading
                nLinesCounter = nLinesCounter + 1
            End If
            ' The counter advances for every row examined, so the next page resumes after the last
            ' row this page looked at.
            countPrintingRecord += 1
        Loop

        ' While rows remain, the framework calls this handler again for the next page. On the last
        ' page the counter goes back to zero, so the next print job starts with the title and the
        ' first row.
        If countPrintingRecord < DataGridProducts.RowCount Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            countPrintingRecord = 0
        End If

        ' These fonts are disposed because each page creates its own.
        SBodyPrint.Dispose()
        SKeyPrint.Dispose()
        STitlePrint.Dispose()

    End Sub

#End Region

#Region "Customers"

    ''' <summary>
    ''' Uses the same pagination scheme and shared counter as the products printout, with 8-point
    ''' fonts. It has no per-cell formatting, lookups or Try: every column, including the last,
    ''' prints its raw cell text.
    ''' </summary>
    Private Sub PrintCustomers_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintCustomers.PrintPage

        ReportManagement.SetMonoPageUnit(PrintCustomers, e.Graphics)
        Dim STitlePrint As Drawing.Font
        Dim SKeyPrint As Drawing.Font
        Dim SBodyPrint As Drawing.Font

        SBodyPrint = New Drawing.Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
        SKeyPrint = New Drawing.Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point)
        STitlePrint = New Drawing.Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)

        Dim w As Integer = e.MarginBounds.Width
        Dim t As Integer = e.MarginBounds.Top
        Dim l As Integer = e.MarginBounds.Left

        Dim LineLeading As Single = 2
        Dim nLinesMax As Single = 0
        Dim nLinesCounter As Integer = 0
        Dim nCurrentTop As Single = t
        Dim columnCoord(15) As Single

        columnCoord(0) = l
        If countPrintingRecord = 0 Then
            e.Graphics.DrawString("Ixdezo PC Trace  -  " + PrintCustomers.DocumentName + "  " + MyTranslationManager.tr("del") + " " + Now.ToShortDateString(), STitlePrint, Brushes.Black, l, nCurrentTop)
            nCurrentTop += STitlePrint.GetHeight(e.Graphics) + (LineLeading * 10)
        End If
        nLinesMax = (e.MarginBounds.Height - nCurrentTop + t) / (SBodyPrint.GetHeight(e.Graphics) + (LineLeading * 2) - Pens.Black.Width)

        ' Every column is sized from its MaxInputLength, so each must be a text box column. The
        ' loop writes columnCoord(ColumnCount), so the grid must have at most 15 columns.
        For i = 0 To DataGridCustomers.ColumnCount - 1
            e.Graphics.DrawString(DataGridCustomers.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
            Dim miaCustomerMaxInputLength As DataGridViewTextBoxColumn = DataGridCustomers.Columns(i)
            columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(miaCustomerMaxInputLength.MaxInputLength, "X"c), SBodyPrint).Width + 10
        Next
        nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
        e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
        nCurrentTop += LineLeading
        nLinesCounter = nLinesCounter + 1


        Do While nLinesCounter < nLinesMax And countPrintingRecord < DataGridCustomers.RowCount
            ' As with products, a row is printed only when column 1 or column 2 is non-empty.
            ' Skipped rows still advance the counter and use no line.
            If DataGridCustomers.Item(1, countPrintingRecord).Value.ToString <> String.Empty Or DataGridCustomers.Item(2, countPrintingRecord).Value.ToString <> String.Empty Then
                For i = 0 To DataGridCustomers.ColumnCount - 1
                    e.Graphics.DrawString(DataGridCustomers.Item(i, countPrintingRecord).Value.ToString(), SBodyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                Next
                nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
                e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
                nCurrentTop += LineLeading
                nLinesCounter = nLinesCounter + 1
            End If
            countPrintingRecord += 1
        Loop

        ' Rows left over request another page. Otherwise the shared counter is reset for the next
        ' job.
        If countPrintingRecord < DataGridCustomers.RowCount Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            countPrintingRecord = 0
        End If

        SBodyPrint.Dispose()
        SKeyPrint.Dispose()
        STitlePrint.Dispose()

    End Sub

#End Region

#Region "Categories"

    ''' <summary>
    ''' Follows the customers printout with 10-point fonts. The only difference is the row filter,
    ''' which tests column 1 alone.
    ''' </summary>
    Private Sub PrintCategories_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintCategories.PrintPage

        ReportManagement.SetMonoPageUnit(PrintCategories, e.Graphics)
        Dim STitlePrint As Drawing.Font
        Dim SKeyPrint As Drawing.Font
        Dim SBodyPrint As Drawing.Font

        SBodyPrint = New Drawing.Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        SKeyPrint = New Drawing.Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        STitlePrint = New Drawing.Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)

        Dim w As Integer = e.MarginBounds.Width
        Dim t As Integer = e.MarginBounds.Top
        Dim l As Integer = e.MarginBounds.Left

        Dim LineLeading As Single = 2
        Dim nLinesMax As Single = 0
        Dim nLinesCounter As Integer = 0
        Dim nCurrentTop As Single = t
        Dim columnCoord(15) As Single

        columnCoord(0) = l
        If countPrintingRecord = 0 Then
            e.Graphics.DrawString("Ixdezo PC Trace  -  " + PrintCategories.DocumentName + "  " + MyTranslationManager.tr("del") + " " + Now.ToShortDateString(), STitlePrint, Brushes.Black, l, nCurrentTop)
            nCurrentTop += STitlePrint.GetHeight(e.Graphics) + (LineLeading * 10)
        End If
        nLinesMax = (e.MarginBounds.Height - nCurrentTop + t) / (SBodyPrint.GetHeight(e.Graphics) + (LineLeading * 2) - Pens.Black.Width)

        ' Same sizing rule as customers: text box columns only, and at most 15 of them.
        For i = 0 To DataGridCategories.ColumnCount - 1
            e.Graphics.DrawString(DataGridCategories.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
            Dim miaCategoryMaxInputLength As DataGridViewTextBoxColumn = DataGridCategories.Columns(i)
            columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(miaCategoryMaxInputLength.MaxInputLength, "X"c), SBodyPrint).Width + 10
        Next
        nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
        e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
        nCurrentTop += LineLeading
        nLinesCounter = nLinesCounter + 1

        Do While nLinesCounter < nLinesMax And countPrintingRecord < DataGridCategories.RowCount
            ' Only column 1 decides whether a category row is printed.
            If DataGridCategories.Item(1, countPrintingRecord).Value.ToString <> String.Empty Then
                For i = 0 To DataGridCategories.ColumnCount - 1
                    e.Graphics.DrawString(DataGridCategories.Item(i, countPrintingRecord).Value.ToString(), SBodyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
                Next
                nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
                e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
                nCurrentTop += LineLeading
                nLinesCounter = nLinesCounter + 1
            End If
            countPrintingRecord += 1
        Loop
        ' Requests another page while rows remain, and resets the shared counter after the last
        ' one.
        If countPrintingRecord < DataGridCategories.RowCount Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            countPrintingRecord = 0
        End If
        SBodyPrint.Dispose()
        SKeyPrint.Dispose()
        STitlePrint.Dispose()
    End Sub

#End Region

#Region "Freetext"

    ''' <summary>
    ''' Does not paginate. The title is always drawn and every row goes on this one page.
    ''' HasMorePages is never set, so the job ends after this page, and rows beyond the bottom
    ''' margin fall off the page.
    ''' </summary>
    Private Sub PrintFreetext_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintFreetext.PrintPage

        ReportManagement.SetMonoPageUnit(PrintFreetext, e.Graphics)
        Dim STitlePrint As Drawing.Font
        Dim SKeyPrint As Drawing.Font
        Dim SBodyPrint As Drawing.Font

        SBodyPrint = New Drawing.Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        SKeyPrint = New Drawing.Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        STitlePrint = New Drawing.Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)

        Dim w As Integer = e.MarginBounds.Width
        Dim t As Integer = e.MarginBounds.Top
        Dim l As Integer = e.MarginBounds.Left

        Dim LineLeading As Single = 2
        Dim nCurrentTop As Single = t
        Dim columnCoord(15) As Single

        columnCoord(0) = l
        e.Graphics.DrawString("Ixdezo PC Trace  -  " + PrintFreetext.DocumentName + "  " + MyTranslationManager.tr("del") + " " + Now.ToShortDateString(), STitlePrint, Brushes.Black, l, nCurrentTop)
        nCurrentTop += STitlePrint.GetHeight(e.Graphics) + (LineLeading * 10)
        ' The header width rule is the same as in the other tables, and the at-most-15-columns
        ' limit applies here too.
        For i = 0 To DataGridFreetext.ColumnCount - 1
            e.Graphics.DrawString(DataGridFreetext.Columns(i).HeaderText, SKeyPrint, Brushes.Black, columnCoord(i), nCurrentTop)
            Dim miaFreetextMaxInputLength As DataGridViewTextBoxColumn = DataGridFreetext.Columns(i)
            columnCoord(i + 1) = columnCoord(i) + e.Graphics.MeasureString("X".PadRight(miaFreetextMaxInputLength.MaxInputLength, "X"c), SBodyPrint).Width + 10
        Next
        nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
        e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
        nCurrentTop += LineLeading
        ' Rows are drawn one after another with no line limit, using the same pitch and rules as
        ' the paginated tables.
        For i = 0 To DataGridFreetext.RowCount - 1
            For j = 0 To DataGridFreetext.ColumnCount - 1
                ' Item takes the column index first, so j is the column and i is the row.
                e.Graphics.DrawString(DataGridFreetext.Item(j, i).Value.ToString(), SBodyPrint, Brushes.Black, columnCoord(j), nCurrentTop)
            Next
            nCurrentTop += SBodyPrint.GetHeight(e.Graphics) + LineLeading - Pens.Black.Width
            e.Graphics.DrawLine(Pens.Black, l, nCurrentTop, l + w, nCurrentTop)
            nCurrentTop += LineLeading
        Next
        ' This handler never uses countPrintingRecord, but setting it to zero leaves the shared
        ' counter ready for the paginated jobs.
        countPrintingRecord = 0
        SBodyPrint.Dispose()
        SKeyPrint.Dispose()
        STitlePrint.Dispose()
    End Sub

#End Region

#End Region

#Region "Options"

    Private Sub OptionsToolStrip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsToolStrip.Click
        ' Passes the same sender and arguments to FormMain's options menu handler, so the toolbar
        ' button acts exactly like that menu item.
        FormMain.OptionsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CmbProductPage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbProductPage.SelectedIndexChanged
        ' SelectedIndex is passed on as it is, including −1 when the combo has no selection.
        FormMain.SetProductPage(CmbProductPage.SelectedIndex)
    End Sub

#End Region

End Class
