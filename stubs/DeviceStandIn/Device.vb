' One device of the stand-in (see Program.vb): its state, kept as key=value lines in its state
' file, and its side of the program's protocol. Keys: counter, program, net, tare, stable, plu, cust,
' price, qty, user (live pan), last (the last weighing), A.<id> D.<id>.<row> C.<id> G.<id> T.<id>
' (what WA/WD/WC/WG/WT wrote: the fields after the id, as received) and V.<n> (free text values).
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class Device

    Private Const STX As Char = ChrW(2), ETX As Char = ChrW(3), EOT As Char = ChrW(4), ACK As Char = ChrW(6), NAK As Char = ChrW(21)
    Private Const TAB As Char = ChrW(9)

    Public ReadOnly Number As Integer
    Public ReadOnly IsScanner As Boolean
    Private ReadOnly stateFile As String
    Private ReadOnly values As New SortedDictionary(Of String, String)
    Private ReadOnly clients As New List(Of NetworkStream)
    Private ReadOnly received As New List(Of String)
    ' Set by the lower-case n/m requests (MemoryExpansion): ids are then 4 digits wide.
    Private wide As Boolean

    Public Sub New(k As Integer, scanner As Boolean, file As String)
        Number = k : IsScanner = scanner : stateFile = file
        If IO.File.Exists(file) Then
            For Each line As String In IO.File.ReadAllLines(file, Encoding.UTF8)
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 Then values(line.Substring(0, i)) = line.Substring(i + 1)
            Next
        End If
    End Sub

    Public Function [Get](key As String, Optional def As String = "") As String
        SyncLock values
            Dim v As String = Nothing
            Return If(values.TryGetValue(key, v), v, def)
        End SyncLock
    End Function

    Public Sub Put(key As String, value As String)
        SyncLock values
            values(key) = value.Replace(vbCr, " ").Replace(vbLf, " ")
            Dim lines As New List(Of String)
            For Each kv In values : lines.Add(kv.Key & "=" & kv.Value) : Next
            IO.File.WriteAllLines(stateFile & ".tmp", lines, New UTF8Encoding(False))
            IO.File.Move(stateFile & ".tmp", stateFile, True)
        End SyncLock
    End Sub

    Public Function Show() As String
        Dim sb As New StringBuilder("device " & Number & If(IsScanner, " (scanner)", " (scale)") & vbLf)
        SyncLock values
            For Each kv In values : sb.Append(kv.Key & "=" & kv.Value.Replace(TAB, "|") & vbLf) : Next
        End SyncLock
        SyncLock received
            For Each r As String In received : sb.Append("received: " & r & vbLf) : Next
        End SyncLock
        Return sb.ToString()
    End Function

    ''' <summary>Reads one connection (the program, or socat for a serial port) until it closes.</summary>
    Public Sub Serve(client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        SyncLock clients : clients.Add(stream) : End SyncLock
        ' The program encodes with Encoding.Default, UTF-8 under Mono and .NET.
        Dim decoder As Decoder = Encoding.UTF8.GetDecoder()
        Dim text As New StringBuilder
        Dim buffer(4095) As Byte
        Try
            Do
                Dim n As Integer = stream.Read(buffer, 0, buffer.Length)
                If n = 0 Then Exit Do
                Dim chars(decoder.GetCharCount(buffer, 0, n) - 1) As Char
                decoder.GetChars(buffer, 0, n, chars, 0)
                text.Append(chars)
                If IsScanner Then
                    ' Validation strings from the program end with CR.
                    Dim s As String = text.ToString(), i As Integer = s.IndexOf(vbCr)
                    While i >= 0
                        Validation(s.Substring(0, i))
                        s = s.Substring(i + 1) : i = s.IndexOf(vbCr)
                    End While
                    text.Clear().Append(s)
                Else
                    ' Frames run from STX to EOT; bytes outside them (the program's 0x00 probe)
                    ' are dropped.
                    Do
                        Dim s As String = text.ToString(), i As Integer = s.IndexOf(STX)
                        If i < 0 Then text.Clear() : Exit Do
                        Dim j As Integer = s.IndexOf(EOT, i)
                        If j < 0 Then text.Remove(0, i) : Exit Do
                        text.Remove(0, j + 1)
                        For Each reply As String In Answer(s.Substring(i + 1, j - i - 1))
                            Dim bytes As Byte() = Encoding.UTF8.GetBytes(reply)
                            SyncLock stream : stream.Write(bytes, 0, bytes.Length) : End SyncLock
                        Next
                    Loop
                End If
            Loop
        Catch ex As Exception
            Console.WriteLine("device " & Number & ": " & ex.Message)
        End Try
        SyncLock clients : clients.Remove(stream) : End SyncLock
        client.Close()
    End Sub

    ''' <summary>Writes text to every open connection of this device; returns how many got it.</summary>
    Public Function SendToClients(text As String) As Integer
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(text)
        Dim n As Integer = 0
        SyncLock clients
            For Each s As NetworkStream In clients
                Try
                    SyncLock s : s.Write(bytes, 0, bytes.Length) : End SyncLock
                    n += 1
                Catch : End Try
            Next
        End SyncLock
        Return n
    End Function

    Private Sub Validation(line As String)
        ' FormMain ends an accepted read with ESC[7q and a rejected one with ESC[9q.
        Dim what As String = If(line.EndsWith(ChrW(27) & "[7q"), "accepted", If(line.EndsWith(ChrW(27) & "[9q"), "rejected", Printable(line)))
        Console.WriteLine("device " & Number & " validation: " & what)
        SyncLock received
            received.Add(what)
            If received.Count > 20 Then received.RemoveAt(0)
        End SyncLock
    End Sub

    ''' <summary>The replies to one frame payload (between STX and EOT).</summary>
    Public Function Answer(payload As String) As List(Of String)
        Dim replies As New List(Of String)
        Dim p As String = payload
        Dim e As Integer = payload.IndexOf(ETX)
        If e >= 0 Then
            p = payload.Substring(0, e)
            ' A wrong checksum is refused with NAK; the program then sends the same frame again.
            If payload.Substring(e + 1) <> Checksum(p) Then
                replies.Add(STX & Left(p, 2) & NAK & EOT)
                Return replies
            End If
        End If
        If p <> "N" And p <> "n" And p <> "H" Then Console.WriteLine("device " & Number & " <- " & Printable(p))
        If p.Length = 0 Then Return replies
        Dim cmd As String = Left(p, 2)
        Dim id As String = New String(p.Skip(2).TakeWhile(AddressOf Char.IsDigit).ToArray())
        Dim tail As String = Mid(p, 3 + id.Length)
        If p = "H" Then
            ' The program reads only the two digits at 7-8 (the scale program); 2-6 carry a version.
            replies.Add(Frame("HSI100" & [Get]("program", "02").PadLeft(2, "0"c)))
        ElseIf p = "N" Or p = "n" Or p = "M" Or p = "m" Then
            wide = (p = "n" Or p = "m")
            replies.Add(Frame(Weighing(p, If(p.ToUpper() = "N", Measure(), [Get]("last", String.Join(TAB, Measure())).Split(TAB)))))
        ElseIf p = "RTALL" Then
            ' One RT line per free text, up to the last one written with a head (all ten if none).
            Dim last As Integer = 0
            For n As Integer = 1 To 99
                If [Get]("T." & n).Split(TAB)(0).Trim() <> "" Then last = n
            Next
            If last = 0 Then last = 10
            For n As Integer = 1 To last
                replies.Add(Frame("RT" & n.ToString().PadLeft(If(wide, 4, 3), "0"c) & TAB & [Get]("T." & n).Split(TAB)(0) & TAB & [Get]("V." & n)))
            Next
        ElseIf id.Length = 0 Then
            ' Not a request of the program: no reply.
        ElseIf cmd = "RA" Then
            replies.Add(Frame("RA" & id & TAB & [Get]("A." & CInt(id), String.Join(TAB, "", "", "0", "0", "0", "P", "0", "000000", "0", "000", "000", ""))))
        ElseIf cmd = "RD" And tail.StartsWith("T") Then
            Dim row As String = tail.Substring(1, Math.Min(2, tail.Length - 1))
            replies.Add(Frame("RD" & id & "T" & row & [Get]("D." & CInt(id) & "." & Val(row))))
        ElseIf cmd = "RC" Then
            replies.Add(Frame("RC" & id & TAB & [Get]("C." & CInt(id), New String(TAB, 5))))
        ElseIf cmd = "RG" Then
            replies.Add(Frame("RG" & id & TAB & [Get]("G." & CInt(id), TAB)))
        ElseIf cmd = "RT" Then
            replies.Add(Frame("RT" & id & TAB & [Get]("T." & CInt(id), TAB & TAB)))
        ElseIf (cmd = "WA" Or cmd = "WC" Or cmd = "WG" Or cmd = "WT") And tail.StartsWith(TAB) Then
            Put(cmd.Substring(1) & "." & CInt(id), tail.Substring(1))
            ' A free text written also becomes its current value.
            If cmd = "WT" Then Put("V." & CInt(id), (tail.Substring(1) & TAB).Split(TAB)(1))
            replies.Add(STX & cmd & id & ACK & EOT)
        ElseIf cmd = "WD" And tail.Length >= 3 And tail.StartsWith("T") Then
            Put("D." & CInt(id) & "." & CInt(tail.Substring(1, 2)), tail.Substring(3))
            replies.Add(STX & "WD" & id & tail.Substring(0, 3) & ACK & EOT)
        ElseIf cmd = "ST" Then
            Put("V." & CInt(id), tail)
            replies.Add(STX & "ST" & id & ACK & EOT)
        End If
        Return replies
    End Function

    ''' <summary>Takes a weighing of the pan as it is now; returns its number.</summary>
    Public Function Weigh() As Integer
        SyncLock values
            Dim counter As Integer = CInt([Get]("counter", "0")) + 1
            Put("counter", counter.ToString())
            Put("last", String.Join(TAB, Measure()))
            Console.WriteLine("device " & Number & " weighing " & counter & ": " & Printable([Get]("last")))
            Return counter
        End SyncLock
    End Function

    ''' <summary>net, tare (or Q+pieces), price, amount, product, customer, operator, stable, counter.</summary>
    Private Function Measure() As String()
        Dim net As Decimal = Num([Get]("net", "0")), price As Decimal
        Dim plu As Integer = CInt(Num([Get]("plu", "0")))
        ' The product as the program wrote it: Code Name Tare Price Expiry P/C UnitWeight Ean Format Cat Cust.
        Dim product As String() = [Get]("A." & plu).Split(TAB)
        price = If([Get]("price") <> "", Num([Get]("price")), If(product.Length > 3, Num(product(3)), 0D))
        Dim tare As String = Num([Get]("tare", "0")).ToString("F3", CultureInfo.InvariantCulture)
        Dim amount As Decimal
        If product.Length > 5 AndAlso product(5) = "C" Then
            ' Sold by the piece: the tare field carries the pieces marked with Q.
            Dim qty As Integer = CInt(Num([Get]("qty", "1")))
            tare = "Q" & qty
            amount = qty * price
        ElseIf CInt(Num([Get]("program", "02"))) = 1 Then
            ' Piece counting: the price is the mean unit weight in g, the amount the pieces.
            amount = If(price > 0, Math.Round(net * 1000 / price, MidpointRounding.AwayFromZero), 0)
        Else
            amount = Math.Round(net * price, 2, MidpointRounding.AwayFromZero)
        End If
        Dim cust As Integer = CInt(Num([Get]("cust", If(product.Length > 10, product(10), "0"))))
        Return {net.ToString("F3", CultureInfo.InvariantCulture), tare, price.ToString("F2", CultureInfo.InvariantCulture),
                amount.ToString("F2", CultureInfo.InvariantCulture), plu.ToString(), cust.ToString(), [Get]("user"),
                If([Get]("stable", "1") = "0", "0", "1"), [Get]("counter", "0")}
    End Function

    ''' <summary>The N/n/M/m reply laid out as FormMain.ConnectionDataReceived reads it.</summary>
    Private Function Weighing(cmd As String, f As String()) As String
        Dim s As String = cmd & If(f(7) = "1", "S", "U") & f(0).PadLeft(7) & f(1).PadLeft(7) & f(2).PadLeft(9) & f(3).PadLeft(10) &
                          f(4).PadLeft(If(wide, 4, 3), "0"c) & f(5).PadLeft(3, "0"c) & "P" & f(8).PadLeft(6)
        If f(6) <> "" Then s &= ("USER: " & f(6)).PadRight(24).Substring(0, 24)
        Return s
    End Function

    Private Function Frame(payload As String) As String
        Return STX & payload & ETX & Checksum(payload) & EOT
    End Function

    ''' <summary>XOR of the characters' codes (Windows-1252, as the program's Asc) in two upper-case hex digits.</summary>
    Public Shared Function Checksum(text As String) As String
        Dim sum As Integer = 0
        For Each b As Byte In Encoding.GetEncoding(1252).GetBytes(text) : sum = sum Xor b : Next
        Return sum.ToString("X2")
    End Function

    Private Shared Function Num(text As String) As Decimal
        Dim d As Decimal
        Decimal.TryParse(text.Trim().Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, d)
        Return d
    End Function

    Private Shared Function Printable(text As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In text : sb.Append(If(c < " "c, "<" & AscW(c) & ">", c.ToString())) : Next
        Return sb.ToString()
    End Function

End Class
