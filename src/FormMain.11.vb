' Runs the form's periodic device work and the barcode and checksum helpers behind it. A timer
' tick drives the scale display, the connection updates and the scanner-validation output, while
' deviceStatus records where each scale is in a request/reply exchange. Connection status and
' error notifications are marshalled onto the UI thread with BeginInvoke before they touch
' deviceStatus or the status label. Freetext values reach a scale in one of two ways: all of them
' are pulled with "RTALL" and collected by SetDataTransaction, or values looked up from a scanned
' barcode are pushed one at a time by SetDataByCodeReader. Both routes end by requesting a weight
' with GetWeight. Timeouts are counted in timer ticks, found by dividing an interval by
' TimerApplication.Interval.
Imports System.Globalization
Imports System.IO.Ports

Partial Public Class FormMain
    Inherits Form

#Region "AI"
    ''' <summary>
    ''' Returns the row of AIList whose column 0 is a prefix of the barcode, or -1 when no row
    ''' matches. Rows are tested in order and the first match wins, so a shorter identifier placed
    ''' earlier hides a longer one that shares its leading characters.
    ''' </summary>
    Private Function FindAI(ByVal strBarcode As String) As Integer

        Dim indexAI As Integer = -1
        For i As Integer = 0 To AIList.GetLength(0) - 1
            If strBarcode.StartsWith(AIList(i, 0).ToString) Then
                indexAI = i
                Exit For
            End If
        Next
        Return indexAI

    End Function

    ''' <summary>
    ''' Reads the value at the start of strBarcode, up to the length limit held in column 1 of the
    ''' AIList row. Reading stops early at the first control character (code below 32), such as a
    ''' group separator between fields. An empty string gives an empty result.
    ''' </summary>
    Private Function GetAIValue(ByVal strBarcode As String, ByVal AI_ID As Integer) As String

        Dim valueEnd As Integer = AIList(AI_ID, 1)
        If valueEnd > strBarcode.Length Then
            valueEnd = strBarcode.Length
        End If
        Dim j As Integer
        ' When the loop finishes without Exit For, VB leaves j equal to valueEnd, so the whole
        ' allowed length is returned. For example, a limit of 6 on "123456789" returns "123456".
        For j = 0 To valueEnd - 1
            If strBarcode.Chars(j) < Chr(32) Then
                Exit For
            End If
        Next
        Return strBarcode.Substring(0, j)

    End Function

    ''' <summary>
    ''' True only when the last character equals the check digit computed over all the characters
    ''' before it. Strings of length 0 or 1 are rejected. A prefix containing a non-digit makes
    ''' CheckDigit return an empty string, which never equals a one-character string, so such input
    ''' is also rejected.
    ''' </summary>
    Private Function EvaluateCheckDigit(ByVal strBarcode As String) As Boolean

        If strBarcode.Length > 1 AndAlso strBarcode.Substring(strBarcode.Length - 1, 1) = CheckDigit(strBarcode.Substring(0, strBarcode.Length - 1)) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Modulo-10 check digit with weights 3 and 1 alternating from the rightmost digit, the scheme
    ''' used for GTIN/EAN codes. Example: "12" gives 2*3 + 1 = 7; the next multiple of ten is 10, so
    ''' the result is "3".
    ''' </summary>
    Private Function CheckDigit(ByVal strBarcode As String) As String
        Dim newCode As String = String.Empty
        Dim stringLength As Integer = strBarcode.Length
        Dim i As Integer
        Dim sum As Integer = 0
        Dim val As Integer
        For i = 1 To stringLength
            ' A non-digit stops the loop before i reaches stringLength, so newCode stays empty.
            ' Empty input also returns an empty string, because the loop never runs.
            If Not IsNumeric(strBarcode.Substring(stringLength - i, 1)) Then
                Exit For
            End If
            val = CType(strBarcode.Substring(stringLength - i, 1), Integer)
            ' Odd positions, counted from the right starting at 1, take weight 3.
            If i Mod 2 <> 0 Then
                val *= 3
            End If
            sum += val
            If i = stringLength Then
                ' j climbs in steps of ten from 10 to the first multiple of ten that is at least
                ' sum. A sum of 20 therefore gives "0", and a sum of 23 gives "7".
                Dim j As Integer = 10
                While j < sum
                    j += 10
                End While
                newCode = (j - sum).ToString()
            End If
        Next
        Return newCode
    End Function

#End Region

#Region "Connection"

    ''' <summary>
    ''' May be called off the UI thread, so the update is queued on the form's thread with
    ''' BeginInvoke. Exceptions are swallowed, which covers the case where the form has no window
    ''' handle yet or has already been destroyed.
    ''' </summary>
    Private Sub StatusChanging(ByVal device As String, ByVal connection As Integer)

        Try
            BeginInvoke(New StatusChangingDelegate(AddressOf ConnectionStatusChange), New Object() {device, connection})
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Maps the device identifier to a scale slot by its position in the parameter list for the
    ''' active connection mode: 1 uses the serial list and 2 the network list. Any other mode leaves
    ''' the index at -1, so nothing is updated. With duplicate identifiers, only the first position
    ''' is updated.
    ''' </summary>
    Private Sub ConnectionStatusChange(ByVal device As String, ByVal connection As Integer)

        Dim index As Integer = -1
        If connectionMode = 1 Then
            index = deviceParameters(DEVICE_SERIAL).IndexOf(device)
        ElseIf connectionMode = 2 Then
            index = deviceParameters(DEVICE_NETWORK).IndexOf(device)
        End If

        If index >= 0 And index <= 12 Then

            ' Statuses above 5 mark an exchange in progress, such as 6, 7, 9, 10, 11 or 33, so a
            ' connection event does not overwrite them.
            If deviceStatus(index) <= WEIGHT_GOT Then
                deviceStatus(index) = connection
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same marshalling as StatusChanging, for error text shown in the status bar.
    ''' </summary>
    Private Sub ErrorReceiving(ByVal device As String, ByVal message As String)

        Try
            BeginInvoke(New ErrorReceivingDelegate(AddressOf ConnectionErrorRecived), New Object() {device, message})
        Catch
        End Try

    End Sub

    Private Sub ConnectionErrorRecived(ByVal device As String, ByVal message As String)

        LblStatus.Text = MyTranslationManager.tr("Errore") & " " & device & ": " & message

    End Sub

    ''' <summary>
    ''' XOR of all character codes, returned as two uppercase hex digits with the high nibble first.
    ''' Example: "AB" gives 0x41 Xor 0x42 = 0x03, so the result is "03". Only the low byte of the
    ''' XOR is used.
    ''' </summary>
    Public Function CheckSum(ByVal check As String) As String

        Dim sum As Integer = 0
        For i As Integer = 1 To check.Length
            sum = sum Xor Asc(check.Chars(i - 1))
        Next i
        ' Adding 48 turns 0-9 into '0'-'9'. The extra 7 moves the values 10-15 from ':' onward to
        ' 'A'-'F'.
        Dim bytLeft As Integer = CInt(sum And &HF) + 48
        If bytLeft > 57 Then
            bytLeft += 7
        End If
        ' The masked value is a multiple of 16, so the division is exact before CInt. For example,
        ' 0x5A gives 5, which becomes '5'.
        Dim bytLeft1 As Integer = CInt((sum And &HF0) / &H10 + 48)
        If bytLeft1 > 57 Then
            bytLeft1 += 7
        End If

        Return Chr(bytLeft1) & Chr(bytLeft)

    End Function

#End Region

    ''' <summary>
    ''' Counts the characters after the last ',' or '.', so both decimal separators are accepted.
    ''' "12.345" gives 3 and "1,234.5" gives 1. A string with no separator gives 0.
    ''' </summary>
    Private Function CountDecimals(ByVal strWeight As String) As Integer

        Dim count As Integer = 0
        For i As Integer = 0 To strWeight.Length - 1
            If strWeight.Chars(strWeight.Length - 1 - i) = "," Or strWeight.Chars(strWeight.Length - 1 - i) = "." Then
                count = i
                Exit For
            End If
        Next
        Return count

    End Function

    ''' <summary>
    ''' Largest decimal count among the nine scales that are switched on, but never less than 3.
    ''' </summary>
    Public Function GetApplicationDecimals() As Integer

        Dim dec As Integer = 3
        For i As Integer = 0 To 8
            If deviceParameters(DEVICE_STATUS)(i) = DEVICE_ON Then
                If scaleDecimals(i) > dec Then
                    dec = scaleDecimals(i)
                End If
            End If
        Next
        Return dec

    End Function

    ''' <summary>
    ''' Picks the weight request command. "H" is sent only to the master scale and only when
    ''' masterProgram is not positive. Every other case sends "n" or "N", chosen by MemoryExpansion.
    ''' </summary>
    Private Sub GetWeight(ByVal scale As Integer)

        If masterProgram > 0 Or scale <> scaleMaster Then
            If MemoryExpansion Then
                Send(scale, "n", False)
            Else
                Send(scale, "N", False)
            End If
        Else
            Send(scale, "H", False)
        End If

    End Sub

    ''' <summary>
    ''' The status is TRANSACTION_SENDING only while Send runs and is left at TRANSACTION_GETTING
    ''' afterwards, the state in which the reply is expected.
    ''' </summary>
    Private Sub GetTransaction(ByVal scale As Integer)

        deviceStatus(scale) = TRANSACTION_SENDING
        If MemoryExpansion Then
            Send(scale, "m", False)
        Else
            Send(scale, "M", False)
        End If
        deviceStatus(scale) = TRANSACTION_GETTING

    End Sub

    ''' <summary>
    ''' The last of the first ten freetext rows with a non-blank Head decides whether any freetext
    ''' data needs to be fetched. If none is visible, the exchange skips straight to
    ''' DATA_TRANSACTION_GOT, stores the transaction and requests the weight.
    ''' </summary>
    Private Sub GetDataTransaction(ByVal scale As Integer)

        Dim lastVisibleFreetext As Integer = -1
        For i As Integer = 0 To 9
            If DirectCast(FreetextBindingSource(i), DataRowView)("Head").ToString.Trim(New Char() {" "c}) <> String.Empty Then
                lastVisibleFreetext = i
            End If
        Next
        If lastVisibleFreetext >= 0 Then
            deviceStatus(scale) = DATA_TRANSACTION_SENDING
            Dim s As String = "RTALL"
            Send(scale, s, True)
            ' Read timeout in ticks. For example, an interval of 3000 ms with a 100 ms timer gives
            ' 30 ticks. CType rounds any fraction to the nearest integer.
            readTimeout(scale) = CType(READ_INTERVAL / TimerApplication.Interval, Integer)
            deviceStatus(scale) = DATA_TRANSACTION_GETTING
        Else

            deviceStatus(scale) = DATA_TRANSACTION_GOT
            SetTransaction(scale)
            GetWeight(scale)
        End If

    End Sub

    ''' <summary>
    ''' Index of the last freetext field received in unbroken order during the current "RTALL"
    ''' reply. It is reset to -1 when field 1 arrives.
    ''' </summary>
    Private freetextPageCount As Integer

    ''' <summary>
    ''' Parses one tab-separated freetext reply line: a 1-based field number, then two values stored
    ''' at transactionData(scale, index) and (scale, index + 10). Values are stored even when they
    ''' arrive out of order. True is returned only when the fields have arrived consecutively from 1
    ''' up to the last visible freetext. A parse failure, a missing field or an index outside the
    ''' array gives False.
    ''' </summary>
    Private Function SetDataTransaction(ByVal scale As Integer, ByVal str As String) As Boolean

        Try

            str = SetGettingChars(str)
            Dim splitted_str() As String = str.Substring(0, str.Length).Split(vbTab)
            For i As Integer = 0 To splitted_str.Length - 1
                splitted_str(i) = splitted_str(i).TrimStart(New Char() {" "c}).TrimEnd(New Char() {" "c})
            Next

            Dim index As Integer = CType(splitted_str(0), Integer) - 1
            transactionData(scale, index) = splitted_str(1)
            transactionData(scale, index + 10) = splitted_str(2)
            readTimeout(scale) = CType(READ_INTERVAL / TimerApplication.Interval, Integer)
            ' Field 1 restarts the sequence, so a repeated transfer is counted again from the
            ' beginning.
            If index = 0 Then
                freetextPageCount = -1
            End If

            ' A gap or repeat leaves freetextPageCount where it was, so later fields cannot
            ' complete the sequence until field 1 arrives again. Example with the last visible
            ' freetext at 2: fields 1, 2 and 3 set the count to 0, 1 and 2, and only the third
            ' returns True.
            If index = freetextPageCount + 1 Then
                freetextPageCount = index 'si blocca qui fino a che la bilancia non ha trasmesso tutti i dati della transazione freetext
                Dim lastVisibleFreetext As Integer = -1
                For i As Integer = 0 To 9
                    If DirectCast(FreetextBindingSource(i), DataRowView)("Head").ToString.Trim(New Char() {" "c}) <> String.Empty Then
                        lastVisibleFreetext = i
                    End If
                Next
                If index >= lastVisibleFreetext Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Handles a scanned code only when freetextFromBarcode selects one of the ten freetext
    ''' columns. Otherwise, or when nothing is found, the scale goes back to WEIGHT_GOT and a weight
    ''' request is sent.
    ''' </summary>
    Private Sub GetDataByCodeReader(ByVal scale As Integer, ByVal strReceived As String)

        Dim continuesToReadHead As Boolean = False
        If freetextFromBarcode >= 0 And freetextFromBarcode < 10 Then

            continuesToReadHead = True
            ' The text after the first EOT is discarded, and every STX followed by the configured
            ' prefix is removed.
            Dim str As String = strReceived.Substring(0, strReceived.IndexOf(Chr(&H4))) 'rimuove il valore binario EOT(&H4)
            str = str.Replace(Chr(&H2) & barcodePrefix, String.Empty) 'rimuove il prefisso del codice a barre

            Dim strFound As Boolean = False
            ' The barcode field is lenBarcode characters starting at startBarcode. A shorter
            ' string still yields whatever follows startBarcode. For example, "AB 1234 " with
            ' start 2 and length 6 yields "1234" after trimming. A field that is blank after
            ' trimming counts as not found.
            If str.Length >= (startBarcode + lenBarcode) Then
                If str.Substring(startBarcode, lenBarcode).TrimStart(New Char() {" "c}).TrimEnd(New Char() {" "c}) <> String.Empty Then
                    str = str.Substring(startBarcode, lenBarcode).TrimStart(New Char() {" "c}).TrimEnd(New Char() {" "c})
                    strFound = True
                End If
            ElseIf str.Length >= (startBarcode + 1) Then
                If str.Substring(startBarcode, str.Length - startBarcode).TrimStart(New Char() {" "c}).TrimEnd(New Char() {" "c}) <> String.Empty Then
                    str = str.Substring(startBarcode, str.Length - startBarcode).TrimStart(New Char() {" "c}).TrimEnd(New Char() {" "c})
                    strFound = True
                End If
            End If

            If strFound Then

                Dim bindSrc As New BindingSource(DataSetMain, "Transactions")
                bindSrc.SuspendBinding()
                ' The column name is two-digit and 1-based, so index 0 selects "Freetext01".
                Dim nameFree As String = "Freetext" & (freetextFromBarcode + 1).ToString.PadLeft(2, "0"c)
                ' Single quotes are doubled so the code can be placed inside the filter's string
                ' literal.
                bindSrc.Filter = nameFree & " LIKE '" & str.Replace("'", "''") & "'"
                bindSrc.ResumeBinding()

                If bindSrc.Count > 0 Then

                    Dim rwr As DataRowView = DirectCast(bindSrc.Item(0), DataRowView)

                    ' All ten freetext values of the first matching transaction are copied into
                    ' slots 10-19, the slots that SetDataByCodeReader sends from.
                    For i As Integer = 0 To 9
                        Dim strValue As String = rwr("Freetext" & (i + 1).ToString.PadLeft(2, "0"c)).ToString
                        transactionData(scale, i + 10) = strValue
                    Next

                    SetDataByCodeReader(scale, 0)

                Else
                    continuesToReadHead = False

                End If

            Else
                continuesToReadHead = False
            End If

        Else
            continuesToReadHead = False
        End If

        If Not continuesToReadHead Then 'set weight data
            deviceStatus(scale) = WEIGHT_GOT
            GetWeight(scale)
        End If

    End Sub

    ''' <summary>
    ''' Sends one freetext value to the scale per call, starting from field index id. The index
    ''' equal to modeFromFreetext is skipped once. When id is past the last visible freetext, the
    ''' exchange finishes by requesting the weight.
    ''' </summary>
    Private Sub SetDataByCodeReader(ByVal scale As Integer, ByVal id As Integer)

        Dim lastVisibleFreetext As Integer = -1
        For i As Integer = 0 To 9
            If DirectCast(FreetextBindingSource(i), DataRowView)("Head").ToString.Trim(New Char() {" "c}) <> String.Empty Then
                lastVisibleFreetext = i
            End If
        Next

        If modeFromFreetext = id Then
            id += 1
        End If
        readTimeout(scale) = CType(READ_INTERVAL / TimerApplication.Interval, Integer)
        If id <= lastVisibleFreetext Then
            ' Frame "ST", then the 1-based field number in three digits, then the value. For
            ' example, id 2 with value "ABC" gives "ST003ABC".
            Dim s As String = "ST" & (id + 1).ToString.PadLeft(3, "0"c) & transactionData(scale, id + 10)
            deviceStatus(scale) = BARCODE_SENDING
            Send(scale, s, True)
            ' Records which field is waiting for an answer, so a timeout can be tied to it.
            idForTimeOut(scale) = id
        Else
            deviceStatus(scale) = WEIGHT_GOT
            GetWeight(scale)
        End If

    End Sub

    ''' <summary>
    ''' When validation by scanner is on, each tick sends one five-byte frame: header 0x80, two
    ''' nibble bytes, checksum and EOT. Each counter above zero sets its bit in the frame and is
    ''' decremented once, so a count of n keeps that bit set for n successive ticks. When validation
    ''' is off, the counters are reset so nothing accumulates.
    ''' </summary>
    Private Sub ScannerValidationManagement()

        If scannerRemoteValidation = 2 Then 'la lettura conferma con scanner

            Try

                Dim listOfStrings As New List(Of String)

                ' Position in this list equals the value of the four-bit pattern, so IndexOf turns
                ' a string such as "1010" into 10.
                Dim sequence As IEnumerable(Of String) = {"0000", "0001", "0010", "0011", "0100", "0101", "0110", "0111",
               "1000", "1001", "1010", "1011", "1100", "1101", "1110", "1111"}

                listOfStrings.AddRange(sequence)

                Dim validationMsg01 As String = String.Empty
                Dim validationMsg02 As String = String.Empty

                ' Counters are read from the last to the first. With eight counters, entries 7-4
                ' build the first nibble and entries 3-0 the second, each left to right.
                For i As Integer = 0 To scannerValidationCounter.Length - 1
                    If i < scannerValidationCounter.Length / 2 Then
                        If scannerValidationCounter(scannerValidationCounter.Length - 1 - i) > 0 Then
                            validationMsg01 += "1"
                            scannerValidationCounter(scannerValidationCounter.Length - 1 - i) -= 1
                        Else
                            validationMsg01 += "0"
                        End If
                    Else
                        If scannerValidationCounter(scannerValidationCounter.Length - 1 - i) > 0 Then
                            validationMsg02 += "1"
                            scannerValidationCounter(scannerValidationCounter.Length - 1 - i) -= 1
                        Else
                            validationMsg02 += "0"
                        End If
                    End If
                Next

                Dim bytHead As Byte = &H80
                ' The nibble plus 0x30 gives a byte from 0x30 to 0x3F. For example, a first nibble
                ' "1000" gives 0x38 and a second nibble "0001" gives 0x31.
                Dim bytParz01 As Byte = listOfStrings.IndexOf(validationMsg01) + &H30
                Dim bytParz02 As Byte = listOfStrings.IndexOf(validationMsg02) + &H30
                Dim bytSum As Byte = bytHead
                bytSum += bytParz01
                bytSum += bytParz02
                ' The checksum makes the header and both data bytes sum to 0xFF. Continuing the
                ' example, 0x80 + 0x38 + 0x31 = 0xE9, so the checksum is 0x16. The largest
                ' possible sum is 0xFE, which still fits in a Byte.
                Dim bytChecksum As Byte = CByte(&HFF - bytSum)
                Dim bytClose As Byte = &H4

                Dim byMessage() As Byte = {bytHead, bytParz01, bytParz02, bytChecksum, bytClose}

                ' A changed port name in the settings closes the old port first, because PortName
                ' cannot be changed while the port is open.
                If SerialPortValidation.PortName <> scannerValidationPort Then

                    If SerialPortValidation.IsOpen Then

                        SerialPortValidation.Close()

                    End If

                    SerialPortValidation.PortName = scannerValidationPort

                End If

                If Not SerialPortValidation.IsOpen Then

                    SerialPortValidation.Open()

                End If

                SerialPortValidation.Write(byMessage, 0, byMessage.Length)

            Catch ex As Exception
                LblStatus.Text = MyTranslationManager.tr("Errore nel dispositivo di conferma lettura") & " ...   " & ex.Message
            End Try

        Else

            ' Eight counters, matching the two four-bit halves of the frame.
            scannerValidationCounter = New Integer(7) {}


        End If

    End Sub

    ''' <summary>
    ''' Drives all periodic work. Counters elsewhere that are measured in ticks rely on this handler
    ''' running once per TimerApplication interval.
    ''' </summary>
    Private Sub TimerApplication_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerApplication.Tick

        ScrollManagement()
        ScaleManagement()
        ConnectionManagement()
        ScannerValidationManagement()
        VisualTransactions()
        SetFormPesateControls()
        AutoSyncControl()
        ' timeoutMsgStatus keeps a status message visible for that many ticks before the label
        ' returns to "Pronto...".
        If timeoutMsgStatus <= 0 Then
            LblStatus.Text = "Pronto..."
        Else
            timeoutMsgStatus -= 1
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the nine scale summaries and the detail panel of the current scale on every tick.
    ''' Names fall back to the translated word plus the scale number.
    ''' </summary>
    Private Sub ScaleManagement()

        ' A copy of the current culture with no group separator, so weights print like "1234,500"
        ' rather than "1.234,500".
        Dim info As NumberFormatInfo = New CultureInfo(CultureInfo.CurrentCulture.Name, False).NumberFormat
        info.NumberGroupSeparator = String.Empty

        If deviceParameters(DEVICE_NAME)(0) <> String.Empty Then
            LblNameScale1.Text = deviceParameters(DEVICE_NAME)(0)
            ConnectScale1MenuStrip.Text = deviceParameters(DEVICE_NAME)(0)
        Else
            LblNameScale1.Text = MyTranslationManager.tr("Bilancia") & " 1"
            ConnectScale1MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 1"
        End If

        ' The connect menu item appears only for scales that are not switched on. The net weight
        ' is shown only when the status is above 2, and "OFF " is shown otherwise.
        If deviceParameters(DEVICE_STATUS)(0) = DEVICE_ON Then
            If deviceStatus(0) > 2 Then
                LblNetScale1.Text = scaleNet(0).ToString("N" & scaleDecimals(0).ToString, info)
            Else
                LblNetScale1.Text = "OFF "
            End If
            ConnectScale1MenuStrip.Visible = False
        Else
            ConnectScale1MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(1) <> String.Empty Then
            LblNameScale2.Text = deviceParameters(DEVICE_NAME)(1)
            ConnectScale2MenuStrip.Text = deviceParameters(DEVICE_NAME)(1)
        Else
            LblNameScale2.Text = MyTranslationManager.tr("Bilancia") & " 2"
            ConnectScale2MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 2"
        End If

        If deviceParameters(DEVICE_STATUS)(1) = DEVICE_ON Then
            If deviceStatus(1) > 2 Then
                LblNetScale2.Text = scaleNet(1).ToString("N" & scaleDecimals(1).ToString, info)
            Else
                LblNetScale2.Text = "OFF "
            End If
            ConnectScale2MenuStrip.Visible = False
        Else
            ConnectScale2MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(2) <> String.Empty Then
            LblNameScale3.Text = deviceParameters(DEVICE_NAME)(2)
            ConnectScale3MenuStrip.Text = deviceParameters(DEVICE_NAME)(2)
        Else
            LblNameScale3.Text = MyTranslationManager.tr("Bilancia") & " 3"
            ConnectScale3MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 3"
        End If

        If deviceParameters(DEVICE_STATUS)(2) = DEVICE_ON Then
            If deviceStatus(2) > 2 Then
                LblNetScale3.Text = scaleNet(2).ToString("N" & scaleDecimals(2).ToString, info)
            Else
                LblNetScale3.Text = "OFF "
            End If
            ConnectScale3MenuStrip.Visible = False
        Else
            ConnectScale3MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(3) <> String.Empty Then
            LblNameScale4.Text = deviceParameters(DEVICE_NAME)(3)
            ConnectScale4MenuStrip.Text = deviceParameters(DEVICE_NAME)(3)
        Else
            LblNameScale4.Text = MyTranslationManager.tr("Bilancia") & " 4"
            ConnectScale4MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 4"
        End If

        If deviceParameters(DEVICE_STATUS)(3) = DEVICE_ON Then
            If deviceStatus(3) > 2 Then
                LblNetScale4.Text = scaleNet(3).ToString("N" & scaleDecimals(3).ToString, info)
            Else
                LblNetScale4.Text = "OFF "
            End If
            ConnectScale4MenuStrip.Visible = False
        Else
            ConnectScale4MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(4) <> String.Empty Then
            LblNameScale5.Text = deviceParameters(DEVICE_NAME)(4)
            ConnectScale5MenuStrip.Text = deviceParameters(DEVICE_NAME)(4)
        Else
            LblNameScale5.Text = MyTranslationManager.tr("Bilancia") & " 5"
            ConnectScale5MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 5"
        End If

        If deviceParameters(DEVICE_STATUS)(4) = DEVICE_ON Then
            If deviceStatus(4) > 2 Then
                LblNetScale5.Text = scaleNet(4).ToString("N" & scaleDecimals(4).ToString, info)
            Else
                LblNetScale5.Text = "OFF "
            End If
            ConnectScale5MenuStrip.Visible = False
        Else
            ConnectScale5MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(5) <> String.Empty Then
            LblNameScale6.Text = deviceParameters(DEVICE_NAME)(5)
            ConnectScale6MenuStrip.Text = deviceParameters(DEVICE_NAME)(5)
        Else
            LblNameScale6.Text = MyTranslationManager.tr("Bilancia") & " 6"
            ConnectScale6MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 6"
        End If

        If deviceParameters(DEVICE_STATUS)(5) = DEVICE_ON Then
            If deviceStatus(5) > 2 Then
                LblNetScale6.Text = scaleNet(5).ToString("N" & scaleDecimals(5).ToString, info)
            Else
                LblNetScale6.Text = "OFF "
            End If
            ConnectScale6MenuStrip.Visible = False
        Else
            ConnectScale6MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(6) <> String.Empty Then
            LblNameScale7.Text = deviceParameters(DEVICE_NAME)(6)
            ConnectScale7MenuStrip.Text = deviceParameters(DEVICE_NAME)(6)
        Else
            LblNameScale7.Text = MyTranslationManager.tr("Bilancia") & " 7"
            ConnectScale7MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 7"
        End If

        If deviceParameters(DEVICE_STATUS)(6) = DEVICE_ON Then
            If deviceStatus(6) > 2 Then
                LblNetScale7.Text = scaleNet(6).ToString("N" & scaleDecimals(6).ToString, info)
            Else
                LblNetScale7.Text = "OFF "
            End If
            ConnectScale7MenuStrip.Visible = False
        Else
            ConnectScale7MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(7) <> String.Empty Then
            LblNameScale8.Text = deviceParameters(DEVICE_NAME)(7)
            ConnectScale8MenuStrip.Text = deviceParameters(DEVICE_NAME)(7)
        Else
            LblNameScale8.Text = MyTranslationManager.tr("Bilancia") & " 8"
            ConnectScale8MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 8"
        End If

        If deviceParameters(DEVICE_STATUS)(7) = DEVICE_ON Then
            If deviceStatus(7) > 2 Then
                LblNetScale8.Text = scaleNet(7).ToString("N" & scaleDecimals(7).ToString, info)
            Else
                LblNetScale8.Text = "OFF "
            End If
            ConnectScale8MenuStrip.Visible = False
        Else
            ConnectScale8MenuStrip.Visible = True
        End If

        If deviceParameters(DEVICE_NAME)(8) <> String.Empty Then
            LblNameScale9.Text = deviceParameters(DEVICE_NAME)(8)
            ConnectScale9MenuStrip.Text = deviceParameters(DEVICE_NAME)(8)
        Else
            LblNameScale9.Text = MyTranslationManager.tr("Bilancia") & " 9"
            ConnectScale9MenuStrip.Text = MyTranslationManager.tr("Bilancia") & " 9"
        End If

        If deviceParameters(DEVICE_STATUS)(8) = DEVICE_ON Then
            If deviceStatus(8) > 2 Then
                LblNetScale9.Text = scaleNet(8).ToString("N" & scaleDecimals(8).ToString, info)
            Else
                LblNetScale9.Text = "OFF "
            End If
            ConnectScale9MenuStrip.Visible = False
        Else
            ConnectScale9MenuStrip.Visible = True
        End If
        ' The parent menu is visible whenever it has any drop-down items.
        If ConnectScaleMenuStrip.HasDropDownItems Then
            ConnectScaleMenuStrip.Visible = True
        Else
            ConnectScaleMenuStrip.Visible = False
        End If

        If currentScale >= 0 Then

            If deviceParameters(DEVICE_NAME)(currentScale) <> String.Empty Then
                LblNameScale.Text = deviceParameters(DEVICE_NAME)(currentScale)
            Else
                LblNameScale.Text = MyTranslationManager.tr("Bilancia") & " " & (currentScale + 1)
            End If

            If deviceStatus(currentScale) > CONNECTED Then
                LblNetScale.Text = scaleNet(currentScale).ToString("N" & scaleDecimals(currentScale), info)
                LblTareScale.Text = scaleTare(currentScale).ToString("N" & scaleDecimals(currentScale), info)
                ' With ScaleProgram 1, price takes the scale's decimals and amount takes none.
                ' Otherwise both take two decimals.
                If ScaleProgram = 1 Then
                    LblPriceScale.Text = scalePrice(currentScale).ToString("N" & scaleDecimals(currentScale), info)
                    LblAmountScale.Text = scaleAmount(currentScale).ToString("N0", info)
                Else
                    LblPriceScale.Text = scalePrice(currentScale).ToString("N2", info)
                    LblAmountScale.Text = scaleAmount(currentScale).ToString("N2", info)
                End If
                'converte il valore post virgola in integer e poi lo utilizza per recuperare il prodotto in relazione
                Dim i As Integer = CType(scaleIdProduct(currentScale), Integer)
                Dim j As Integer = CType(scaleIdCustomer(currentScale), Integer)
                ' The converted ids are used as positions in the binding sources, not as keys, so
                ' the names shown follow the sources' current order and filter.
                Dim rwrP As DataRowView = DirectCast(ProductsBindingSource(i), DataRowView)
                Dim rwrC As DataRowView = DirectCast(CustomersBindingSource(j), DataRowView)
                LblProductScale.Text = rwrP("Name").ToString
                LblCustomerScale.Text = rwrC("Name").ToString

                If scaleStable(currentScale) Then
                    LblStable.Text = MyTranslationManager.tr("STABILE")
                Else
                    LblStable.Text = MyTranslationManager.tr("INSTABILE")
                End If
            Else
                LblNetScale.Text = "OFF      "
                LblTareScale.Text = "- - - -"
                LblPriceScale.Text = "- - - -"
                LblAmountScale.Text = "- - - - -"
                LblProductScale.Text = UtilityFunctions.NESSUNO
                LblCustomerScale.Text = UtilityFunctions.NESSUNO
                LblStable.Text = String.Empty
            End If
        End If

    End Sub

    ''' <summary>
    ''' Counts down in ticks and starts a background reload only when FormPesate and FormArchivio
    ''' have nothing unsaved. If they are unsaved, the timer is not rearmed, so the check is
    ''' repeated on every tick until they are saved.
    ''' </summary>
    Private Sub AutofillManagement()

        If remoteDatabaseEnabled Then
            If timeoutAutoFillDatabase <= 0 Then
                If FormPesate.Saved And FormArchivio.Saved Then
                    Dim loadFreeAndAnDOnly As Boolean = False
                    ' Starting from 0, ten runs pass False and the eleventh passes True and resets
                    ' the count, so the full reload happens on every eleventh run.
                    If countAutofill >= 10 Then
                        loadFreeAndAnDOnly = True
                        countAutofill = 0
                    Else
                        countAutofill += 1
                    End If
                    FillDatabaseBackgroundWorker.RunWorkerAsync(loadFreeAndAnDOnly)
                    timeoutAutoFillDatabase = CType(AUTOFILL_INTERVAL / TimerApplication.Interval, Integer)
                End If
            Else
                timeoutAutoFillDatabase -= 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the toolbar of FormPesate in step with the user's rights and edit state. Add and
    ''' delete need a grid that is not read-only, and delete also needs at least one transaction.
    ''' Save and undo are enabled only while there are unsaved changes. Non-admin users get every
    ''' button disabled.
    ''' </summary>
    Private Sub SetFormPesateControls()

        If adminUser Then
            FormPesate.EnableEditToolStrip.Enabled = True
            If FormPesate.DataGridTransactions.ReadOnly Then
                FormPesate.AddToolStrip.Enabled = False
                FormPesate.DeleteToolStrip.Enabled = False
            Else
                FormPesate.AddToolStrip.Enabled = True
                If TransactionsBindingSource.Count > 0 Then
                    FormPesate.DeleteToolStrip.Enabled = True
                Else
                    FormPesate.DeleteToolStrip.Enabled = False
                End If
            End If
            If FormPesate.Saved Then
                FormPesate.SaveToolStrip.Enabled = False
                FormPesate.UndoToolStrip.Enabled = False
            Else
                FormPesate.SaveToolStrip.Enabled = True
                FormPesate.UndoToolStrip.Enabled = True
            End If
        Else
            FormPesate.AddToolStrip.Enabled = False
            FormPesate.DeleteToolStrip.Enabled = False
            FormPesate.SaveToolStrip.Enabled = False
            FormPesate.UndoToolStrip.Enabled = False
            FormPesate.EnableEditToolStrip.Enabled = False
        End If

        ' Moves the date picker's upper limit forward when the day changes. The comparison avoids
        ' resetting the property on every tick.
        If FormPesate.DateTimeDate.MaxDate <> Now.Date Then
            FormPesate.DateTimeDate.MaxDate = Now.Date
        End If

    End Sub

#Region "BACKGROUND WORKERS"

    ''' <summary>
    ''' Runs on the worker thread. Devices are reloaded on every run, and the other four tables only
    ''' when the argument is True.
    ''' </summary>
    Private Sub FillDatabaseBackgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles FillDatabaseBackgroundWorker.DoWork

        Try
            DevicesTableAdapter.Fill(DataSetMain.Devices)
            If CType(e.Argument, Boolean) Then
                FreetextTableAdapter.Fill(DataSetMain.Freetext)
                CategoriesTableAdapter.Fill(DataSetMain.Categories)
                CustomersTableAdapter.Fill(DataSetMain.Customers)
                ProductsTableAdapter.Fill(DataSetMain.Products)
            End If
        Catch ex As Exception
            ' The label belongs to the UI thread, so the error text is posted there with
            ' BeginInvoke instead of being set directly.
            BeginInvoke(New MethodInvoker(Sub() LblStatus.Text = MyTranslationManager.tr("Impossibile accedere al database") & " !"))
        End Try

    End Sub


#End Region

End Class
