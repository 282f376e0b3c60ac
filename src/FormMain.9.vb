' Keeps the form's scales and code scanners connected and drives the framed exchange with them. A
' repeated pass in ConnectionManagement reconnects scanners. For each enabled scale whose
' readTimeout countdown has run out, it repeats the request that fits that scale's deviceStatus.
' Send frames outgoing data, opens the port when needed and restarts the countdown. Receiving
' passes incoming text to the form's thread, where ConnectionDataReceived buffers it per device in
' rxBuffer, cuts it into STX…EOT frames, verifies checksums, stores weights and archive records,
' and moves deviceStatus forward before issuing the next request. Indices 0 to 8 are scales and 9
' to 12 are scanners, and connectionMode picks network (2) or serial (1) ports for both.
Imports System.IO.Ports

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ' Scale Params

    ' Table for recording the last barcodes read
    Private d() As LastBarcodeClass

#Region "Device Management"
    ''' <summary>
    ''' This function verifies the connection state of the devices.
    ''' It tries to reinitialize every communication port that is not already in use
    ''' </summary>
    Private Sub ConnectionManagement()

        ' Verifies the connection of each scanner
        For scanner As Integer = 9 To 12
            ' Slots 9 to 12 are the scanner slots. ConnectionDataReceived uses the same split and
            ' sends any index above 8 to ScannerDataReceived.
            VerifyScannerStatus(scanner)
        Next

        ' For each scale in the ranking
        For scale As Integer = 0 To 8
            ' If the scale is enabled
            If deviceParameters(DEVICE_STATUS)(scale) = DEVICE_ON Then
                ' If the scale is not in transaction, verifies status
                If deviceStatus(scale) <= WEIGHT_GETTING Then
                    ' If is time for first weight acquisition
                    If readTimeout(scale) <= 0 Then
                        ' A status at or below WEIGHT_GETTING whose countdown has expired is reset
                        ' to DISCONNECTED, and the weight request is sent again.
                        deviceStatus(scale) = DISCONNECTED
                        Me.GetWeight(scale)
                    End If
                ElseIf deviceStatus(scale) <= WEIGHT_GOT Then
                    ' If is time to ask whether self-inizialization is completed
                    If readTimeout(scale) <= 0 Then
                        ' A status above WEIGHT_GETTING but not above WEIGHT_GOT moves back to
                        ' WEIGHT_GETTING when its countdown expires, and the weight request is
                        ' repeated.
                        deviceStatus(scale) = WEIGHT_GETTING
                        Me.GetWeight(scale)
                    End If
                Else
                    ' If is time to retry
                    If readTimeout(scale) <= 0 Then
                        ' The ElseIf chain is tested in order and uses upper bounds, so a status
                        ' falls into the first band whose bound it does not exceed. This relies on
                        ' the constants increasing from TRANSACTION_GETTING to
                        ' DATA_TRANSACTION_GOT. Archive transfer states are matched by equality
                        ' instead, and they resume the write or read at the id held in
                        ' idForTimeOut.
                        If deviceStatus(scale) <= TRANSACTION_GETTING Then
                            ' If must acquire a new weight
                            Me.GetWeight(scale)
                        ElseIf deviceStatus(scale) <= TRANSACTION_GOT Then
                            ' If must send header
                            Me.GetWeight(scale)
                        ElseIf deviceStatus(scale) <= DATA_TRANSACTION_GETTING Then
                            ' If must receive confirmation header sent
                            Me.GetWeight(scale)
                        ElseIf deviceStatus(scale) <= DATA_TRANSACTION_GOT Then
                            ' If must send detail
                            Me.GetWeight(scale)
                        ElseIf deviceStatus(scale) = BARCODE_GOT Then
                            ' If a code read by the code reader has been received
                            Me.GetWeight(scale)
                        ElseIf If(deviceStatus(scale) = PRODUCT_SENDING Or deviceStatus(scale) = DESCRIPTION_SENDING _
                                        Or deviceStatus(scale) = PRODUCT_SENT Or deviceStatus(scale) = DESCRIPTION_SENT, True, False) Then
                            ' If must send product or product description
                            Me.WriteProduct(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = CUSTOMER_SENDING Or deviceStatus(scale) = CUSTOMER_SENT, True, False) Then
                            ' If must send customer
                            Me.WriteCustomer(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = CATEGORY_SENDING Or deviceStatus(scale) = CATEGORY_SENT, True, False) Then
                            ' If must send category
                            Me.WriteCategory(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = FREETXT_SENDING Or deviceStatus(scale) = FREETXT_SENT, True, False) Then
                            ' If must send free text
                            Me.WriteFreetext(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = BARCODE_SENDING Or deviceStatus(scale) = BARCODE_SENT, True, False) Then
                            ' If must send code read by the code reader
                            Me.SetDataByCodeReader(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = PRODUCT_GETTING Or deviceStatus(scale) = DESCRIPTION_GETTING _
                                        Or deviceStatus(scale) = PRODUCT_GOT Or deviceStatus(scale) = DESCRIPTION_GOT, True, False) Then
                            ' If must get the product or product description
                            Me.GetProduct(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = CUSTOMER_GETTING Or deviceStatus(scale) = CUSTOMER_GOT, True, False) Then
                            ' If must get the customer
                            Me.GetCustomer(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = CATEGORY_GETTING Or deviceStatus(scale) = CATEGORY_GOT, True, False) Then
                            ' If must get the category
                            Me.GetCategory(scale, idForTimeOut(scale))
                        ElseIf If(deviceStatus(scale) = FREETXT_GETTING Or deviceStatus(scale) = FREETXT_GOT, True, False) Then
                            ' If must get the free text
                            Me.GetFreetext(scale, idForTimeOut(scale))
                        Else
                            ' Any other status whose countdown expired ends a running archive
                            ' transfer through CloseDataTransfer. When DataTransfer is not set,
                            ' nothing happens for that scale.
                            If DataTransfer Then CloseDataTransfer()
                        End If
                    End If
                End If
            End If
            ' Every scale slot is decremented on each call, enabled or not, so readTimeout counts
            ' calls of this method. It keeps going below zero until Send, or a barcode or
            ' transaction reply, sets it again to READ_INTERVAL / TimerApplication.Interval.
            readTimeout(scale) -= 1
        Next

    End Sub

    ''' <summary>
    ''' This function verifies the state of the communication port for a specific scanner.
    ''' It tries to reinit the port if the port is not already alive
    ''' </summary>
    Private Sub VerifyScannerStatus(scanner As Integer)

        ' If the device is disabled, closes communication port and skips the diagnosis
        If deviceParameters(DEVICE_STATUS)(scanner) = DEVICE_ON Then
            ' If device is in a connection phase
            If deviceStatus(scanner) < CONNECTING Then
                ' Only a scanner whose status is below CONNECTING gets a connect attempt. A
                ' connectionMode of 2 uses networkPort and 1 uses serialPort; any other value
                ' leaves the port untouched.
                If connectionMode = 2 Then
                    ' If needed, disconnects the device and closes the communication port
                    ' If the network is available, initializes the device communication port
                    If My.Computer.Network.IsAvailable Then
                        ' The configured address for this slot is compared with the address the
                        ' port is bound to. An open port (Status above zero) bound elsewhere is
                        ' closed first, so Connect can bind the new address.
                        Dim deviceSerialPort As String = deviceParameters(DEVICE_NETWORK)(scanner)
                        If deviceSerialPort <> networkPort(scanner).CurrentAddress Then
                            If networkPort(scanner).Status > 0 Then networkPort(scanner).Disconnect()
                        End If
                        ' Scanner readings end with a carriage return, while Send sets scale ports
                        ' to end at Chr(4). EndOfString is therefore set again before every
                        ' connect.
                        networkPort(scanner).EndOfString = ControlChars.Cr
                        ' Connect is called on every check while the status stays below
                        ' CONNECTING, using the shared udpPort and networkMode.
                        networkPort(scanner).Connect(deviceSerialPort, udpPort, networkMode)
                    Else
                        ' Without a network nothing is opened and the status label asks the
                        ' operator to check the connection. The next pass tries again.
                        LblStatus.Text = tr("Verificare la connessione.  Sistema non connesso alla rete locale") & "..."
                    End If
                ElseIf connectionMode = 1 Then
                    ' If needed, disconnects the device and closes the communication port
                    ' Sets the communication parameters and tries to init the serial port
                    Dim deviceSerialPort As String = deviceParameters(DEVICE_SERIAL)(scanner)
                    ' This follows the same rebinding rule as the network branch: a port open
                    ' under another name is closed before reconnecting.
                    If serialPort(scanner).CurrentPort <> deviceSerialPort Then
                        If serialPort(scanner).Status > 0 Then serialPort(scanner).Disconnect()
                    End If
                    serialPort(scanner).EndOfString = ControlChars.Cr
                    ' Scanners use 9600 baud, no parity, 8 data bits, one stop bit and no
                    ' handshake. Send uses the same settings for scales.
                    serialPort(scanner).Connect(deviceSerialPort, 9600, Parity.None, 8, StopBits.One, Handshake.None, 1000)
                End If
            End If
        Else
            ' If the device is disconnected, closes the port if needed and set the device status to empty
            If connectionMode = 2 Then
                ' A disabled scanner has its open port closed, whichever mode is active, and its
                ' status forced to DISCONNECTED below.
                If networkPort(scanner).Status > 0 Then networkPort(scanner).Disconnect()
            ElseIf connectionMode = 1 Then
                If serialPort(scanner).Status > 0 Then serialPort(scanner).Disconnect()
            End If
            deviceStatus(scanner) = DISCONNECTED
        End If
    End Sub

    ''' <summary>
    ''' This function sends a frame of data to a device
    ''' </summary>
    ''' <param name="scale">The device index</param>
    ''' <param name="data">The data to be sent</param>
    ''' <param name="addChecksum">True to append the checksum to the data</param>
    Private Sub Send(scale As Integer, data As String, addChecksum As Boolean)
        ' When data is empty, no frame is built or written, but the countdown at the end of this
        ' method is still restarted.
        Dim frame As String = String.Empty

        If data.Length > 0 Then
            ' Characters are mapped before the checksum is computed, so the checksum covers
            ' exactly the text that is sent. This matches the check done on replies in
            ' ConnectionDataReceived.
            data = SetSendingChars(data)
            If addChecksum Then
                Dim checksumValue As String = CheckSum(data)
                ' With a checksum the frame reads STX, data, ETX (Chr(3)), checksum, EOT. The
                ' receiving side reads two checksum characters, so five data characters make a
                ' ten-character frame with the checksum at indices 7 and 8.
                data = data & Chr(3) & checksumValue
            End If
            ' Chr(2) and Chr(4) delimit every frame, and ConnectionDataReceived splits replies on
            ' the same two characters.
            frame = Chr(2) & data & Chr(4)
            If connectionMode = 2 Then
                If My.Computer.Network.IsAvailable Then
                    Dim deviceAddress As String = deviceParameters(DEVICE_NETWORK)(scale)
                    ' If the configured address differs from the one the port is bound to, an open
                    ' port is closed so the next step reconnects it to the new address.
                    If deviceAddress <> networkPort(scale).CurrentAddress Then
                        If networkPort(scale).Status > 0 Then networkPort(scale).Disconnect()
                    End If
                    ' The port is opened only when its Status is zero. EOT is set as the
                    ' end-of-string marker, so scale replies are cut at the frame end.
                    If networkPort(scale).Status = 0 Then
                        networkPort(scale).EndOfString = Chr(4)
                        networkPort(scale).Connect(deviceAddress, udpPort, networkMode)
                    End If
                    networkPort(scale).Write(frame)
                Else
                    ' Without a network the frame is not written, and the label reports the
                    ' missing connection. The countdown below still restarts, so
                    ' ConnectionManagement retries later.
                    LblStatus.Text = tr("Verificare la connessione.  Sistema non connesso alla rete locale") & "..."
                End If
            ElseIf connectionMode = 1 Then
                Dim deviceSerialPort As String = deviceParameters(DEVICE_SERIAL)(scale)
                ' A port open under a different name than the configured one is closed, then
                ' reopened below with the scale's serial settings.
                If serialPort(scale).CurrentPort <> deviceSerialPort Then
                    If serialPort(scale).Status > 0 Then serialPort(scale).Disconnect()
                End If
                If serialPort(scale).Status = 0 Then
                    serialPort(scale).EndOfString = Chr(4)
                    serialPort(scale).Connect(deviceSerialPort, 9600, Parity.None, 8, StopBits.One, Handshake.None, 1000)
                End If
                serialPort(scale).Write(frame)
            End If
        End If
        ' Every call restarts the countdown measured in calls of ConnectionManagement. For
        ' example, a READ_INTERVAL of 1000 and a TimerApplication.Interval of 250 give 4, and
        ' ConnectionManagement subtracts one per call before retrying.
        readTimeout(scale) = READ_INTERVAL / TimerApplication.Interval
    End Sub

    ''' <summary>
    ''' This function replaces the characters that are not supported correctly by the receiver device
    ''' </summary>
    ''' <param name="data">The string to be checked</param>
    ''' <returns>The same string safe for the device receiver</returns>
    Private Function SetSendingChars(data As String) As String
        Dim stringToCheck As String = data

        ' Remove followed by Insert swaps one character for one space, so the string length and
        ' the loop bound computed before the loop stay valid.
        For idx As Integer = 0 To stringToCheck.Length - 1
            ' Every character at or above Chr(127) becomes a space, except € and °. The ° is kept
            ' here only so the next step can turn it into ~.
            If stringToCheck(idx) >= Chr(127) And _
               stringToCheck(idx) <> "€" And _
               stringToCheck(idx) <> "°" Then
                stringToCheck = stringToCheck.Remove(idx, 1)
                stringToCheck = stringToCheck.Insert(idx, " ")
            End If
        Next
        ' The ' and ° symbols are not supported correctly by the receiver device
        stringToCheck = stringToCheck.Replace("'", "|")
        ' Apostrophes go out as | and ° goes out as ~. SetGettingChars applies the reverse mapping
        ' to replies, so a literal | or ~ in sent text comes back as ' or °.
        stringToCheck = stringToCheck.Replace("°", "~")
        Return stringToCheck
    End Function

    ''' <summary>
    ''' This function restores the characters received from the device
    ''' </summary>
    ''' <param name="data">The string to be checked</param>
    ''' <returns>The string with the original characters restored</returns>
    Private Function SetGettingChars(data As String) As String
        Dim stringToCheck As String = data

        For idx As Integer = 0 To stringToCheck.Length - 1
            ' This is the same filter as on sending, except that ø is also kept, so it survives in
            ' received text.
            If stringToCheck(idx) >= Chr(127) And _
               stringToCheck(idx) <> "€" And _
               stringToCheck(idx) <> "°" And _
               stringToCheck(idx) <> "ø" Then
                stringToCheck = stringToCheck.Remove(idx, 1)
                stringToCheck = stringToCheck.Insert(idx, " ")
            End If
        Next
        ' The ' and ° symbols are not supported correctly by the receiver device
        stringToCheck = stringToCheck.Replace("|", "'")
        stringToCheck = stringToCheck.Replace("~", "°")
        Return stringToCheck
    End Function

#End Region

#Region "Serial communication"
    ''' <summary>
    ''' This function passes the readings to the user interface thread
    ''' </summary>
    ''' <param name="device">The device port</param>
    ''' <param name="data">The string read from the device</param>
    Private Sub Receiving(device As String, data As String)
        ' BeginInvoke queues ConnectionDataReceived on the thread that owns the form and returns
        ' at once. The port's callback does not wait for parsing, and the buffer, status and label
        ' updates happen on the form's thread.
        Me.BeginInvoke(New ReceivingDelegate(AddressOf ConnectionDataReceived), device, data)
    End Sub

    ''' <summary>
    ''' This function processes the data received from the device
    ''' </summary>
    ''' <param name="devicePort">The port or address of the device</param>
    ''' <param name="data">The string of data read by the port</param>
    Private Sub ConnectionDataReceived(devicePort As String, data As String)

        ' The index stays -1 when connectionMode is neither 1 nor 2 or the port is not in the
        ' configured list. Such data falls through every test below and is ignored.
        Dim deviceId As Integer = -1

        ' The port name or address is looked up in the configured list. IndexOf returns the first
        ' matching slot, and that position is the device index.
        If connectionMode = 1 Then
            ' Gets the scale index in the device ranking
            deviceId = deviceParameters(DEVICE_SERIAL).IndexOf(devicePort)
        ElseIf connectionMode = 2 Then
            deviceId = deviceParameters(DEVICE_NETWORK).IndexOf(devicePort)
        End If
        ' Slots above 8 are scanners. They go straight to ScannerDataReceived, without the enabled
        ' check or the frame buffering below.
        If deviceId > 8 Then
            ScannerDataReceived(deviceId, data)
        Else
            ' If the device is present in the table of ranking
            If deviceId >= 0 Then
                ' If the scale is enabled
                If deviceParameters(DEVICE_STATUS)(deviceId) = DEVICE_ON Then

                    ' Appends the received data to the buffer
                    For idx As Integer = 0 To data.Length - 1
                        ' Data accumulates per device across calls, because a frame can arrive in
                        ' several pieces.
                        rxBuffer(deviceId) &= data(idx)
                    Next

                    ' Everything before the first STX is discarded, so after this loop the buffer
                    ' is either empty or starts with Chr(2).
                    While rxBuffer(deviceId).Length > 0
                        If rxBuffer(deviceId)(0) <> Chr(2) Then
                            rxBuffer(deviceId) = rxBuffer(deviceId).Remove(0, 1)
                        Else
                            Exit While
                        End If
                    End While

                    ' One or more complete frames have been acquired
                    Dim stringSize As Integer = rxBuffer(deviceId).IndexOf(Chr(4)) + 1
                    ' stringSize is the length up to and including the first EOT, or 0 when no EOT
                    ' has arrived yet (IndexOf gives -1). With memory expansion, the id field and
                    ' every field after it shift by one, which is why later offsets add
                    ' memoryExpansionValue.
                    Dim memoryExpansionValue As Integer = 0

                    If MemoryExpansion Then memoryExpansionValue = 1
                    ' At least three characters (STX, one character, EOT) are needed to parse,
                    ' which also guarantees that Chars(1) and Chars(2) exist for the tests below.
                    ' Shorter frames are only removed at the end.
                    If stringSize > 2 Then
                        Dim readDataString As String = rxBuffer(deviceId).Substring(0, stringSize)
                        ' A frame that starts with STX and the barcode prefix, and has at least
                        ' one character after the prefix besides EOT, is a code read through the
                        ' scale. It is checked before ACK and NAK, and the restarted countdown
                        ' lets ConnectionManagement retry from BARCODE_GOT.
                        If readDataString.StartsWith(Chr(2) & Me.barcodePrefix) And readDataString.Length > Me.barcodePrefix.Length + 2 Then
                            ' The code has been read with the prefix reported in master, send it to be processed
                            deviceStatus(deviceId) = BARCODE_GOT
                            readTimeout(deviceId) = READ_INTERVAL / TimerApplication.Interval
                            GetDataByCodeReader(deviceId, readDataString)
                        ElseIf readDataString.Contains(Chr(6)) Then
                            ' ACK frames (Chr(6)) for writes start with W and carry the id in the
                            ' 3 or 4 characters from index 3. Each acknowledgement moves the
                            ' transfer on to the next row or id.
                            If DataTransfer And (readDataString.Chars(1) = "W" And stringSize > 7 + memoryExpansionValue) Then
                                ' Write command
                                Dim idTransfered As Integer = CInt(readDataString.Substring(3, 3 + memoryExpansionValue))
                                ' After a product ACK, the first description row (0) follows when
                                ' FormArchivio.Descriptions is set; otherwise the next product id
                                ' is written.
                                If readDataString.Chars(2) = "A" Then
                                    ' Product send ACK (WA)
                                    deviceStatus(deviceId) = PRODUCT_SENT
                                    ' If requested, the description is sent, else directly calls for next product registration
                                    If FormArchivio.Descriptions Then
                                        WriteDescription(deviceId, idTransfered, 0)
                                    Else
                                        WriteProduct(deviceId, idTransfered + 1)
                                    End If
                                ElseIf readDataString.Chars(2) = "D" And stringSize > 9 + memoryExpansionValue Then
                                    ' Product description send ACK (WDT)
                                    If readDataString.Chars(6 + memoryExpansionValue) = "T" Then
                                        ' The two digits after the T give the acknowledged row, at
                                        ' indices 7 and 8 without memory expansion. Rows continue
                                        ' while that number is below maxDescriptionRows, and then
                                        ' the next product id follows.
                                        Dim rowNumber As Integer = CInt(readDataString.Substring(7 + memoryExpansionValue, 2))
                                        deviceStatus(deviceId) = DESCRIPTION_SENT
                                        If rowNumber < maxDescriptionRows Then
                                            WriteDescription(deviceId, idTransfered, rowNumber)
                                        Else
                                            WriteProduct(deviceId, idTransfered + 1)
                                        End If
                                    End If
                                ElseIf readDataString.Chars(2) = "C" Then
                                    ' Customer send ACK (WC)
                                    deviceStatus(deviceId) = CUSTOMER_SENT
                                    ' Customers, categories and free texts have no sub-rows, so
                                    ' each ACK moves straight to the following id.
                                    WriteCustomer(deviceId, idTransfered + 1)
                                ElseIf readDataString.Chars(2) = "G" Then
                                    ' Category send ACK (WG)
                                    deviceStatus(deviceId) = CATEGORY_SENT
                                    WriteCategory(deviceId, idTransfered + 1)
                                ElseIf readDataString.Chars(2) = "T" Then
                                    ' Free text send ACK (WT)
                                    deviceStatus(deviceId) = FREETXT_SENT
                                    WriteFreetext(deviceId, idTransfered + 1)
                                End If
                            ElseIf readDataString.Chars(1) = "S" And readDataString.Chars(2) = "T" And stringSize > 5 + memoryExpansionValue Then
                                ' ST acknowledges a code sent to the scale, and
                                ' SetDataByCodeReader continues with the id read from index 3.
                                Dim idTransfered As Integer = CInt(readDataString.Substring(3, 3 + memoryExpansionValue))
                                ' Code acquistion ACK (ST)
                                deviceStatus(deviceId) = BARCODE_SENT
                                SetDataByCodeReader(deviceId, idTransfered)
                            End If
                        ElseIf readDataString.Contains(Chr(21)) Then
                            ' Error response
                            If DataTransfer And readDataString.Chars(1) = "W" Then
                                ' Write error command (WA, WD, WC, WG, WT)
                                If deviceStatus(deviceId) = PRODUCT_SENDING Or deviceStatus(deviceId) = DESCRIPTION_SENDING Then
                                    ' A rejected write sets the matching _SENT status and resends
                                    ' the id from idForTimeOut. A rejected description also
                                    ' restarts through WriteProduct.
                                    deviceStatus(deviceId) = PRODUCT_SENT
                                    WriteProduct(deviceId, idForTimeOut(deviceId))
                                ElseIf deviceStatus(deviceId) = CUSTOMER_SENDING Then
                                    deviceStatus(deviceId) = CUSTOMER_SENT
                                    WriteCustomer(deviceId, idForTimeOut(deviceId))
                                ElseIf deviceStatus(deviceId) = CATEGORY_SENDING Then
                                    deviceStatus(deviceId) = CATEGORY_SENT
                                    WriteCategory(deviceId, idForTimeOut(deviceId))
                                ElseIf deviceStatus(deviceId) = FREETXT_SENDING Then
                                    deviceStatus(deviceId) = FREETXT_SENT
                                    WriteFreetext(deviceId, idForTimeOut(deviceId))
                                End If
                            ElseIf DataTransfer And readDataString.Chars(1) = "R" Then
                                ' Read error command (RA, RD, RC, RG, RT)
                                If deviceStatus(deviceId) = PRODUCT_GETTING Or deviceStatus(deviceId) = DESCRIPTION_GETTING Then
                                    ' A rejected read works the same way: the id from idForTimeOut
                                    ' is requested again, and description errors restart through
                                    ' GetProduct.
                                    deviceStatus(deviceId) = PRODUCT_GOT
                                    GetProduct(deviceId, idForTimeOut(deviceId))
                                ElseIf deviceStatus(deviceId) = CUSTOMER_GETTING Then
                                    deviceStatus(deviceId) = CUSTOMER_GOT
                                    GetCustomer(deviceId, idForTimeOut(deviceId))
                                ElseIf deviceStatus(deviceId) = CATEGORY_GETTING Then
                                    deviceStatus(deviceId) = CATEGORY_GOT
                                    GetCategory(deviceId, idForTimeOut(deviceId))
                                ElseIf deviceStatus(deviceId) = FREETXT_GETTING Then
                                    deviceStatus(deviceId) = FREETXT_GOT
                                    GetFreetext(deviceId, idForTimeOut(deviceId))
                                End If
                            ElseIf readDataString.Chars(1) = "S" And readDataString.Chars(2) = "T" Then
                                ' ST error response
                                deviceStatus(deviceId) = BARCODE_SENT
                                ' A rejected ST is answered by sending the code again for the id
                                ' in idForTimeOut.
                                SetDataByCodeReader(deviceId, idForTimeOut(deviceId))
                            End If
                        ElseIf readDataString.Chars(1) = "R" AndAlso readDataString.Length > 6 + memoryExpansionValue Then
                            ' Get product detail
                            If readDataString.Substring(readDataString.Length - 3, 2) = CheckSum(readDataString.Substring(1, readDataString.Length - 5)) Then
                                Dim idTransfered As Integer = CInt(readDataString.Substring(3, 3 + memoryExpansionValue))
                                If readDataString.Chars(2) = "A" And DataTransfer Then
                                    deviceStatus(deviceId) = PRODUCT_GOT
                                    ' The payload starts at index 3 and has stringSize - 7
                                    ' characters, leaving out STX, the two command letters, ETX,
                                    ' the two checksum characters and EOT. When SetProduct rejects
                                    ' it, the same id is requested again.
                                    If FormArchivio.SetProduct(SetGettingChars(readDataString.Substring(3, stringSize - 7))) Then
                                        If FormArchivio.Descriptions Then
                                            GetDescription(deviceId, idTransfered, 0)
                                        Else
                                            GetProduct(deviceId, idTransfered + 1)
                                        End If
                                    Else
                                        GetProduct(deviceId, idTransfered)
                                    End If
                                ElseIf readDataString.Chars(2) = "D" And DataTransfer And stringSize > 8 + memoryExpansionValue Then
                                    deviceStatus(deviceId) = DESCRIPTION_GOT
                                    ' If SetDescription rejects the row, GetDescription is called
                                    ' with rowNumber - 1 instead of rowNumber.
                                    Dim rowNumber As Integer = CInt(readDataString.Substring(7 + memoryExpansionValue, 2))
                                    If FormArchivio.SetDescription(SetGettingChars(readDataString.Substring(3, stringSize - 7))) Then
                                        If rowNumber < maxDescriptionRows Then
                                            GetDescription(deviceId, idTransfered, rowNumber)
                                        Else
                                            GetProduct(deviceId, idTransfered + 1)
                                        End If
                                    Else
                                        GetDescription(deviceId, idTransfered, rowNumber - 1)
                                    End If
                                ElseIf readDataString.Chars(2) = "C" And DataTransfer Then
                                    deviceStatus(deviceId) = CUSTOMER_GOT
                                    ' Customer, category and free-text ids advance only when the
                                    ' record is accepted, so a rejected record is fetched again
                                    ' with the same id.
                                    If FormArchivio.SetCustomer(SetGettingChars(readDataString.Substring(3, stringSize - 7))) Then idTransfered += 1
                                    GetCustomer(deviceId, idTransfered)
                                ElseIf readDataString.Chars(2) = "G" And DataTransfer Then
                                    deviceStatus(deviceId) = CATEGORY_GOT
                                    If FormArchivio.SetCategory(SetGettingChars(readDataString.Substring(3, stringSize - 7))) Then idTransfered += 1
                                    GetCategory(deviceId, idTransfered)
                                ElseIf readDataString.Chars(2) = "T" Then
                                    ' An RT frame that does not belong to a free-text download is
                                    ' transaction detail. When SetDataTransaction accepts it, the
                                    ' transaction is recorded and weight polling resumes.
                                    ' Otherwise the status returns to DATA_TRANSACTION_GETTING
                                    ' with a fresh countdown, so ConnectionManagement asks again
                                    ' when it expires.
                                    If deviceStatus(deviceId) = FREETXT_GETTING And DataTransfer Then
                                        deviceStatus(deviceId) = FREETXT_GOT
                                        If FormArchivio.SetFreetext(SetGettingChars(readDataString.Substring(3, stringSize - 7))) Then idTransfered += 1
                                        GetFreetext(deviceId, idTransfered)
                                    Else
                                        If SetDataTransaction(deviceId, readDataString.Substring(3, stringSize - 7)) Then
                                            deviceStatus(deviceId) = DATA_TRANSACTION_GOT
                                            SetTransaction(deviceId)
                                            GetWeight(deviceId)
                                        Else
                                            readTimeout(deviceId) = READ_INTERVAL / TimerApplication.Interval
                                            deviceStatus(deviceId) = DATA_TRANSACTION_GETTING
                                        End If
                                    End If
                                End If
                            End If
                        ElseIf readDataString.Length > 6 + memoryExpansionValue And deviceStatus(deviceId) <= DATA_TRANSACTION_GOT Then
                            If readDataString.Substring(readDataString.Length - 3, 2) = CheckSum(readDataString.Substring(1, readDataString.Length - 5)) Then
                                Dim ActualCommand As String = readDataString.Substring(1, 1)
                                ' The fixed fields need more than 41 characters (plus one with
                                ' expansion). Index 2 is the stability flag, 3–9 the net weight,
                                ' 10–16 the tare or quantity, 17–25 the price, 26–35 the amount,
                                ' followed by the product id (3 or 4 characters from 36) and the
                                ' customer (3 characters).
                                If (ActualCommand = "N" Or ActualCommand = "n" Or _
                                    ActualCommand = "M" Or ActualCommand = "m") AndAlso _
                                   readDataString.Length > 41 + memoryExpansionValue Then
                                    ActualCommand = readDataString.Substring(2, 1)
                                    If ActualCommand = "S" Then
                                        scaleStable(deviceId) = True
                                    Else
                                        scaleStable(deviceId) = False
                                    End If
                                    ' Decimal points are replaced by currentSeparator before
                                    ' IsNumeric and the conversion, so " 1.250" becomes "1,250"
                                    ' when the separator is a comma. A field that fails IsNumeric
                                    ' leaves the stored value unchanged.
                                    ActualCommand = readDataString.Substring(3, 7).Replace(".", currentSeparator).Trim(" "c)
                                    If IsNumeric(ActualCommand) Then
                                        scaleNet(deviceId) = ActualCommand
                                        scaleDecimals(deviceId) = CountDecimals(ActualCommand)
                                    End If
                                    ActualCommand = readDataString.Substring(10, 7).Replace(".", currentSeparator).Trim(" "c)
                                    ' A Q in the tare field marks a piece quantity: the quantity
                                    ' is stored and tare is set to zero. Otherwise quantity is
                                    ' zero and the field is taken as tare.
                                    If ActualCommand.Contains("Q") Then
                                        ActualCommand = ActualCommand.Replace("Q", String.Empty)
                                        If IsNumeric(ActualCommand) Then
                                            scaleQuantity(deviceId) = ActualCommand
                                            scaleTare(deviceId) = 0
                                        End If
                                    Else
                                        scaleQuantity(deviceId) = 0
                                        If IsNumeric(ActualCommand) Then
                                            scaleTare(deviceId) = ActualCommand
                                        End If
                                    End If
                                    ActualCommand = readDataString.Substring(17, 9).Replace(".", currentSeparator).Trim(" "c)
                                    If IsNumeric(ActualCommand) Then
                                        scalePrice(deviceId) = ActualCommand
                                    End If
                                    ActualCommand = readDataString.Substring(26, 10).Replace(".", currentSeparator).Trim(" "c)
                                    If IsNumeric(ActualCommand) Then
                                        scaleAmount(deviceId) = ActualCommand
                                    End If
                                    ActualCommand = readDataString.Substring(36, 3 + memoryExpansionValue).Trim(" "c)
                                    If IsNumeric(ActualCommand) Then
                                        scaleIdProduct(deviceId) = CInt(ActualCommand)
                                    End If
                                    ActualCommand = readDataString.Substring(39 + memoryExpansionValue, 3).Trim(" "c)
                                    If IsNumeric(ActualCommand) Then
                                        scaleIdCustomer(deviceId) = CInt(ActualCommand)
                                    End If
                                    ' The operator is read only from frames longer than 73
                                    ' characters (plus expansion), where the 24 characters from
                                    ' index 49 begin with "USER: ". The 18 characters after that
                                    ' label, trimmed on the right, are stored.
                                    If readDataString.Length > 73 + memoryExpansionValue Then
                                        If readDataString.Substring(49 + memoryExpansionValue, 24).StartsWith("USER: ") Then
                                            scaleOperator(deviceId) = readDataString.Substring(55 + memoryExpansionValue, 18).TrimEnd(" "c)
                                        End If
                                    End If
                                    ActualCommand = readDataString.Substring(1, 1)
                                    If ActualCommand = "N" Or ActualCommand = "n" Then
                                        'Standalone data response
                                        deviceStatus(deviceId) = WEIGHT_GOT
                                        ' A standalone frame of 49 characters or fewer (plus
                                        ' expansion) gives an empty flag and skips the progressive
                                        ' check. A P or F at index 42 introduces a six-character
                                        ' progressive.
                                        ActualCommand = If(readDataString.Length > 48 + memoryExpansionValue, readDataString.Substring(42 + memoryExpansionValue, 1), String.Empty)
                                        If ActualCommand = "P" Or ActualCommand = "F" Then
                                            ActualCommand = readDataString.Substring(43 + memoryExpansionValue, 6).Trim(" "c)
                                            If IsNumeric(ActualCommand) Then
                                                newProgressive(deviceId) = ActualCommand
                                                ' The first progressive seen, while the stored value
                                                ' is below zero, seeds scaleProgressive, so that
                                                ' frame never starts a fetch. Later, 42 against a
                                                ' stored 41 calls GetTransaction when the status is
                                                ' outside TRANSACTION_SENDING up to
                                                ' DATA_TRANSACTION_GOT. An equal or smaller number
                                                ' just polls the weight again.
                                                If scaleProgressive(deviceId) < 0 Then scaleProgressive(deviceId) = newProgressive(deviceId)
                                                ' If a new transaction happens, starts recording data
                                                If newProgressive(deviceId) > scaleProgressive(deviceId) Then
                                                    If deviceStatus(deviceId) < TRANSACTION_SENDING Or _
                                                       deviceStatus(deviceId) >= DATA_TRANSACTION_GOT Then
                                                        GetTransaction(deviceId)
                                                    End If
                                                Else
                                                    GetWeight(deviceId)
                                                End If
                                            End If
                                        End If
                                    ElseIf ActualCommand = "M" Or ActualCommand = "m" Then
                                        'Memory data response
                                        deviceStatus(deviceId) = TRANSACTION_GOT
                                        ' M or m frames answer a transaction request, so the
                                        ' status becomes TRANSACTION_GOT and the detail is
                                        ' requested next.
                                        GetDataTransaction(deviceId)
                                    End If
                                ElseIf readDataString.Chars(1) = "H" And readDataString.Length > 10 Then
                                    deviceStatus(deviceId) = WEIGHT_GOT
                                    ' Header frames longer than 10 characters carry the program
                                    ' number at indices 7 and 8. A numeric value is applied and
                                    ' saved to My.Settings, then weight polling resumes.
                                    Dim programValue As String = readDataString.Substring(7, 2)
                                    If IsNumeric(programValue) Then
                                        masterProgram = programValue
                                        SetScaleProgramParameters(masterProgram)
                                        My.Settings.MasterProgram = masterProgram
                                    End If
                                    GetWeight(deviceId)
                                End If
                            End If
                        End If
                    End If
                    ' Removes only the first frame, or nothing while no EOT has arrived, so a
                    ' partial frame waits for more data. A second complete frame already in the
                    ' buffer is parsed right away by the call below.
                    rxBuffer(deviceId) = rxBuffer(deviceId).Remove(0, stringSize)
                    ' Passing String.Empty adds nothing to the buffer, so the call only parses the
                    ' next frame. The stringSize check stops the recursion when this pass found no
                    ' EOT.
                    If stringSize > 0 AndAlso rxBuffer(deviceId).Contains(Chr(4)) Then ConnectionDataReceived(devicePort, String.Empty)
                End If
            End If
        End If
    End Sub

#End Region

End Class
