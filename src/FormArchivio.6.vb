' Moves the four archives (products, customers, categories and free texts) between this form's
' grids and the transfer routines on FormMain, and prints them. Each send or read pass runs the
' same steps: SelectTable picks the table, SelectAllRows selects its rows, and WriteRecords or
' GetRecords hands off to FormMain. The pass then loops on FormMain.DataTransfer with DoEvents
' before a CoffeeBreak pause and the next table. Table numbers are shared throughout: 0 products,
' 1 customers, 2 categories, anything else free texts. Incoming records arrive one line at a time
' through SetProduct, SetDescription, SetCustomer, SetCategory and SetFreetext, which write into
' the bound rows, clear fileSaved and update FormTrasmissione's progress slots for
' FormMain.MasterScale.
Imports System.Drawing.Printing

Partial Public Class FormArchivio
    Inherits System.Windows.Forms.Form

    '============================================================================================================
    '
    ' Gestione trasmissioni
    '
    '============================================================================================================
    '
    ' Trasmissione di tutti gli archivi
    '
    Private Sub WriteAllToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteAllToolStrip.Click

        ' Any exception from the steps below ends the whole sequence at once, so the tables after
        ' the failing one are not sent, and only the status label reports it.
        Try
            ' Eventuali modifiche vengono salvate
            Call RequestSave()
            ' Invia free text
            SelectTable(3)
            ' Selecting every row before WriteRecords makes the pass cover the whole table;
            ' WriteRecords only falls back to the current row when nothing is selected.
            SelectAllRows(DataGridFreetext)
            WriteRecords(3)
            ' The next table does not start until FormMain.DataTransfer reads False; DoEvents
            ' keeps processing window messages meanwhile, so the form keeps repainting and
            ' handling input during the wait.
            Do While FormMain.DataTransfer
                Application.DoEvents()
            Loop
            ' Attesa dopo la trasmissione di record
            FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
            ' Invia categorie
            SelectTable(2)
            SelectAllRows(DataGridCategories)
            WriteRecords(2)
            Do While FormMain.DataTransfer
                Application.DoEvents()
            Loop
            ' Attesa dopo la trasmissione di record
            FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
            ' Invia clienti
            SelectTable(1)
            SelectAllRows(DataGridCustomers)
            WriteRecords(1)
            Do While FormMain.DataTransfer
                Application.DoEvents()
            Loop
            ' Attesa dopo la trasmissione di record
            FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
            ' Invia prodotti
            SelectTable(0)
            ' With MemoryExpansion the products go out in ten pages, 0 to 9, switched with
            ' FormMain.SetProductPage; the grid is reselected for each page, and each page must
            ' finish before the next is set.
            If FormMain.MemoryExpansion Then
                For da As Integer = 0 To 9
                    Call FormMain.SetProductPage(da)
                    SelectAllRows(DataGridProducts)
                    WriteRecords(0)
                    Do While FormMain.DataTransfer
                        Application.DoEvents()
                    Loop
                    ' The shorter 1000 pause sits only between pages, so ten pages give nine
                    ' pauses and none follows page 9.
                    If da < 9 Then FormMain.CoffeeBreak((System.Convert.ToInt32(1000)))
                Next
            Else
                ' Without MemoryExpansion the single product pass is started and the handler
                ' returns with no DataTransfer wait after it.
                SelectAllRows(DataGridProducts)
                WriteRecords(0)
            End If
        Catch
            FormMain.LblStatus.Text = tr("Trasmissione archivi non completata...")
        End Try
    End Sub
    '
    ' Trasmissione di un archivio
    '
    Private Sub WriteRecords(ByVal table As Integer)
        ' Each branch makes sure at least one row is selected before calling the matching FormMain
        ' writer: with no selection, the current row is selected. On a grid with no current row,
        ' CurrentRow is Nothing and the line throws; both callers shown wrap this in Try and turn
        ' that into a status message.
        Select Case table
            Case 0 ' Prodotti
                If DataGridProducts.SelectedRows.Count = 0 Then DataGridProducts.CurrentRow.Selected = True
                Call FormMain.WriteProductList()
            Case 1 ' Clienti
                If DataGridCustomers.SelectedRows.Count = 0 Then DataGridCustomers.CurrentRow.Selected = True
                Call FormMain.WriteCustomerList()
            Case 2 ' Categorie
                If DataGridCategories.SelectedRows.Count = 0 Then DataGridCategories.CurrentRow.Selected = True
                Call FormMain.WriteCategoryList()
            Case Else
                If DataGridFreetext.SelectedRows.Count = 0 Then DataGridFreetext.CurrentRow.Selected = True
                Call FormMain.WriteFreetextList()
        End Select
    End Sub
    '============================================================================================================
    '
    ' Gestione acquisizioni
    '
    '============================================================================================================
    '
    ' Lettura Record
    '
    Private Sub ReadRecordToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadRecordToolStrip.Click, ReadRecordContextMenu.Click

        ' Determina quale griglia stà visualizzando
        Dim grid As DataGridView

        ' Values 1 to 3 pick customers, categories and free texts; every other value, 0 included,
        ' picks the products grid.
        Select Case currentTable
            Case 1 : grid = DataGridCustomers
            Case 2 : grid = DataGridCategories
            Case 3 : grid = DataGridFreetext
            Case Else : grid = DataGridProducts
        End Select

        ' Crea una lista di record selezionati nella griglia
        Dim list As New List(Of Integer)
        ' Row indices are copied out before RequestSave so the user's selection can be rebuilt
        ' afterwards, whatever the save does to the grid.
        For Each row As DataGridViewRow In grid.SelectedRows
            list.Add(row.Index)
        Next

        ' Eventuali modifiche vengono salvate
        Call RequestSave()
        ' "Deseleziona" i record correntemente selezionati e "seleziona" quelli desiderati
        grid.ClearSelection()
        ' Only the remembered rows end up selected, and GetRecords reads these; no InitializeList
        ' call is made here, unlike the whole-table readers.
        For i As Integer = 0 To list.Count - 1
            grid.Rows(list(i)).Selected = True
        Next

        ' If the user had nothing selected, GetRecords falls back to the current row, so a single
        ' record is requested.
        Call GetRecords(currentTable)

    End Sub
    '
    ' Lettura Prodotti
    '
    Private Sub ReadProductsToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadProductsToolStrip.Click

        ' Eventuali modifiche vengono salvate
        Call RequestSave()
        ' Inizializza la lista del database interno
        Call InitializeList(0)
        ' Seleziona il database
        SelectTable(0)
        ' Acquisisce i prodotti
        If FormMain.MemoryExpansion Then
            ' Same ten-page walk as when sending: each page is set, fully selected and read, and
            ' its read must finish before SetProductPage moves to the next page.
            For da As Integer = 0 To 9
                Call FormMain.SetProductPage(da)
                SelectAllRows(DataGridProducts)
                GetRecords(0)
                Do While FormMain.DataTransfer
                    Application.DoEvents()
                Loop
                If da < 9 Then FormMain.CoffeeBreak((System.Convert.ToInt32(1000)))
            Next
        Else
            ' The single-page read returns straight after GetRecords, without waiting on
            ' DataTransfer.
            SelectAllRows(DataGridProducts)
            GetRecords(0)
        End If

    End Sub
    '
    ' Lettura Clienti
    '
    Private Sub ReadCustomersToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadCustomersToolStrip.Click

        ' Eventuali modifiche vengono salvate
        Call RequestSave()
        ' Inizializza la lista del database interno
        Call InitializeList(1)
        ' Seleziona il database
        SelectTable(1)
        ' Acquisisce i clienti
        SelectAllRows(DataGridCustomers)
        ' No Try surrounds these calls, so an exception from InitializeList, SelectTable or
        ' GetRecords leaves this click handler.
        GetRecords(1)

    End Sub
    '
    ' Lettura Categorie
    '
    Private Sub ReadCategoriesToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadCategoriesToolStrip.Click

        ' Eventuali modifiche vengono salvate
        Call RequestSave()
        ' Inizializza la lista del database interno
        Call InitializeList(2)
        ' Seleziona il database
        SelectTable(2)
        ' Acquisisce le categorie
        SelectAllRows(DataGridCategories)
        GetRecords(2)

    End Sub
    '
    ' Lettura Free Text
    '
    Private Sub ReadFreetextToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadFreetextToolStrip.Click

        ' Eventuali modifiche vengono salvate
        Call RequestSave()
        ' Inizializza la lista del database interno
        Call InitializeList(3)
        ' Seleziona il database
        SelectTable(3)
        ' Acquisisce i testi liberi
        SelectAllRows(DataGridFreetext)
        GetRecords(3)

    End Sub
    '
    ' Acquisizione di tutti gli archivi
    '
    Private Sub ReadAllToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadAllToolStrip.Click

        ' Eventuali modifiche vengono salvate
        Call RequestSave()
        ' Acquisisce freetext
        InitializeList(3)
        ' Tables are read in the same order WriteAllToolStrip_Click sends them: free texts,
        ' categories, customers, products, each prepared with InitializeList and SelectTable and
        ' fully selected before GetRecords; there is no Try here.
        SelectTable(3)
        SelectAllRows(DataGridFreetext)
        GetRecords(3)
        Do While FormMain.DataTransfer
            Application.DoEvents()
        Loop
        ' Attesa dopo la trasmissione di record
        FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
        ' Acquisisce categorie
        InitializeList(2)
        SelectTable(2)
        SelectAllRows(DataGridCategories)
        GetRecords(2)
        Do While FormMain.DataTransfer
            Application.DoEvents()
        Loop
        ' Attesa dopo la trasmissione di record
        FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
        ' Acquisisce clienti
        InitializeList(1)
        SelectTable(1)
        SelectAllRows(DataGridCustomers)
        GetRecords(1)
        Do While FormMain.DataTransfer
            Application.DoEvents()
        Loop
        ' Attesa dopo la trasmissione di record
        FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
        ' Acquisisce prodotti
        InitializeList(0)
        SelectTable(0)
        ' Products come last, so no 4000 pause follows them in this handler.
        If FormMain.MemoryExpansion Then
            For da As Integer = 0 To 9
                Call FormMain.SetProductPage(da)
                SelectAllRows(DataGridProducts)
                GetRecords(0)
                Do While FormMain.DataTransfer
                    Application.DoEvents()
                Loop
                If da < 9 Then FormMain.CoffeeBreak((System.Convert.ToInt32(1000)))
            Next
        Else
            SelectAllRows(DataGridProducts)
            GetRecords(0)
        End If
    End Sub
    '
    ' Scambio di archivi in sincronizzazione automatica
    '========================================================================================================
    Public Sub ReadWriteAutoSync(ByVal rProducts As Boolean, ByVal rCustomers As Boolean, ByVal rCategories As Boolean, ByVal rFreetext As Boolean)
        ' Imposta l'ambiente per acquisizione messaggi
        '=============================================
        ' Acquisisce freetext
        If rFreetext Then
            ' Each block runs only when its flag is set, in the same free texts, categories,
            ' customers, products order as the manual commands; a skipped table costs no wait.
            InitializeList(3)
            SelectTable(3)
            SelectAllRows(DataGridFreetext)
            GetRecords(3)
            Do While FormMain.DataTransfer
                Application.DoEvents()
            Loop
            ' Attesa dopo la trasmissione di record
            FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
        End If
        ' Acquisisce categorie
        If rCategories Then
            InitializeList(2)
            SelectTable(2)
            SelectAllRows(DataGridCategories)
            GetRecords(2)
            Do While FormMain.DataTransfer
                Application.DoEvents()
            Loop
            ' Attesa dopo la trasmissione di record
            FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
        End If
        ' Acquisisce clienti
        If rCustomers Then
            InitializeList(1)
            SelectTable(1)
            SelectAllRows(DataGridCustomers)
            GetRecords(1)
            Do While FormMain.DataTransfer
                Application.DoEvents()
            Loop
            ' Attesa dopo la trasmissione di record
            FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
        End If
        ' Acquisisce prodotti
        If rProducts Then
            ' Unlike ReadAllToolStrip_Click, this products block ends with a 4000 pause even after
            ' the last page, which keeps the read phase apart from the save and write phase below.
            InitializeList(0)
            SelectTable(0)
            If FormMain.MemoryExpansion Then
                For da As Integer = 0 To 9
                    Call FormMain.SetProductPage(da)
                    SelectAllRows(DataGridProducts)
                    GetRecords(0)
                    Do While FormMain.DataTransfer
                        Application.DoEvents()
                    Loop
                    If da < 9 Then FormMain.CoffeeBreak((System.Convert.ToInt32(1000)))
                Next
            Else
                SelectAllRows(DataGridProducts)
                GetRecords(0)
            End If
            ' Attesa dopo la trasmissione di record
            FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
        End If
        ' Salva gli archivi appena acquisiti ed esegue la sequenza di scrittura
        '======================================================================
        Call SaveArchive()
        ' SaveArchive runs first, and WriteAutoSync reloads each flagged table from its
        ' TableAdapter before sending, so what goes back out is the archive as just saved; the
        ' same four flags pick the tables for both phases.
        Call WriteAutoSync(rProducts, rCustomers, rCategories, rFreetext)
    End Sub
    '========================================================================================================
    '
    Public Sub WriteAutoSync(ByVal rProducts As Boolean, ByVal rCustomers As Boolean, ByVal rCategories As Boolean, ByVal rFreetext As Boolean)

        ' An exception anywhere stops the remaining tables and replaces the completion message
        ' with the error message.
        Try

            ' Invia free text
            If rFreetext Then
                ' Fill reloads the table from the database before the grid is selected, so the
                ' send uses the rows as stored rather than what the grid held before.
                Me.FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
                SelectTable(3)
                SelectAllRows(DataGridFreetext)
                WriteRecords(3)
                Do While FormMain.DataTransfer
                    Application.DoEvents()
                Loop
                ' Attesa dopo la trasmissione di record
                FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
            End If
            ' Invia categorie
            If rCategories Then
                Me.CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
                SelectTable(2)
                SelectAllRows(DataGridCategories)
                WriteRecords(2)
                Do While FormMain.DataTransfer
                    Application.DoEvents()
                Loop
                ' Attesa dopo la trasmissione di record
                FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
            End If
            ' Invia clienti
            If rCustomers Then
                Me.CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
                SelectTable(1)
                SelectAllRows(DataGridCustomers)
                WriteRecords(1)
                Do While FormMain.DataTransfer
                    Application.DoEvents()
                Loop
                ' Attesa dopo la trasmissione di record
                FormMain.CoffeeBreak((System.Convert.ToInt32(4000)))
            End If
            ' Invia prodotti
            If rProducts Then
                ' Products are reloaded and then sent page by page exactly as in
                ' WriteAllToolStrip_Click.
                Me.ProductsTableAdapter.Fill(Me.DataSetMain.Products)
                SelectTable(0)
                If FormMain.MemoryExpansion Then
                    For da As Integer = 0 To 9
                        Call FormMain.SetProductPage(da)
                        SelectAllRows(DataGridProducts)
                        WriteRecords(0)
                        Do While FormMain.DataTransfer
                            Application.DoEvents()
                        Loop
                        If da < 9 Then FormMain.CoffeeBreak((System.Convert.ToInt32(1000)))
                    Next
                Else
                    SelectAllRows(DataGridProducts)
                    WriteRecords(0)
                End If
            End If
            ' Reached only when every flagged block ran without an exception.
            FormMain.LblStatus.Text = tr("Sincronizzazione automatica archivi completata...")
        Catch
            FormMain.LblStatus.Text = tr("ERRORE") & "... " & tr("Impossibile completare la sincronizzazione automatica...")
        End Try
    End Sub
    '
    ' Richiesta di lettura record
    '
    Private Sub GetRecords(ByVal table As Integer)
        ' Mirrors WriteRecords: same table numbering and same fallback to the current row when
        ' nothing is selected, but there is no Try in any caller here, so a missing current row
        ' throws out to the click handler.
        Select Case table
            Case 0 ' Prodotti
                If DataGridProducts.SelectedRows.Count = 0 Then DataGridProducts.CurrentRow.Selected = True
                Call FormMain.GetProductList()
            Case 1 ' Clienti
                If DataGridCustomers.SelectedRows.Count = 0 Then DataGridCustomers.CurrentRow.Selected = True
                Call FormMain.GetCustomerList()
            Case 2 ' Categorie
                If DataGridCategories.SelectedRows.Count = 0 Then DataGridCategories.CurrentRow.Selected = True
                Call FormMain.GetCategoryList()
            Case Else ' Testi liberi
                If DataGridFreetext.SelectedRows.Count = 0 Then DataGridFreetext.CurrentRow.Selected = True
                Call FormMain.GetFreetextList()
        End Select
    End Sub
    '
    ' Acquisizione dati prodotto
    '
    Public Function SetProduct(ByVal str As String) As Boolean
        Try
            ' The line is split on tabs and each field is stripped of spaces at both ends;
            ' Substring(0, str.Length) yields the whole string. A line with fewer than twelve
            ' fields makes a later index fail, and the function returns False.
            Dim valori As String() = str.Substring(0, str.Length).Split(Chr(9))
            For i As Integer = 0 To valori.Length - 1
                valori(i) = valori(i).TrimStart(" ").TrimEnd(" ")
            Next
            ' Field 0 is a 1-based record number; after subtracting 1, whole thousands are removed
            ' to get the row in the working page. For example record 1234 becomes 1233 and then
            ' row 233; record 57 becomes row 56.
            Dim idx As Integer = CInt(valori(0)) - 1
            While idx >= 1000
                idx -= 1000
            End While
            ' Seleziona il record interessato (nella pagina di lavoro)
            DataGridProducts.Rows(idx).Selected = True
            ' Carica i dati del record
            Dim item As DataRowView = DirectCast(ProductsBindingSource.Item(idx), DataRowView)
            ' Fields map by position: 1 Code, 2 Name, 3 Tare, 4 Price, 5 Expiry, 6 Mode, 7
            ' UnitWeight, 8 Ean, 9 PrintFormat, 10 CategoryId, 11 CustomerId. If a later field
            ' fails, the fields already assigned stay in the row.
            item.Item("Code") = valori(1)
            item.Item("Name") = valori(2)
            ' Numbers are read with the invariant culture. The comma is turned into a dot so the
            ' decimal part is read whatever separator arrives.
            item.Item("Tare") = Double.Parse(valori(3).Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
            ' For example a price of 12,40 becomes 12.40 and parses to 12.4; a text holding both
            ' separators, such as 1.234,5, becomes 1.234.5, fails to parse and returns False.
            item.Item("Price") = Double.Parse(valori(4).Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
            item.Item("Expiry") = Double.Parse(valori(5).Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
            ' Only the exact letter P after trimming gives Mode 0; any other value, an empty field
            ' or lower-case p included, gives Mode 1.
            If valori(6) <> "P" Then item.Item("Mode") = 1 Else item.Item("Mode") = 0
            item.Item("UnitWeight") = Double.Parse(valori(7).Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
            ' Ean and the two ids go through CInt, which throws on non-numeric text and so makes
            ' the function return False.
            item.Item("Ean") = CInt(valori(8))
            ' A PrintFormat of 0 is stored as Std; any other text is kept as received.
            If valori(9) = "0" Then item.Item("PrintFormat") = "Std" Else item.Item("PrintFormat") = valori(9)
            item.Item("CategoryId") = CInt(valori(10))
            item.Item("CustomerId") = CInt(valori(11))
            ' fileSaved is cleared on every accepted record, marking the archive as changed.
            fileSaved = False
            '
            ' Imposta informazioni sulla scrittura/lettura
            FormTrasmissione.TextRecord(FormMain.MasterScale) = tr("Prodotto") & "  " & item.Item("ID").ToString.PadLeft(3, "0") & "  " & item.Item("Name").ToString & "  (" & tr("dati") & ")   " & tr("ricezione")
            ' The label set above ends with the '  (' marker that SetDescription cuts at, and the
            ' ID is padded to three digits, so ID 7 shows as 007. SubRecordCounter restarts at 0
            ' because this product's description lines are counted from here.
            FormTrasmissione.SubRecordCounter(FormMain.MasterScale) = 0
            ' n counts the selected rows before idx, giving this record's position among those
            ' being transferred. For example with rows 0, 2 and 5 selected and idx 5, n is 2.
            Dim n As Integer = 0
            For i As Integer = 0 To ProductsBindingSource.Count - 1
                If i >= idx Then Exit For
                If DataGridProducts.Rows(i).Selected Then n += 1
            Next
            ' n is stored through FormTrasmissione's default indexer for the MasterScale slot.
            FormTrasmissione(FormMain.MasterScale) = n
            Return True
        Catch
            Return False
        End Try
    End Function
    '
    ' Acquisizione dati descrizioni
    '
    Public Function SetDescription(ByVal str As String) As Boolean
        Try
            ' Determina l'indice del record interessato
            Dim step2 As Integer = 0
            ' With MemoryExpansion the record number has four digits instead of three, and every
            ' later offset moves by one.
            If FormMain.MemoryExpansion Then step2 = 1
            Dim idx As Integer = CInt(str.Substring(0, 3 + step2))
            ' Thousands are removed before the 1 is subtracted: 1012 becomes 12 and then row 11.
            While idx >= 1000
                idx -= 1000
            End While
            idx -= 1
            ' Seleziona il record interessato (nella pagina di lavoro)
            DataGridProducts.Rows(idx).Selected = True
            ' Carica i dati di dettaglio
            Dim item As DataRowView = DirectCast(ProductsBindingSource.Item(idx), DataRowView)
            Dim s As String = str.Substring(6 + step2, str.Length - (6 + step2))
            ' Descriptions holds lines separated by Chr(10); any Chr(12) is also treated as a
            ' separator and is written back as Chr(10).
            Dim v As String = item.Item("Descriptions").ToString.Replace(Chr(12), Chr(10))
            Dim lst As New List(Of String)
            lst.AddRange(v.Split(Chr(10)))
            Dim n As Integer = CInt(str.Substring(4 + step2, 2))
            ' The list is padded with empty lines until line n exists; a line number of 0 makes
            ' lst(n - 1) throw, and the function returns False.
            While lst.Count < n : lst.Add(String.Empty) : End While
            ' For example with stored text A and n = 3 the list becomes A, an empty line, Hello,
            ' which is stored as A, a blank line, Hello.
            lst(n - 1) = s
            Dim w As String = String.Empty
            For i As Integer = 0 To lst.Count - 1
                w &= lst(i) & Chr(10)
            Next
            ' Trailing separators are trimmed, so empty lines at the end are not kept; writing an
            ' empty text into the last line shortens the stored value.
            w = w.TrimEnd(Chr(10))
            '
            item.Item("Descriptions") = w
            fileSaved = False
            '
            ' Imposta informazioni sulla scrittura/lettura
            Dim txt As String = FormTrasmissione.TextRecord(FormMain.MasterScale)
            ' Everything from the '  (' marker on is replaced, keeping the record label SetProduct
            ' wrote; if the label has no marker, IndexOf gives -1, Substring throws and the
            ' function returns False.
            txt = txt.Substring(0, txt.IndexOf("  ("))
            txt &= "  ( " & tr("descrizioni riga") & " " & n & " )   " & tr("ricezione")
            FormTrasmissione.TextRecord(FormMain.MasterScale) = txt
            ' Counts description lines received for the current product since SetProduct reset the
            ' counter.
            FormTrasmissione.SubRecordCounter(FormMain.MasterScale) += 1
            Return True
        Catch
            Return False
        End Try
    End Function
    '
    ' Acquisizione dati cliente
    '
    Public Function SetCustomer(ByVal str As String) As Boolean
        Try
            Dim valori As String() = str.Substring(0, str.Length).Split(Chr(9))
            For i As Integer = 0 To valori.Length - 1
                valori(i) = valori(i).TrimStart(" ").TrimEnd(" ")
            Next
            ' Customer numbers are used as 1-based row indices directly, with no page reduction,
            ' so number 1 is row 0.
            Dim idx As Integer = CInt(valori(0)) - 1
            ' Seleziona il record interessato (nella pagina di lavoro)
            DataGridCustomers.Rows(idx).Selected = True
            ' Carica i dati del record
            Dim item As DataRowView = DirectCast(CustomersBindingSource.Item(idx), DataRowView)
            ' Fields 1 to 5 fill Code, Name, Address, City and Iva as plain text, so only a short
            ' line or an out-of-range number makes this return False.
            item.Item("Code") = valori(1)
            item.Item("Name") = valori(2)
            item.Item("Address") = valori(3)
            item.Item("City") = valori(4)
            item.Item("Iva") = valori(5)
            fileSaved = False
            '
            ' Imposta informazioni sulla scrittura/lettura
            FormTrasmissione.TextRecord(FormMain.MasterScale) = tr("Cliente") & "  " & item.Item("ID").ToString.PadLeft(3, "0") & "  " & item.Item("Name").ToString & "  (" & tr("dati") & ")   " & tr("ricezione")
            ' Progress label, counter reset and position count follow the same scheme as
            ' SetProduct.
            FormTrasmissione.SubRecordCounter(FormMain.MasterScale) = 0
            Dim n As Integer = 0
            For i As Integer = 0 To CustomersBindingSource.Count - 1
                If i >= idx Then Exit For
                If DataGridCustomers.Rows(i).Selected Then n += 1
            Next
            FormTrasmissione(FormMain.MasterScale) = n
            Return True
        Catch
            Return False
        End Try
    End Function
    '
    ' Acquisizione dati categoria
    '
    Public Function SetCategory(ByVal str As String) As Boolean
        Try
            Dim valori As String() = str.Substring(0, str.Length).Split(Chr(9))
            For i As Integer = 0 To valori.Length - 1
                valori(i) = valori(i).TrimStart(" ").TrimEnd(" ")
            Next
            Dim idx As Integer = CInt(valori(0)) - 1
            ' Seleziona il record interessato (nella pagina di lavoro)
            DataGridCategories.Rows(idx).Selected = True
            ' Carica i dati del record
            Dim item As DataRowView = DirectCast(CategoriesBindingSource.Item(idx), DataRowView)
            ' Only field 1 is used; any further fields on the line are ignored.
            item.Item("Name") = valori(1)
            fileSaved = False
            '
            ' Imposta informazioni sulla scrittura/lettura
            FormTrasmissione.TextRecord(FormMain.MasterScale) = tr("Categoria") & "  " & item.Item("ID").ToString.PadLeft(3, "0") & "  " & item.Item("Name").ToString & "  (" & tr("dati") & ")   " & tr("ricezione")
            FormTrasmissione.SubRecordCounter(FormMain.MasterScale) = 0
            Dim n As Integer = 0
            For i As Integer = 0 To CategoriesBindingSource.Count - 1
                If i >= idx Then Exit For
                If DataGridCategories.Rows(i).Selected Then n += 1
            Next
            FormTrasmissione(FormMain.MasterScale) = n
            Return True
        Catch
            Return False
        End Try
    End Function
    '
    ' Acquisizione dati freetext
    '
    Public Function SetFreetext(ByVal str As String) As Boolean
        Try
            Dim valori As String() = str.Substring(0, str.Length).Split(Chr(9))
            For i As Integer = 0 To valori.Length - 1
                valori(i) = valori(i).TrimStart(" ").TrimEnd(" ")
            Next
            Dim idx As Integer = CInt(valori(0)) - 1
            ' Seleziona il record interessato (nella pagina di lavoro)
            DataGridFreetext.Rows(idx).Selected = True
            ' Carica i dati del record
            Dim item As DataRowView = DirectCast(FreetextBindingSource.Item(idx), DataRowView)
            ' Head and Text come from fields 1 and 2; the progress label below shows Head where
            ' the other records show a name.
            item.Item("Head") = valori(1)
            item.Item("Text") = valori(2)
            fileSaved = False
            '
            ' Imposta informazioni sulla scrittura/lettura
            FormTrasmissione.TextRecord(FormMain.MasterScale) = tr("Testo libero") & "  " & item.Item("ID").ToString.PadLeft(3, "0") & "  " & item.Item("Head").ToString & "  (" & tr("dati") & ")   " & tr("ricezione")
            FormTrasmissione.SubRecordCounter(FormMain.MasterScale) = 0
            Dim n As Integer = 0
            For i As Integer = 0 To FreetextBindingSource.Count - 1
                If i >= idx Then Exit For
                If DataGridFreetext.Rows(i).Selected Then n += 1
            Next
            FormTrasmissione(FormMain.MasterScale) = n
            Return True
        Catch
            Return False
        End Try
    End Function
    '
    ' Stampa archivio
    '
    Private Sub PrintToolStrip_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintToolStrip.Click, PrintPreviewToolStrip.Click

        ' Margins of 40 are hundredths of an inch, so each side gets 0.4 inch; all four documents
        ' are set whichever table is printed.
        PrintProducts.DefaultPageSettings.Margins.Top = 40
        PrintProducts.DefaultPageSettings.Margins.Bottom = 40
        PrintProducts.DefaultPageSettings.Margins.Left = 40
        PrintProducts.DefaultPageSettings.Margins.Right = 40

        PrintCustomers.DefaultPageSettings.Margins.Top = 40
        PrintCustomers.DefaultPageSettings.Margins.Bottom = 40
        PrintCustomers.DefaultPageSettings.Margins.Left = 40
        PrintCustomers.DefaultPageSettings.Margins.Right = 40

        PrintCategories.DefaultPageSettings.Margins.Top = 40
        PrintCategories.DefaultPageSettings.Margins.Bottom = 40
        PrintCategories.DefaultPageSettings.Margins.Left = 40
        PrintCategories.DefaultPageSettings.Margins.Right = 40

        PrintFreetext.DefaultPageSettings.Margins.Top = 40
        PrintFreetext.DefaultPageSettings.Margins.Bottom = 40
        PrintFreetext.DefaultPageSettings.Margins.Left = 40
        PrintFreetext.DefaultPageSettings.Margins.Right = 40

        ' countPrintingRecord is not local, so without this its value would carry over from the
        ' previous job.
        countPrintingRecord = 0
        Dim PrtDoc As System.Drawing.Printing.PrintDocument
        PrtDoc = Nothing

        ' The document follows currentTable with the usual numbering: products and customers print
        ' in landscape, categories and free texts in portrait. One handler serves both buttons,
        ' and sender decides between printing at once and previewing.
        If currentTable = 0 Then
            PrintProducts.DefaultPageSettings.Landscape = True
            ReportManagement.SetMonoPage(PrintProducts)
            PrintProducts.DocumentName = tr("Archivio Prodotti")
            If sender Is PrintToolStrip Then
                PrintProducts.Print()
            ElseIf sender Is PrintPreviewToolStrip Then
                PrtDoc = PrintProducts
            End If
        ElseIf currentTable = 1 Then
            PrintCustomers.DefaultPageSettings.Landscape = True
            ReportManagement.SetMonoPage(PrintCustomers)
            PrintCustomers.DocumentName = tr("Archivio Clienti")
            If sender Is PrintToolStrip Then
                PrintCustomers.Print()
            ElseIf sender Is PrintPreviewToolStrip Then
                PrtDoc = PrintCustomers
            End If
        ElseIf currentTable = 2 Then
            PrintCategories.DefaultPageSettings.Landscape = False
            ReportManagement.SetMonoPage(PrintCategories)
            PrintCategories.DocumentName = tr("Archivio Categorie")
            If sender Is PrintToolStrip Then
                PrintCategories.Print()
            ElseIf sender Is PrintPreviewToolStrip Then
                PrtDoc = PrintCategories
            End If
        Else
            PrintFreetext.DefaultPageSettings.Landscape = False
            ReportManagement.SetMonoPage(PrintFreetext)
            PrintFreetext.DocumentName = tr("Archivio Testi Liberi")
            If sender Is PrintToolStrip Then
                PrintFreetext.Print()
            ElseIf sender Is PrintPreviewToolStrip Then
                PrtDoc = PrintFreetext
            End If
        End If

        ' PrtDoc is set only for preview, so direct printing skips this block.
        If PrtDoc IsNot Nothing Then

            ' Zoom 1 shows the page at full size, and StartPage 0 opens the preview on the first
            ' page.
            PreviewDialog.PrintPreviewControl.Zoom = 1
            PreviewDialog.PrintPreviewControl.StartPage = 0
            PreviewDialog.PrintPreviewControl.Document = PrtDoc
            ' The controller is saved before the dialog, and the restore sits after the Try, so it
            ' runs even when ShowDialog throws.
            Dim controller As PrintController = PrtDoc.PrintController
            Try
                PreviewDialog.ShowDialog()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' Mono's preview leaves its own controller on the document: the next print would go there.
            PrtDoc.PrintController = controller

        End If

    End Sub

End Class
