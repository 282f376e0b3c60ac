' Turns text frames from scanners into actions on the main data set. Control frames with a "#"
' prefix set a remembered product or customer for each scanner. Longer barcodes either create a
' new transaction row or, in unload mode, pair an existing unmanaged transaction with a new output
' row. A static record per scanner keeps the last product and customer for five minutes and fills
' in whatever a barcode leaves out. Each handled frame can end with feedback to the scanner,
' either a command string written back over its serial or network port or a timed validation
' counter, and both counters of a scanner must be zero before its next frame is read. Rows are
' saved through TransactionsTableAdapter, and the current transaction and open child forms are
' refreshed afterwards.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Barcode Parsing"

    ''' <summary>
    ''' Handles one frame from scanner number scanner, which also indexes deviceParameters,
    ''' networkPort, serialPort and showTransaction; a carriage return marks the end of the payload.
    ''' scA records the outcome for feedback: it starts at 1 (not resolved) and becomes 0 when a
    ''' frame is fully resolved or saved. applyR says whether feedback is sent at all, and showS
    ''' collects a message shown in a dialog at the end.
    ''' </summary>
    Private Sub ScannerDataReceived(ByVal scanner As Integer, ByVal data As String)

        ' Slot scanner - 9 indexes both the four-element LastBarcode array and the pair of
        ' validation counters, so scanners 9 to 12 fit; the upper bound is checked here, and a
        ' lower number would give a negative index. A frame is dropped while either validation
        ' counter of the scanner is nonzero, and mode-2 feedback at the end of this method sets
        ' one of them.
        If scanner <= 12 And deviceParameters(DEVICE_STATUS)(scanner) = DEVICE_ON And scannerValidationCounter((scanner - 9) * 2) = 0 And scannerValidationCounter(((scanner - 9) * 2) + 1) = 0 Then

            Dim scA As Integer = 1

            ' Leading characters below a space, such as a line feed, are dropped so that prefix
            ' tests and fixed offsets start at the payload.
            While data.Length > 0 AndAlso data(0) < " "c
                data = data.Remove(0, 1)
            End While
            ' idxA is the payload length, the position of the first carriage return. It is -1 when
            ' none arrived, and then no branch below matches except "Welcome", so the frame is
            ' reported as incompatible.
            Dim idxA As Integer = data.IndexOf(ControlChars.Cr)

            ' One record per scanner slot, kept across calls because it is Static and created on
            ' the first frame of that slot.
            Static LastBarcode(3) As LastBarcodeClass
            If LastBarcode(scanner - 9) Is Nothing Then
                LastBarcode(scanner - 9) = New LastBarcodeClass()
                ' Backdating both times by an hour makes the five-minute checks below clear the
                ' new record at once, so its fields start as 0 and NESSUNO rather than Nothing.
                LastBarcode(scanner - 9).TimeProduct = DateAndTime.Now.AddMinutes(-60)
                LastBarcode(scanner - 9).TimeCustomer = LastBarcode(scanner - 9).TimeProduct
            End If

            ' A remembered product expires five minutes after it was last set or used: set at
            ' minute 0, a frame at minute 4 still sees it, while one at minute 6 finds it cleared.
            ' Resetting the time to Now restarts the window for the cleared state.
            If Now > LastBarcode(scanner - 9).TimeProduct.AddMinutes(5) Then
                LastBarcode(scanner - 9).IdProduct = 0
                LastBarcode(scanner - 9).CodeProduct = NESSUNO
                LastBarcode(scanner - 9).NameProduct = NESSUNO
                LastBarcode(scanner - 9).TimeProduct = Now
            End If
            ' Same five-minute expiry for the remembered customer, tracked by its own time so that
            ' product and customer expire independently.
            If Now > LastBarcode(scanner - 9).TimeCustomer.AddMinutes(5) Then
                LastBarcode(scanner - 9).IdCustomer = 0
                LastBarcode(scanner - 9).CodeCustomer = NESSUNO
                LastBarcode(scanner - 9).NameCustomer = NESSUNO
                LastBarcode(scanner - 9).TimeCustomer = Now
            End If

            Dim applyR As Boolean = False
            Dim showS As String = String.Empty

            ' The greeting a scanner sends only updates the status line; applyR stays False, so no
            ' feedback is sent back.
            If data.StartsWith("Welcome") Then
                LblStatus.Text = deviceParameters(DEVICE_NAME)(scanner) & tr(" connesso e pronto alla trasmissione...")

                ' PID
            ElseIf data.StartsWith("#PID") And idxA > 4 And idxA <= 8 Then
                ' "#PID" takes one to four characters before the carriage return (idxA 5 to 8).
                ' The number is used as a list position in a new BindingSource over Products, not
                ' as an ID value, so "#PID 3" loads the row at position 3. Zero clears the
                ' remembered product, and a non-numeric value changes nothing and sends no
                ' feedback.
                Dim idStr As String = data.Substring(4, idxA - 4).Trim(" "c)
                If IsNumeric(idStr) Then
                    applyR = True
                    scA = 0
                    If CInt(idStr) > 0 Then
                        Dim bdr As New BindingSource(Me.DataSetMain, "Products")
                        LastBarcode(scanner - 9).IdProduct = CInt(DirectCast(bdr(CInt(idStr)), DataRowView)("ID"))
                        LastBarcode(scanner - 9).CodeProduct = DirectCast(bdr(CInt(idStr)), DataRowView)("Code").ToString()
                        LastBarcode(scanner - 9).NameProduct = DirectCast(bdr(CInt(idStr)), DataRowView)("Name").ToString()
                    Else
                        LastBarcode(scanner - 9).IdProduct = 0
                        LastBarcode(scanner - 9).CodeProduct = NESSUNO
                        LastBarcode(scanner - 9).NameProduct = NESSUNO
                    End If
                    LastBarcode(scanner - 9).TimeProduct = Now
                End If

                ' CID
            ElseIf data.StartsWith("#CID") And idxA > 4 And idxA <= 7 Then
                ' Customer counterpart of "#PID", taking one to three characters (idxA 5 to 7),
                ' again as a list position, here in Customers.
                Dim idStr As String = data.Substring(4, idxA - 4).Trim(" "c)
                If IsNumeric(idStr) Then
                    applyR = True
                    scA = 0
                    If CInt(idStr) > 0 Then
                        Dim bdr As New BindingSource(Me.DataSetMain, "Customers")
                        LastBarcode(scanner - 9).IdCustomer = CInt(DirectCast(bdr(CInt(idStr)), DataRowView)("ID"))
                        LastBarcode(scanner - 9).CodeCustomer = DirectCast(bdr(CInt(idStr)), DataRowView)("Code").ToString()
                        LastBarcode(scanner - 9).NameCustomer = DirectCast(bdr(CInt(idStr)), DataRowView)("Name").ToString()
                    Else
                        LastBarcode(scanner - 9).IdCustomer = 0
                        LastBarcode(scanner - 9).CodeCustomer = NESSUNO
                        LastBarcode(scanner - 9).NameCustomer = NESSUNO
                    End If
                    LastBarcode(scanner - 9).TimeCustomer = Now
                End If

                ' PCC
            ElseIf data.StartsWith("#PCC") And idxA > 4 And idxA <= 16 Then
                ' "#PCC" takes up to twelve characters and selects a product by exact Code. An
                ' empty code clears the product and counts as success. An unknown code is still
                ' remembered with ID 0 and an empty name so that later barcodes carry it, but scA
                ' stays 1 and the scanner gets failure feedback.
                applyR = True
                ' Only trailing spaces are trimmed, so leading spaces remain part of the code
                ' looked up.
                Dim codeStr As String = data.Substring(4, idxA - 4).TrimEnd(" "c)
                If codeStr = String.Empty Then
                    scA = 0
                    LastBarcode(scanner - 9).IdProduct = 0
                    LastBarcode(scanner - 9).CodeProduct = NESSUNO
                    LastBarcode(scanner - 9).NameProduct = NESSUNO
                Else
                    Dim bdr As New BindingSource(Me.DataSetMain, "Products")
                    ' Find returns the list position of the first row whose Code equals the text,
                    ' or -1.
                    Dim scB As Integer = bdr.Find("Code", codeStr)
                    If scB >= 0 Then
                        scA = 0
                        LastBarcode(scanner - 9).IdProduct = CInt(DirectCast(bdr(scB), DataRowView)("ID"))
                        LastBarcode(scanner - 9).CodeProduct = DirectCast(bdr(scB), DataRowView)("Code").ToString()
                        LastBarcode(scanner - 9).NameProduct = DirectCast(bdr(scB), DataRowView)("Name").ToString()
                    Else
                        LastBarcode(scanner - 9).IdProduct = 0
                        LastBarcode(scanner - 9).CodeProduct = codeStr
                        LastBarcode(scanner - 9).NameProduct = String.Empty
                    End If
                End If
                LastBarcode(scanner - 9).TimeProduct = Now

                ' CCC
            ElseIf data.StartsWith("#CCC") And idxA > 4 And idxA <= 16 Then
                ' Customer counterpart of "#PCC": an exact match on the Customers Code, with the
                ' same handling of empty and unknown codes.
                applyR = True
                Dim codeStr As String = data.Substring(4, idxA - 4).TrimEnd(" "c)
                If codeStr = String.Empty Then
                    scA = 0
                    LastBarcode(scanner - 9).IdCustomer = 0
                    LastBarcode(scanner - 9).CodeCustomer = NESSUNO
                    LastBarcode(scanner - 9).NameCustomer = NESSUNO
                Else
                    Dim bdr As New BindingSource(Me.DataSetMain, "Customers")
                    Dim scB As Integer = bdr.Find("Code", codeStr)
                    If scB >= 0 Then
                        scA = 0
                        LastBarcode(scanner - 9).IdCustomer = CInt(DirectCast(bdr(scB), DataRowView)("ID"))
                        LastBarcode(scanner - 9).CodeCustomer = DirectCast(bdr(scB), DataRowView)("Code").ToString()
                        LastBarcode(scanner - 9).NameCustomer = DirectCast(bdr(scB), DataRowView)("Name").ToString()
                    Else
                        LastBarcode(scanner - 9).IdCustomer = 0
                        LastBarcode(scanner - 9).CodeCustomer = codeStr
                        LastBarcode(scanner - 9).NameCustomer = String.Empty
                    End If
                End If
                LastBarcode(scanner - 9).TimeCustomer = Now

                ' PNM
            ElseIf data.StartsWith("#PNM") And idxA > 4 And idxA <= 40 Then
                ' "#PNM" takes up to 36 characters and selects a product by exact Name instead of
                ' Code. An unknown name is remembered as the name with an empty code and counts as
                ' a failure for feedback.
                applyR = True
                Dim codeStr As String = data.Substring(4, idxA - 4).TrimEnd(" "c)
                If codeStr = String.Empty Then
                    scA = 0
                    LastBarcode(scanner - 9).IdProduct = 0
                    LastBarcode(scanner - 9).CodeProduct = NESSUNO
                    LastBarcode(scanner - 9).NameProduct = NESSUNO
                Else
                    Dim bdr As New BindingSource(Me.DataSetMain, "Products")
                    Dim scB As Integer = bdr.Find("Name", codeStr)
                    If scB >= 0 Then
                        scA = 0
                        LastBarcode(scanner - 9).IdProduct = CInt(DirectCast(bdr(scB), DataRowView)("ID"))
                        LastBarcode(scanner - 9).CodeProduct = DirectCast(bdr(scB), DataRowView)("Code").ToString()
                        LastBarcode(scanner - 9).NameProduct = DirectCast(bdr(scB), DataRowView)("Name").ToString()
                    Else
                        LastBarcode(scanner - 9).IdProduct = 0
                        LastBarcode(scanner - 9).CodeProduct = String.Empty
                        LastBarcode(scanner - 9).NameProduct = codeStr
                    End If
                End If
                LastBarcode(scanner - 9).TimeProduct = Now

                ' CNM
            ElseIf data.StartsWith("#CNM") And idxA > 4 And idxA <= 40 Then
                ' Customer counterpart of "#PNM", matching the Customers Name.
                applyR = True
                Dim codeStr As String = data.Substring(4, idxA - 4).TrimEnd(" "c)
                If codeStr = String.Empty Then
                    scA = 0
                    LastBarcode(scanner - 9).IdCustomer = 0
                    LastBarcode(scanner - 9).CodeCustomer = NESSUNO
                    LastBarcode(scanner - 9).NameCustomer = NESSUNO
                Else
                    Dim bdr As New BindingSource(Me.DataSetMain, "Customers")
                    Dim scB As Integer = bdr.Find("Name", codeStr)
                    If scB >= 0 Then
                        scA = 0
                        LastBarcode(scanner - 9).IdCustomer = CInt(DirectCast(bdr(scB), DataRowView)("ID"))
                        LastBarcode(scanner - 9).CodeCustomer = DirectCast(bdr(scB), DataRowView)("Code").ToString()
                        LastBarcode(scanner - 9).NameCustomer = DirectCast(bdr(scB), DataRowView)("Name").ToString()
                    Else
                        LastBarcode(scanner - 9).IdCustomer = 0
                        LastBarcode(scanner - 9).CodeCustomer = String.Empty
                        LastBarcode(scanner - 9).NameCustomer = codeStr
                    End If
                End If
                LastBarcode(scanner - 9).TimeCustomer = Now

                ' COD
            ElseIf idxA >= 13 Then

                ' Any other frame of at least 13 characters is treated as a weighing barcode.
                ' Errors raised in this block, including the rethrow from the save below, end up
                ' in showS and are shown in a dialog at the end.
                Try

                    ' Payload without the carriage return; every offset below counts from its
                    ' first character.
                    Dim bmgBuffer As String = data.Substring(0, idxA)

                    ' APPLY MODE
                    Dim applyMode As String = deviceParameters(DEVICE_MODE)(scanner)

                    ' The mode configured for this scanner chooses between pairing an earlier
                    ' transaction (UNLOAD) and recording a new one; in the second case it is also
                    ' stored as the Mode of the new row.
                    If applyMode = UNLOAD Then

                        ' UNLOADS OPERATION

                        If ((idxA >= 16 AndAlso IsNumeric(bmgBuffer.Substring(0, 2))) AndAlso IsNumeric(bmgBuffer.Substring(10, 6)) AndAlso IsDate(bmgBuffer.Substring(8, 2) & "/" & bmgBuffer.Substring(6, 2) & "/" & bmgBuffer.Substring(2, 4))) Then

                            ' Unload barcodes are read as two digits of scale id, then year (four
                            ' digits), month, day and a six-digit progressive; for instance scale
                            ' "01" and a progressive of "000042" give scale 1 and progressive 42.
                            ' The format check above tests the date as dd/MM/yyyy text with
                            ' IsDate.
                            Try

                                applyR = True
                                Dim idscalascale As Integer = CInt(bmgBuffer.Substring(0, 2))
                                Dim dataSearch As New Date(CInt(bmgBuffer.Substring(2, 4)), CInt(bmgBuffer.Substring(6, 2)), CInt(bmgBuffer.Substring(8, 2)))
                                Dim progr As Integer = CInt(bmgBuffer.Substring(10, 6))
                                ' Search window: from 182 days before the barcode date to 365 days
                                ' after that start, which is 183 days after the barcode date.
                                Dim startD As Date = dataSearch.Subtract(New TimeSpan(182, 0, 0, 0))
                                Dim endD As Date = startD.AddDays(365)

                                ' FROM BMG
                                Dim fS As String = "(Managed = FALSE OR Managed IS NULL) AND "
                                ' Rows qualify when they are unmanaged (Managed False or null),
                                ' belong to the given scale, carry the given progressive and fall
                                ' inside the window.
                                fS &= "(idScale = " & idscalascale & ") AND "
                                fS &= "(DateTime > '" & startD & "') AND "
                                fS &= "(DateTime < '" & endD & "') AND "
                                fS &= "(Progressive = " & progr & ")"
                                Dim bdS As New BindingSource(Me.DataSetMain, "Transactions")
                                bdS.SuspendBinding()
                                bdS.Sort = "DateTime"
                                bdS.Filter = fS
                                bdS.ResumeBinding()

                                ' With no match applyR is already True and scA stays 1, so the
                                ' scanner gets failure feedback and nothing is written.
                                If bdS.Count > 0 Then

                                    ' Because the view is sorted by DateTime, position 0 is the
                                    ' oldest matching row. The new row copies every column from
                                    ' index 1 on; column 0 is skipped, so the new row keeps its
                                    ' own value there.
                                    Dim drO As DataRowView = DirectCast(bdS(0), DataRowView)
                                    Dim drN As DataRowView = DirectCast(bdS.AddNew(), DataRowView)
                                    For i As Integer = 1 To DataSetMain.Transactions.Columns.Count - 1
                                        drN.Item(i) = drO.Item(i)
                                    Next
                                    bdS.SuspendBinding()
                                    ' Removing the filter makes the Find on Progressive below
                                    ' search all loaded transactions, not only the matching ones.
                                    bdS.RemoveFilter()
                                    bdS.ResumeBinding()

                                    ' The copy becomes an output record with the current time,
                                    ' OUTPUT mode, the current Windows user and IdScale set to
                                    ' scanner + 1. Marking both the copy and the original as
                                    ' Managed keeps either one from matching a later unload
                                    ' search.
                                    drN.Item("DateTime") = Now
                                    drN.Item("Mode") = OUTPUT
                                    drN.Item("ScaleUser") = My.User.Name
                                    drN.Item("IdScale") = scanner + 1
                                    drN.Item("Managed") = True

                                    drO.Item("Managed") = True

                                    ' FROM BARCODE THE ORIGINAL IS THERE...
                                    Dim idscalascaleX As String = dataSearch.Year.ToString.Substring(2, 2) & idscalascale
                                    ' The candidate progressive joins the last two digits of the
                                    ' barcode year, the scale id without padding and the
                                    ' progressive padded to six digits. A year ending in 24 with
                                    ' scale 1 and progressive 42 gives "24" & "1" & "000042" =
                                    ' 241000042, while scale 12 gives 2412000042, which exceeds
                                    ' Integer.MaxValue (2147483647) and goes into the loop.
                                    Dim progrX As String = progr.ToString.PadLeft(6, "0"c)
                                    Dim progrV As Long = CLng(idscalascaleX & progrX)
                                    ' While that number is taken, or too large for the Progressive
                                    ' column as a scale id of 10 or more makes it, the leading part
                                    ' is replaced by a random three-digit number and the six-digit
                                    ' progressive is kept. This repeats until a free value is found.
                                    While progrV > Integer.MaxValue OrElse bdS.Find("Progressive", CInt(progrV)) >= 0
                                        ' Each attempt puts a random value from 000 to 999 in
                                        ' front of the six digits, giving at most 999999999, which
                                        ' fits an Integer. A new Random is created for every
                                        ' attempt.
                                        progrV = CInt(New Random().Next(1000).ToString.PadLeft(3, "0"c) & progrX)
                                    End While
                                    ' The same progressive is written to both the new row and the
                                    ' original, so the two records of the pair share it.
                                    drN.Item("Progressive") = progrV
                                    drN.EndEdit()
                                    bdS.EndEdit()
                                    drO.Item("Progressive") = progrV
                                    bdS.EndEdit()

                                    ' Saving writes the new row and the changed original. The ID
                                    ' of the new row is read before Fill reloads the table and is
                                    ' then used to find the reloaded row and select it in the main
                                    ' binding source.
                                    Me.TransactionsTableAdapter.Update(Me.DataSetMain.Transactions)
                                    Dim idT As Object = drN.Item("ID")
                                    Me.TransactionsTableAdapter.Fill(Me.DataSetMain.Transactions)
                                    If IsNumeric(idT) Then
                                        Dim idx As Integer = CInt(idT)
                                        Dim bix As Integer = Me.TransactionsBindingSource.Find("ID", idx)
                                        If bix >= 0 Then
                                            Me.TransactionsBindingSource.Position = bix
                                            FormPesate.DataGridTransactions.CurrentRow.Selected = True
                                        End If
                                    End If
                                    UpdateCurrentTransaction(True)

                                    ' Sets for how many timer ticks the transaction stays on show:
                                    ' SHOW_TRANSACTION_INTERVAL divided by the timer interval, so
                                    ' 3000 over an interval of 100 gives 30.
                                    showTransaction(scanner) = CInt(SHOW_TRANSACTION_INTERVAL / TimerApplication.Interval)
                                    scA = 0

                                End If

                            Catch ex As Exception
                                ' An error while pairing leaves scA at 1 and puts the message into
                                ' showS for the dialog at the end.
                                showS = ex.Message
                            End Try

                        Else
                            ' Unload barcodes that fail the format checks are only reported on the
                            ' status line; applyR stays False, so the scanner gets no feedback.
                            LblStatus.Text = tr("Codice a barre non compatibile ricevuto dal dispositivo") & " """ & deviceParameters(DEVICE_NAME)(scanner) & """ ..."
                        End If

                    Else

                        ' NORMAL OPERATION

                        Dim validated As Boolean = False

                        ' DEFAULTS
                        Dim scaleCU As String = PESO
                        ' Defaults for every field a barcode does not supply: weight-based,
                        ' quantity 1, zero net, tare and price, and NESSUNO for codes, names and
                        ' the category.
                        Dim scalaQ As Integer = 1
                        Dim scaleN As Decimal = 0
                        Dim scaleT As Decimal = 0
                        Dim scaleP As Decimal = 0
                        Dim categoryName As String = NESSUNO
                        Dim codeProduct As String = NESSUNO
                        Dim nameProduct As String = NESSUNO
                        Dim freeT As String = String.Empty
                        Dim codeC As String = NESSUNO
                        Dim nameC As String = NESSUNO

                        ' NEW FRIENDLY (GS1-128)
                        If (idxA >= 16 And bmgBuffer.Substring(0, 2) = "01" AndAlso EvaluateCheckDigit(bmgBuffer.Substring(2, 14))) Then

                            ' GS1 branch: the payload starts with "01" and the next 14 digits must
                            ' pass EvaluateCheckDigit. A "9" as the first of those digits marks a
                            ' weight record, and any other digit marks a piece record (CORPO) that
                            ' takes its net from the product's UnitWeight. In both cases digits 3
                            ' to 11 are a customer code and digits 12 to 14 a product number.
                            If bmgBuffer.Substring(2, 1) = "9" Then

                                ' PESO

                                scaleCU = PESO

                                ' CUSTOMER
                                Dim ia As Integer = CustomersBindingSource.Find("Code", bmgBuffer.Substring(3, 9))
                                ' Only a position above zero counts as found here; otherwise the
                                ' remembered customer, which may be NESSUNO, is used.
                                If ia > 0 Then
                                    Dim dr As DataRowView = DirectCast(CustomersBindingSource(ia), DataRowView)
                                    codeC = dr("Code").ToString()
                                    nameC = dr("Name").ToString()
                                Else
                                    codeC = LastBarcode(scanner - 9).CodeCustomer
                                    nameC = LastBarcode(scanner - 9).NameCustomer
                                End If

                                ' PRODUCT
                                Dim ib As Integer = CInt(bmgBuffer.Substring(12, 3))
                                ' NO PRODUCT ON BARCODE 
                                If ib <= 0 Then
                                    ' A product number of 000 falls back to the remembered product
                                    ' ID. A nonzero number from either source is used as a list
                                    ' position in ProductsBindingSource, and the product's
                                    ' CategoryId is used the same way as a position in
                                    ' CategoriesBindingSource.
                                    ib = LastBarcode(scanner - 9).IdProduct
                                End If
                                If ib > 0 Then
                                    Dim drp As DataRowView = DirectCast(ProductsBindingSource(ib), DataRowView)
                                    Dim ics As Integer = CInt(drp("CategoryId"))
                                    categoryName = DirectCast(CategoriesBindingSource(ics), DataRowView)("Name").ToString()
                                    codeProduct = drp("Code").ToString()
                                    nameProduct = drp("Name").ToString()
                                    ' Tare and price come from the product only in OUTPUT mode;
                                    ' other modes keep zero.
                                    If applyMode = OUTPUT Then
                                        scaleT = CDec(drp("Tare"))
                                        scaleP = CDec(drp("Price"))
                                    End If
                                Else
                                    codeProduct = LastBarcode(scanner - 9).CodeProduct
                                    nameProduct = LastBarcode(scanner - 9).NameProduct
                                End If

                            Else

                                ' CORPO

                                scaleCU = CORPO

                                ' CUSTOMER
                                Dim ia As Integer = CustomersBindingSource.Find("Code", bmgBuffer.Substring(3, 9))
                                If ia > 0 Then
                                    Dim dr As DataRowView = DirectCast(CustomersBindingSource(ia), DataRowView)
                                    codeC = dr("Code").ToString()
                                    nameC = dr("Name").ToString()
                                Else
                                    codeC = LastBarcode(scanner - 9).CodeCustomer
                                    nameC = LastBarcode(scanner - 9).NameCustomer
                                End If

                                ' PRODUCT
                                Dim ib As Integer = CInt(bmgBuffer.Substring(12, 3))
                                ' NO PRODUCT ON BARCODE 
                                If ib <= 0 Then
                                    ib = LastBarcode(scanner - 9).IdProduct
                                End If
                                If ib > 0 Then
                                    Dim drp As DataRowView = DirectCast(ProductsBindingSource(ib), DataRowView)
                                    Dim ics As Integer = CInt(drp("CategoryId"))
                                    categoryName = DirectCast(CategoriesBindingSource(ics), DataRowView)("Name").ToString()
                                    codeProduct = drp("Code").ToString()
                                    nameProduct = drp("Name").ToString()
                                    ' Piece records take the product's UnitWeight as net unless a
                                    ' net-weight element later in the barcode overrides it.
                                    scaleN = CDec(drp("UnitWeight"))
                                    If applyMode = OUTPUT Then
                                        scaleT = CDec(drp("Tare"))
                                        scaleP = CDec(drp("Price"))
                                    End If
                                Else
                                    codeProduct = LastBarcode(scanner - 9).CodeProduct
                                    nameProduct = LastBarcode(scanner - 9).NameProduct
                                End If

                            End If

                            ' After the 16 fixed characters, further GS1 elements are read.
                            ' Characters below a space, such as a group separator, are skipped one
                            ' at a time. FindAI identifies the element at position k and
                            ' GetAIValue returns its text including the prefix, which each case
                            ' strips; k then jumps past the whole value. An unrecognised element
                            ' ends the scan, so anything after it is ignored.
                            Dim k As Integer = 16
                            While k < bmgBuffer.Length
                                If bmgBuffer(k) >= " "c Then
                                    Dim sKey As String = bmgBuffer.Substring(k)
                                    Dim aiPos As Integer = FindAI(sKey)
                                    If aiPos >= 0 Then
                                        Dim val As String = GetAIValue(sKey, aiPos)
                                        ' Only four FindAI results are used; any other recognised
                                        ' element is stepped over without effect.
                                        Select Case aiPos
                                            Case 21
                                                If IsNumeric(val) Then
                                                    ' The quantity is the number that follows the first
                                                    ' two characters of the value.
                                                    scalaQ = CInt(val.Remove(0, 2))
                                                End If
                                            Case 22 ' Net weight (310n, 320n, 356n)
                                                If IsNumeric(val) Then
                                                    If val.StartsWith("310") Or val.StartsWith("320") Or val.StartsWith("356") Then
                                                        ' The fourth digit gives the number of decimals:
                                                        ' "3103001250" yields mantissa 1250 and base 3, so
                                                        ' 1250 / 10^3 = 1.25. Values in pounds (320n) and
                                                        ' ounces (356n) are then multiplied by 0.453592 or
                                                        ' 0.02835 and rounded to the application's decimals.
                                                        Dim mant As Decimal = CDec(val.Remove(0, 4))
                                                        Dim base As Decimal = CDec(val.Substring(3, 1))
                                                        scaleN = CDec(mant / 10 ^ base)
                                                        If val.StartsWith("320") Then ' Pounds
                                                            scaleN = Math.Round(CDec(scaleN * 0.453592), GetApplicationDecimals())
                                                        ElseIf val.StartsWith("356") Then ' Ounces
                                                            scaleN = Math.Round(CDec(scaleN * 0.02835), GetApplicationDecimals())
                                                        End If
                                                    End If
                                                End If
                                            Case 43 ' Price per Unit
                                                If IsNumeric(val) Then
                                                    ' The price drops the four-character prefix and is
                                                    ' divided by 100 whatever the fourth digit is, so a
                                                    ' value ending in 001250 gives 12.50.
                                                    scaleP = CDec(val.Remove(0, 4)) / 100
                                                End If
                                            Case 0 ' Batch/Serial Number (10)
                                                ' The text after the two-character prefix becomes
                                                ' the free text that is written to a batch column
                                                ' when the row is saved.
                                                Dim freeB As String = val.Remove(0, 2)
                                                freeT = freeB
                                        End Select
                                        k += val.Length
                                    Else
                                        ' Setting k to the length ends the loop.
                                        k = bmgBuffer.Length
                                    End If
                                Else
                                    k += 1
                                End If
                            End While
                            validated = True

                        ElseIf idxA = 13 AndAlso EvaluateCheckDigit(bmgBuffer) Then

                            ' OLD V5

                            If bmgBuffer.Substring(0, 1) = "2" Then

                                ' WEIGHT

                                scaleCU = PESO
                                ' Old EAN-13 layout, accepted when the 13 characters pass
                                ' EvaluateCheckDigit. A leading "2" marks a weight label: digits 1
                                ' to 6 are matched against the product's Ean column, and digits 7
                                ' to 11 are the net in thousandths, so "01250" gives 1.25. The
                                ' customer is the remembered one.
                                Dim ia As Integer = ProductsBindingSource.Find("Ean", bmgBuffer.Substring(1, 6))
                                ' No match (or position 0) falls back to the remembered product
                                ' ID, which is then used as a list position as in the GS1 branch.
                                If ia <= 0 Then
                                    ia = LastBarcode(scanner - 9).IdProduct
                                End If
                                If ia > 0 Then
                                    Dim drp As DataRowView = DirectCast(ProductsBindingSource(ia), DataRowView)
                                    Dim ics As Integer = CInt(drp("CategoryId"))
                                    categoryName = DirectCast(CategoriesBindingSource(ics), DataRowView)("Name").ToString()
                                    codeProduct = drp("Code").ToString()
                                    nameProduct = drp("Name").ToString()
                                    ' In this layout tare and price are taken from the product
                                    ' whatever the mode.
                                    scaleT = CDec(drp("Tare"))
                                    scaleP = CDec(drp("Price"))
                                Else
                                    codeProduct = LastBarcode(scanner - 9).CodeProduct
                                    nameProduct = LastBarcode(scanner - 9).NameProduct
                                End If

                                ' CUSTOMER FROM the LAST CUSTOMER SETTED STATICALLY
                                codeC = LastBarcode(scanner - 9).CodeCustomer
                                nameC = LastBarcode(scanner - 9).NameCustomer

                                ' NET
                                scaleN = CDec(bmgBuffer.Substring(7, 5)) / 1000

                            Else

                                scaleCU = CORPO

                                ' CUSTOMER 
                                Dim ia As Integer = CustomersBindingSource.Find("Code", bmgBuffer.Substring(0, 9))
                                ' Any other leading digit marks a piece label: digits 0 to 8 are a
                                ' customer code and digits 9 to 11 a product number, resolved as
                                ' in the GS1 branch.
                                If ia > 0 Then
                                    Dim dr As DataRowView = DirectCast(CustomersBindingSource(ia), DataRowView)
                                    codeC = dr("Code").ToString()
                                    nameC = dr("Name").ToString()
                                Else
                                    codeC = LastBarcode(scanner - 9).CodeCustomer
                                    nameC = LastBarcode(scanner - 9).NameCustomer
                                End If

                                ' PRODUCT
                                Dim ib As Integer = CInt(bmgBuffer.Substring(9, 3))
                                ' NO PRODUCT ON BARCODE 
                                If ib <= 0 Then
                                    ib = LastBarcode(scanner - 9).IdProduct
                                End If
                                If ib > 0 Then
                                    Dim drp As DataRowView = DirectCast(ProductsBindingSource(ib), DataRowView)
                                    Dim ics As Integer = CInt(drp("CategoryId"))
                                    categoryName = DirectCast(CategoriesBindingSource(ics), DataRowView)("Name").ToString()
                                    codeProduct = drp("Code").ToString()
                                    nameProduct = drp("Name").ToString()
                                    scaleN = CDec(drp("UnitWeight"))
                                    scaleT = CDec(drp("Tare"))
                                    scaleP = CDec(drp("Price"))
                                Else
                                    codeProduct = LastBarcode(scanner - 9).CodeProduct
                                    nameProduct = LastBarcode(scanner - 9).NameProduct
                                End If

                            End If
                            validated = True

                        ElseIf idxA = 23 AndAlso (bmgBuffer.Substring(0, 2) = "OL" And IsNumeric(bmgBuffer.Substring(17, 6))) Then

                            ' "OL" labels of exactly 23 characters: digits 2 to 10 are a product
                            ' code and the last six are the net in thousandths. A remembered
                            ' customer is required; without one a warning goes to the status line,
                            ' applyR still triggers failure feedback and nothing is saved.
                            applyR = True
                            If LastBarcode(scanner - 9).CodeCustomer <> NESSUNO And LastBarcode(scanner - 9).NameCustomer <> NESSUNO Then

                                ' PRODUCT
                                Dim ic As Integer = ProductsBindingSource.Find("Code", bmgBuffer.Substring(2, 9))
                                ' An unknown product code is still recorded as the row's
                                ' ProductCode with an empty name; position 0 is treated as not
                                ' found.
                                If ic > 0 Then
                                    Dim drp As DataRowView = DirectCast(ProductsBindingSource(ic), DataRowView)
                                    Dim ics As Integer = CInt(drp("CategoryId"))
                                    categoryName = DirectCast(CategoriesBindingSource(ics), DataRowView)("Name").ToString()
                                    codeProduct = drp("Code").ToString()
                                    nameProduct = drp("Name").ToString()
                                    scaleT = CDec(drp("Tare"))
                                    scaleP = CDec(drp("Price"))
                                Else
                                    codeProduct = bmgBuffer.Substring(2, 9)
                                    nameProduct = String.Empty
                                End If

                                ' The first 17 characters, meaning the prefix, the product code
                                ' and the six characters after it, become the free text for the
                                ' batch column.
                                freeT = bmgBuffer.Substring(0, 17)

                                ' CUSTOMER FROM the LAST CUSTOMER SETTED STATICALLY
                                codeC = LastBarcode(scanner - 9).CodeCustomer
                                nameC = LastBarcode(scanner - 9).NameCustomer

                                ' NET
                                scaleN = CDec(bmgBuffer.Substring(17, 6)) / 1000
                                ' A net of zero turns the record into a piece record, so Amount is
                                ' computed from the quantity rather than the weight.
                                If scaleN = 0 Then
                                    scaleCU = CORPO
                                End If
                                validated = True

                            Else
                                showS = tr("ATTENZIONE !  SELEZIONARE IL CLIENTE...")
                            End If

                        End If

                        If validated Then

                            ' TRANSACTION

                            applyR = True

                            ' Pending edits are committed and the table is refilled before AddNew
                            ' appends the new row.
                            TransactionsBindingSource.EndEdit()
                            Me.TransactionsTableAdapter.Fill(Me.DataSetMain.Transactions)
                            Dim drx As DataRowView = DirectCast(TransactionsBindingSource.AddNew(), DataRowView)

                            drx("DateTime") = Now
                            drx("Mode") = applyMode
                            drx("IdScale") = scanner + 1
                            drx("PerUnit") = scaleCU
                            drx("Quantity") = scalaQ
                            drx("Net") = scaleN
                            drx("Tare") = scaleT
                            drx("Price") = scaleP
                            ' Amount is price times quantity for piece records and price times net
                            ' otherwise; a price of 12.50 with a net of 1.25 gives 15.625.
                            If scaleCU = CORPO Then
                                drx("Amount") = scaleP * scalaQ
                            Else
                                drx("Amount") = scaleP * scaleN
                            End If
                            drx("CategoryName") = categoryName
                            drx("ProductCode") = codeProduct
                            drx("ProductName") = nameProduct
                            drx("CustomerCode") = codeC
                            drx("CustomerName") = nameC
                            drx("ScaleUser") = My.User.Name
                            ' Progressive takes whatever ID the new row holds at this point.
                            drx("Progressive") = drx("ID")
                            drx("Managed") = False

                            ' copy freetext values to default freetext1
                            Dim writeFT1 As Boolean = True
                            ' The ten freetext columns, Freetext01 to Freetext10, are paired with
                            ' rows 0 to 9 of FreetextBindingSource. The batch text goes into every
                            ' column whose Head contains LOTTO or BATCH in any case, except the
                            ' column at modeFromFreetext, and all other columns are cleared.
                            Dim i As Integer = 0
                            Do
                                Dim drF As DataRowView = DirectCast(FreetextBindingSource(i), DataRowView)
                                Dim freeS As String = "Freetext" & (i + 1).ToString.PadLeft(2, "0"c)
                                ' picking a freetext which suits on lotto
                                If freeT <> String.Empty And Not (modeFromFreetext = i) AndAlso (drF("Head").ToString.ToUpper.Contains("LOTTO") Or drF("Head").ToString.ToUpper.Contains("BATCH")) Then
                                    drx(freeS) = freeT
                                    writeFT1 = False
                                Else
                                    drx(freeS) = String.Empty
                                    ' A column with any heading counts as in use, which disables
                                    ' the fallback below.
                                    If drF("Head").ToString <> String.Empty Then
                                        writeFT1 = False
                                    End If
                                End If
                                i += 1
                            Loop While i <= 9
                            ' Fallback: if no column took the batch text and all ten headings are
                            ' empty, the text goes into Freetext01.
                            If writeFT1 And freeT <> String.Empty Then
                                drx("Freetext01") = freeT
                            End If

                            Try
                                Me.Validate()
                                ' EndEdit commits the current row: the new one, last in the list.
                                TransactionsBindingSource.MoveLast()
                                TransactionsBindingSource.EndEdit()
                                ' The save writes the new row; FormPesate is then flagged as saved
                                ' and FormDettagli refills its list when it is open.
                                TransactionsTableAdapter.Update(Me.DataSetMain.Transactions)
                                UpdateCurrentTransaction(True)

                                FormPesate.Saved = True
                                If ChildIsOpen(FormDettagli) Then
                                    FormDettagli.FillTransactions()
                                End If
                            Catch ex As Exception
                                ' The rethrow hands any save error to the outer Catch, which shows
                                ' it in the dialog, and the steps after this Try are skipped.
                                Throw
                            End Try

                            ' After a save, the remembered product and customer get fresh times,
                            ' so their five-minute expiry restarts from this scan.
                            showTransaction(scanner) = CInt(SHOW_TRANSACTION_INTERVAL / TimerApplication.Interval)
                            scA = 0

                            LastBarcode(scanner - 9).TimeProduct = Now
                            LastBarcode(scanner - 9).TimeCustomer = Now

                        ElseIf showS <> String.Empty Then
                            ' A message from a branch that saved nothing (the missing-customer
                            ' warning) is shown on the status line instead, and clearing showS
                            ' keeps the dialog at the end from appearing.
                            LblStatus.Text = deviceParameters(DEVICE_NAME)(scanner) & " :   " & showS
                            showS = String.Empty
                        Else
                            LblStatus.Text = tr("Codice a barre non compatibile ricevuto dal dispositivo") & " """ & deviceParameters(DEVICE_NAME)(scanner) & """ ..."
                        End If

                    End If

                Catch exp As Exception
                    ' Errors from parsing, lookups or the save, such as a list position out of
                    ' range, are shown in a dialog at the end; a failure that occurs before scA is
                    ' set to 0 leaves it at 1.
                    showS = exp.Message
                End Try

            Else

                ' Frames that match none of the branches above only update the status line and get
                ' no feedback.
                LblStatus.Text = tr("Codice a barre non compatibile ricevuto dal dispositivo") & " """ & deviceParameters(DEVICE_NAME)(scanner) & """ ..."

            End If

            ' Feedback is sent only for frames that set applyR, and scA picks the success (0) or
            ' failure (1) variant.
            If applyR Then

                ' scanner remote validation
                If scannerRemoteValidation = 1 Then
                    ' Mode 1: a fixed command string is written back through the port the scanner
                    ' uses (connectionMode 2 for network, 1 for serial), with one string for
                    ' success and a different one for failure. Write errors are ignored, so
                    ' feedback cannot break processing.
                    Try
                        ' to make black-board (typical for Honeywell 7580g uSB in LED mode)
                        If scA = 0 Then
                            If connectionMode = 2 Then
                                networkPort(scanner).Write("000000002AAA" & ChrW(6) _
                                & ChrW(27) & "[6q" & ChrW(27) & "[5q" & ChrW(27) & "[7q" & ChrW(27) & "[0q" _
                                & ChrW(27) & "[6q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[7q" & ControlChars.Cr)
                            ElseIf connectionMode = 1 Then
                                serialPort(scanner).Write("000000002AAA" & ChrW(6) _
                                & ChrW(27) & "[6q" & ChrW(27) & "[5q" & ChrW(27) & "[7q" & ChrW(27) & "[0q" _
                                & ChrW(27) & "[6q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[7q" & ControlChars.Cr)
                            End If
                        Else
                            If connectionMode = 2 Then
                                networkPort(scanner).Write("000000002AAA" & ChrW(6) _
                                & ChrW(27) & "[8q" & ChrW(27) & "[5q" & ChrW(27) & "[9q" & ChrW(27) & "[2q" _
                                & ChrW(27) & "[8q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[9q" & ControlChars.Cr)
                            ElseIf connectionMode = 1 Then
                                serialPort(scanner).Write("000000002AAA" & ChrW(6) _
                                & ChrW(27) & "[8q" & ChrW(27) & "[5q" & ChrW(27) & "[9q" & ChrW(27) & "[2q" _
                                & ChrW(27) & "[8q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" _
                                & ChrW(27) & "[5q" & ChrW(27) & "[9q" & ControlChars.Cr)
                            End If
                        End If
                    Catch
                    End Try
                ElseIf scannerRemoteValidation = 2 Then
                    ' Mode 2: nothing is written to the scanner. Instead the success counter (even
                    ' index) or the failure counter (odd index) of this scanner is loaded with
                    ' 1000 / Interval * scannerValidationTimeout ticks, for instance 1000 / 100 *
                    ' 3 = 30. While it is nonzero the guard at the top ignores this scanner.
                    scannerValidationCounter(((scanner - 9) * 2) + scA) = CInt(1000 / TimerApplication.Interval * scannerValidationTimeout)
                End If

            End If

            ' Shown in a modal dialog; it is reached with errors from the unload pairing or from
            ' the weighing-barcode block.
            If showS <> String.Empty Then
                ' if a error is occured, this message will be display
                MsgBox(showS)
            End If

        End If

    End Sub

#End Region

End Class
