' Loads the transactions that match the form's date range and filters, then totals their tare,
' net, quantity and amount and shows the totals in labels. Several handlers share the row position
' of TransactionsBindingSource. The arrow buttons move it one step on press and set upPressed or
' downPressed, and the timer keeps moving it, faster the longer a button is held. TxbId shows the
' position counting from 1 and can be typed into to jump to a row. The print handlers either call
' Print or fill the tags of an RTF certificate template with the current row and send the result
' to the shell print verb.
Imports System.Data.OleDb

Partial Public Class FormDettagli
    Inherits System.Windows.Forms.Form

#Region " VARIABLES "

    ''' <summary>
    ''' Can be called again at any time, because it resets every total before summing. The totals
    ''' come from the rows that TransactionsBindingSource exposes after the fill, not from the table
    ''' directly.
    ''' </summary>
    Public Sub FillTransactions()

        ' ------------------------------------------------------------------------------------------------
        ' ------------------------------------------------------------------------------------------------
        ' Questa funzione, fornendo i parametri di ricerca, riempie il DataSetLog delle transazioni
        ' che rispecchiano le selezioni definite nella form, sia con i filtri avanzati disponibili 
        ' sui tab, sia con l'intervallo di date.
        ' ------------------------------------------------------------------------------------------------

        Me.Cursor = Cursors.WaitCursor

        ' The start date keeps only its date part, so the range begins at midnight. Both dates are
        ' parsed from the text boxes with the current culture, so text that is not a date stops
        ' the fill with an exception.
        Dim StartDate, EndDate As DateTime
        StartDate = DateTime.Parse(TxbStartDate.Text)
        StartDate = StartDate.Date
        EndDate = DateTime.Parse(TxbEndDate.Text)
        EndDate = EndDate.Date
        ' Moves the end date to the last millisecond of its day so that day counts in full: an end
        ' of 05/03 becomes 05/03 23:59:59.999.
        EndDate = EndDate.AddHours(23)
        EndDate = EndDate.AddMinutes(59)
        EndDate = EndDate.AddSeconds(59)
        EndDate = EndDate.AddMilliseconds(999)

        ' The filter values are the form's current fields, passed in the fixed order the adapter's
        ' query expects, so adding or reordering a filter means changing this call and the query
        ' together.
        TransactionsTableAdapter.FillAllFilters(Me.DataSetMain.Transactions, StartDate, EndDate, itemScale + 1, itemUser, itemInOut, itemPerUnit, itemCategory, itemProduct(0), itemProduct(1), itemCustomer(0), itemCustomer(1), itemFreetext(0), itemFreetext(1), itemFreetext(2), itemFreetext(3), itemFreetext(4), itemFreetext(5), itemFreetext(6), itemFreetext(7), itemFreetext(8), itemFreetext(9))

        ' All twelve totals start at zero, so repeated fills never add onto the previous result.
        totInputTare = 0
        totInputNet = 0
        totInputQuantity = 0
        totInputAmount = 0
        totOutputTare = 0
        totOutputNet = 0
        totOutputQuantity = 0
        totOutputAmount = 0
        totResultTare = 0
        totResultNet = 0
        totResultQuantity = 0
        totResultAmount = 0
        For Each RowView As DataRowView In TransactionsBindingSource
            ' With ScaleProgram 1, tare and net are summed as stored. In the other branch they are
            ' first multiplied by the row quantity.
            If FormMain.ScaleProgram = 1 Then
                Dim InOut As String = RowView("Mode").ToString()
                ' When checkInOut is 1, rows are split by Mode into input and output totals, and
                ' each result is rebuilt as input minus output after every row. A row whose Mode
                ' is neither INPUT nor OUTPUT adds nothing but still refreshes the result.
                If checkInOut = 1 Then
                    If InOut = INPUT Then
                        totInputTare += CDec(RowView("Tare"))
                        totInputNet += CDec(RowView("Net"))
                        totInputQuantity += CInt(RowView("Quantity"))
                        totInputAmount += CDec(RowView("Amount"))
                    ElseIf InOut = OUTPUT Then
                        totOutputTare += CDec(RowView("Tare"))
                        totOutputNet += CDec(RowView("Net"))
                        totOutputQuantity += CInt(RowView("Quantity"))
                        totOutputAmount += CDec(RowView("Amount"))
                    End If
                    ' Example: input net 100 and output net 30 give a result net of 70. Rebuilding
                    ' the result on every row keeps it correct whichever row comes last.
                    totResultTare = totInputTare - totOutputTare
                    totResultNet = totInputNet - totOutputNet
                    totResultQuantity = totInputQuantity - totOutputQuantity
                    totResultAmount = totInputAmount - totOutputAmount
                Else
                    totResultTare += CDec(RowView("Tare"))
                    totResultNet += CDec(RowView("Net"))
                    totResultQuantity += CInt(RowView("Quantity"))
                    totResultAmount += CDec(RowView("Amount"))
                End If
            Else
                ' The multiplier is the row quantity, except that it is 1 when PerUnit equals PESO
                ' or when the quantity is 0. Example: Net 2.5 with Quantity 3 adds 7.5, but with
                ' PerUnit PESO it adds 2.5.
                Dim moltiplicatore As Integer = CInt(RowView("Quantity"))
                If RowView("PerUnit").ToString() = PESO Or moltiplicatore = 0 Then
                    moltiplicatore = 1
                End If
                Dim InOut As String = RowView("Mode").ToString()
                If checkInOut = 1 Then
                    If InOut = INPUT Then
                        totInputTare += CDec(RowView("Tare")) * moltiplicatore
                        totInputNet += CDec(RowView("Net")) * moltiplicatore
                        ' Quantity and amount are summed unmultiplied in both branches; only tare
                        ' and net are scaled.
                        totInputQuantity += CInt(RowView("Quantity"))
                        totInputAmount += CDec(RowView("Amount"))
                    ElseIf InOut = OUTPUT Then
                        totOutputTare += CDec(RowView("Tare")) * moltiplicatore
                        totOutputNet += CDec(RowView("Net")) * moltiplicatore
                        totOutputQuantity += CInt(RowView("Quantity"))
                        totOutputAmount += CDec(RowView("Amount"))
                    End If
                    totResultTare = totInputTare - totOutputTare
                    totResultNet = totInputNet - totOutputNet
                    totResultQuantity = totInputQuantity - totOutputQuantity
                    totResultAmount = totInputAmount - totOutputAmount
                Else
                    totResultTare += CDec(RowView("Tare")) * moltiplicatore
                    totResultNet += CDec(RowView("Net")) * moltiplicatore
                    totResultQuantity += CInt(RowView("Quantity"))
                    totResultAmount += CDec(RowView("Amount"))
                End If
            End If
        Next

        ' A CultureInfo built with new is writable, unlike the shared current culture, so its
        ' group separator can be cleared here. Passing False ignores the user's overrides of the
        ' culture settings. Example: 12345.678 with 2 decimals shows as 12345.68 (or 12345,68)
        ' with no thousands separator.
        Dim numFormat As Globalization.NumberFormatInfo = New Globalization.CultureInfo(Globalization.CultureInfo.CurrentCulture.Name, False).NumberFormat
        numFormat.NumberGroupSeparator = String.Empty
        ' The application's decimal count applies only to tare and net. Quantities are shown as
        ' plain integers.
        Dim decimals As Integer = FormMain.GetApplicationDecimals()
        Dim stringFormat As String = "N" & decimals.ToString()

        LblInputTare.Text = totInputTare.ToString(stringFormat, numFormat)
        LblInputNet.Text = totInputNet.ToString(stringFormat, numFormat)
        LblOutputTare.Text = totOutputTare.ToString(stringFormat, numFormat)
        LblOutputNet.Text = totOutputNet.ToString(stringFormat, numFormat)
        LblResultTare.Text = totResultTare.ToString(stringFormat, numFormat)
        LblResultNet.Text = totResultNet.ToString(stringFormat, numFormat)
        LblInputQuantity.Text = totInputQuantity.ToString()
        LblOutputQuantity.Text = totOutputQuantity.ToString()
        LblResultQuantity.Text = totResultQuantity.ToString()
        ' Amounts get no decimals with ScaleProgram 1 and two decimals otherwise, whatever the
        ' application decimal setting is.
        If FormMain.ScaleProgram = 1 Then
            LblInputAmount.Text = totInputAmount.ToString("N0", numFormat)
            LblOutputAmount.Text = totOutputAmount.ToString("N0", numFormat)
            LblResultAmount.Text = totResultAmount.ToString("N0", numFormat)
        Else
            LblInputAmount.Text = totInputAmount.ToString("N2", numFormat)
            LblOutputAmount.Text = totOutputAmount.ToString("N2", numFormat)
            LblResultAmount.Text = totResultAmount.ToString("N2", numFormat)
        End If

        Me.Cursor = Cursors.Default

    End Sub

#End Region

    ' -----------------------------------------------------------------------------------------------------------------------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------------------------------------------------------------
    ' PORZIONE DI CODICE RELATIVA ALL'IMPLEMENTAZIONE DELLE FUNZIONALITA' DI PAGINAZIONE 
    ' -----------------------------------------------------------------------------------------------------------------------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------------------------------------------------------------

#Region " EVENTI WINFORMS "

    ''' <summary>
    ''' The hover handlers only swap button images: enter shows the highlighted arrow, leave
    ''' restores the normal arrow, and the DX images belong to BtnDown and the SX images to BtnUp.
    ''' </summary>
    Private Sub BtnDown_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDown.MouseEnter
        BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_enter
    End Sub

    Private Sub BtnUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUp.MouseEnter
        BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_enter
    End Sub

    Private Sub BtnDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDown.MouseLeave
        BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_normal
    End Sub

    Private Sub BtnUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUp.MouseLeave
        BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_normal
    End Sub

    ''' <summary>
    ''' Moves one row immediately and raises downPressed so the timer keeps stepping while the
    ''' button is held. Focusing the button takes focus away from TxbId, which lets ScrollManagement
    ''' refresh that box.
    ''' </summary>
    Private Sub BtnDown_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnDown.MouseDown
        BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_down
        TransactionsBindingSource.MoveNext()
        downPressed = True
        Me.ActiveControl = BtnDown
    End Sub

    Private Sub BtnUp_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnUp.MouseDown
        BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_down
        TransactionsBindingSource.MovePrevious()
        upPressed = True
        Me.ActiveControl = BtnUp
    End Sub

    ''' <summary>
    ''' Releasing shows the hover image again because the pointer is still over the button. Clearing
    ''' the flag makes the next tick reset the hold counter.
    ''' </summary>
    Private Sub BtnDown_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnDown.MouseUp
        BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_enter
        downPressed = False
    End Sub

    Private Sub BtnUp_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnUp.MouseUp
        BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_enter
        upPressed = False
    End Sub

    ''' <summary>
    ''' Acts only while the user is typing in the box. When ScrollManagement writes the text, TxbId
    ''' is not the active control, so that update does not move the position again.
    ''' </summary>
    Private Sub TxbId_TextChanged(sender As Object, e As System.EventArgs) Handles TxbId.TextChanged
        If sender Is Me.ActiveControl Then
            If TxbId.Text = String.Empty Then
                TransactionsBindingSource.MoveFirst()
            ElseIf IsNumeric(TxbId.Text) Then
                ' Turns the typed number, which counts from 1, into a zero-based position and
                ' clamps it between 0 and Count. Typing 0 or a negative number selects the first
                ' row, and an empty box also goes to the first row.
                Dim pos As Integer = CInt(TxbId.Text) - 1
                If pos < 0 Then
                    pos = 0
                ElseIf pos > TransactionsBindingSource.Count Then
                    pos = TransactionsBindingSource.Count
                End If
                TransactionsBindingSource.Position = pos
            Else
                ' For text that is not a number, the box beeps and shows the current position
                ' again. SelectAll makes the next keystroke replace that text.
                Beep()
                TxbId.Text = (TransactionsBindingSource.Position + 1).ToString
                TxbId.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick drives both the hold-to-scroll repeat and the refresh of the position box.
    ''' </summary>
    Private Sub TimerApplication_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerApplication.Tick
        ScrollManagement()
    End Sub

#End Region ' FUNZIONI DI SERVIZIO 

    ''' <summary>
    ''' countUpDownPressed counts ticks while either arrow is held. Ticks 1 to 10 add no moves
    ''' beyond the first press. Ticks 11 to 50 move on every 4th tick (10 moves), 51 to 100 on every
    ''' 3rd (17 moves), 101 to 150 on every 2nd (25 moves), and every tick after 150. If both flags
    ''' are set, up wins.
    ''' </summary>
    Private Sub ScrollManagement()
        Dim changeItem As Boolean = False
        If upPressed = False And downPressed = False Then
            countUpDownPressed = 0
        Else
            countUpDownPressed += 1
            If countUpDownPressed > 150 Then
                changeItem = True
            ElseIf countUpDownPressed > 100 Then
                If countUpDownPressed Mod 2 = 0 Then
                    changeItem = True
                End If
            ElseIf countUpDownPressed > 50 Then
                If countUpDownPressed Mod 3 = 0 Then
                    changeItem = True
                End If
            ElseIf countUpDownPressed > 10 Then
                If countUpDownPressed Mod 4 = 0 Then
                    changeItem = True
                End If
            End If
            If changeItem Then
                If upPressed = True Then
                    TransactionsBindingSource.MovePrevious()
                Else
                    TransactionsBindingSource.MoveNext()
                End If
            End If
        End If
        ' Runs on every tick, even with no button held, so TxbId follows any position change, such
        ' as clicks in the grid, unless the user is typing in it.
        If Not (Me.ActiveControl Is TxbId) Then
            TxbId.Text = (TransactionsBindingSource.Position + 1).ToString()
        End If
    End Sub

#Region " PRINT "

    ''' <summary>
    ''' One handler serves four controls. The preview button and the preview menu item pass True;
    ''' the print button and the print menu item pass False.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click, PrintContextMenu.Click, BtnPreview.Click, PreviewContextMenu.Click
        If sender Is BtnPreview Or sender Is PreviewContextMenu Then
            Print(True)
        Else
            Print(False)
        End If
    End Sub

    ''' <summary>
    ''' A double click on the grid, the context menu item and the button all lead here. The guard
    ''' skips an empty list or a binding source with no current row.
    ''' </summary>
    Private Sub BtnPrintCertificate_DoubleClick(sender As Object, e As System.EventArgs) Handles DataGridTransactions.DoubleClick, PrintCertificateContextMenu.Click, BtnPrintCertificate.Click
        If (TransactionsBindingSource.Count > 0) AndAlso (TransactionsBindingSource.Position >= 0) Then
            Dim index = TransactionsBindingSource.Position
            ShowCertificate(index)
        End If
    End Sub

    ''' <summary>
    ''' Fills the Certificato.rtf template next to the executable with values from the current row,
    ''' writes the result to a second file and sends it to the printer. Missing date or number
    ''' values fall back to defaults: now for the date and time, 1 for the quantity and 0 for the
    ''' amounts.
    ''' </summary>
    Private Sub ShowCertificate(ByVal index As Integer)   'Agg.v.1.4
        If TransactionsBindingSource.Position >= 0 Then
            Dim certificatePath As String = My.Application.Info.DirectoryPath & "\Certificato.rtf"
            If My.Computer.FileSystem.FileExists(certificatePath) Then
                Dim drv As DataRowView = CType(TransactionsBindingSource.Current, DataRowView)
                Dim objValue As Object

                ' Date and time are formatted separately with the short patterns of the current
                ' culture, for tags #V01 and #V02.
                Dim stringToPrintDateTimeD As String = Now.ToShortDateString()
                objValue = drv("DateTime")
                If IsDate(objValue) Then
                    stringToPrintDateTimeD = CDate(objValue).ToShortDateString()
                End If
                Dim stringToPrintDateTimeT As String = Now.ToShortTimeString()
                objValue = drv("DateTime")
                If IsDate(objValue) Then
                    stringToPrintDateTimeT = CDate(objValue).ToShortTimeString()
                End If
                Dim stringToPrintInOut As String = drv("Mode").ToString()
                Dim stringToPrintPerUnit As String = drv("PerUnit").ToString()
                Dim stringToPrintQuantity As Integer = 1
                objValue = drv("Quantity")
                If IsNumeric(objValue) Then stringToPrintQuantity = CInt(objValue)
                Dim stringToPrintNet As Decimal = 0
                objValue = drv("Net")
                If IsNumeric(objValue) Then
                    stringToPrintNet = CDec(objValue)
                End If
                Dim stringToPrintTare As Decimal = 0
                objValue = drv("Tare")
                If IsNumeric(objValue) Then
                    stringToPrintTare = CDec(objValue)
                End If
                Dim stringToPrintPrice As Decimal = 0
                objValue = drv("Price")
                If IsNumeric(objValue) Then
                    stringToPrintPrice = CDec(objValue)
                End If
                Dim stringToPrintAmount As Decimal = 0
                objValue = drv("Amount")
                If IsNumeric(objValue) Then
                    stringToPrintAmount = CDec(objValue)
                End If
                Dim stringToPrintScaleUser As String = drv("ScaleUser").ToString()
                Dim stringToPrintFreetext01 As String = drv("Freetext01").ToString()
                Dim stringToPrintFreetext02 As String = drv("Freetext02").ToString()
                Dim stringToPrintFreetext03 As String = drv("Freetext03").ToString()
                Dim stringToPrintFreetext04 As String = drv("Freetext04").ToString()
                Dim stringToPrintFreetext05 As String = drv("Freetext05").ToString()
                Dim stringToPrintFreetext06 As String = drv("Freetext06").ToString()
                Dim stringToPrintFreetext07 As String = drv("Freetext07").ToString()
                Dim stringToPrintFreetext08 As String = drv("Freetext08").ToString()
                Dim stringToPrintFreetext09 As String = drv("Freetext09").ToString()
                Dim stringToPrintFreetext10 As String = drv("Freetext10").ToString()
                Dim stringToPrintCategoryName As String = drv("CategoryName").ToString()
                Dim stringToPrintProductCode As String = drv("ProductCode").ToString()
                Dim stringToPrintProductName As String = drv("ProductName").ToString()
                Dim stringToPrintCustomerCode As String = drv("CustomerCode").ToString()
                Dim stringToPrintCustomerName As String = drv("CustomerName").ToString()

                ' -----------------------------------------------------------------
                ' Analisi del template in formato binario
                ' ricerca e sostituzione dei tag del modello
                ' -----------------------------------------------------------------
                ' -----------------------------------------------------------------
                Dim fs As New System.IO.FileStream(certificatePath, System.IO.FileMode.Open)
                ' The array allocated on the next line is replaced by the result of ReadBytes, so
                ' buf.Length equals the number of bytes actually read.
                Dim br As New System.IO.BinaryReader(fs)
                Dim buf(fs.Length) As Byte
                Dim bufNew As New List(Of Byte)

                buf = br.ReadBytes(fs.Length)
                fs.Close()

                ' Byte 35 is the '#' character. A tag is '#' plus three more bytes, so a '#'
                ' within the last four bytes is copied unchanged.
                For i As Integer = 0 To buf.Length - 1
                    If (i < buf.Length - 4) And (buf(i) = 35) Then
                        Dim textToAdd = String.Empty
                        ' ChrW maps each byte to the character with the same code, so tags match
                        ' only as exact, case-sensitive ASCII such as #V05.
                        Dim stringToAnalyse = ChrW(buf(i)) & ChrW(buf(i + 1)) & ChrW(buf(i + 2)) & ChrW(buf(i + 3))
                        Select Case stringToAnalyse
                            Case "#V01" : textToAdd = stringToPrintDateTimeD
                            Case "#V02" : textToAdd = stringToPrintDateTimeT
                            Case "#V03" : textToAdd = stringToPrintInOut
                            Case "#V04" : textToAdd = stringToPrintPerUnit
                            Case "#V05" : textToAdd = stringToPrintQuantity.ToString()
                            Case "#V06" : textToAdd = stringToPrintNet.ToString()
                            Case "#V07" : textToAdd = stringToPrintTare.ToString()
                            Case "#V08" : textToAdd = stringToPrintPrice.ToString()
                            Case "#V09" : textToAdd = stringToPrintAmount.ToString()
                            Case "#V10" : textToAdd = stringToPrintScaleUser
                            Case "#V11" : textToAdd = stringToPrintFreetext01
                            Case "#V12" : textToAdd = stringToPrintFreetext02
                            Case "#V13" : textToAdd = stringToPrintFreetext03
                            Case "#V14" : textToAdd = stringToPrintFreetext04
                            Case "#V15" : textToAdd = stringToPrintFreetext05
                            Case "#V16" : textToAdd = stringToPrintFreetext06
                            Case "#V17" : textToAdd = stringToPrintFreetext07
                            Case "#V18" : textToAdd = stringToPrintFreetext08
                            Case "#V19" : textToAdd = stringToPrintFreetext09
                            Case "#V20" : textToAdd = stringToPrintFreetext10
                            Case "#V21" : textToAdd = stringToPrintCategoryName
                            Case "#V22" : textToAdd = stringToPrintProductCode
                            Case "#V23" : textToAdd = stringToPrintProductName
                            Case "#V24" : textToAdd = stringToPrintCustomerCode
                            Case "#V25" : textToAdd = stringToPrintCustomerName
                            ' An unknown four-byte sequence is copied unchanged. It is still
                            ' skipped as a whole, so in "##V01" the first '#' consumes "##V0" and
                            ' the real tag is missed.
                            Case Else
                                bufNew.Add(buf(i))
                                bufNew.Add(buf(i + 1))
                                bufNew.Add(buf(i + 2))
                                bufNew.Add(buf(i + 3))
                        End Select
                        ' A value that is empty simply removes its tag from the output.
                        If textToAdd <> String.Empty Then
                            ' Values are written in the system ANSI code page. Numbers use the
                            ' current culture, so a net of 12.5 becomes "12.5" or "12,5".
                            ' Backslashes and braces are escaped so the value stays plain text.
                            bufNew.AddRange(System.Text.Encoding.Default.GetBytes(textToAdd.Replace("\", "\\").Replace("{", "\{").Replace("}", "\}")))
                        End If
                        ' Together with the loop's own step this skips all four bytes of the
                        ' sequence, whether it was replaced or copied. Example: "#V05" with
                        ' Quantity 3 becomes the single byte for "3".
                        i += (stringToAnalyse.Length - 1)
                    Else
                        bufNew.Add(buf(i))
                    End If
                Next
                Dim certificateBuf() As Byte
                certificateBuf = bufNew.ToArray()

                ' Replace changes every occurrence of "Certificato" in the full path, folders
                ' included, and the output file is overwritten on each print.
                Dim certificateTempPath As String = certificatePath.Replace("Certificato", "Temporary")
                My.Computer.FileSystem.WriteAllBytes(certificateTempPath, certificateBuf, False)

                Try
                    ' Asks the shell to run the print action registered for .rtf files and returns
                    ' without waiting. If starting it fails, for example because no program
                    ' handles that action, the exception message is shown instead.
                    Process.Start(New ProcessStartInfo(certificateTempPath) With {.Verb = "Print"})
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Else
                ' Both messages go through MyTranslationManager.tr, so the Italian text is the
                ' lookup key for the translation.
                MsgBox(MyTranslationManager.tr("Nessun certificato disponibile") & " .    ", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            MsgBox(MyTranslationManager.tr("Nessuna transazione selezionata") & " .    ", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

#End Region

End Class
