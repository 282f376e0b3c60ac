Imports System.Reflection
Imports PC_Trace

''' <summary>
''' The transfer window on a free-text transfer, run by FormMain's own sending code; the scale's
''' replies are handed to FormMain's receiving code as they would come from the link.
''' </summary>
Public Class FormTrasmissioneTests

    Private Const STX As Char = ChrW(2), ACK As Char = ChrW(6), EOT As Char = ChrW(4)
    ' A port that does not exist: what FormMain sends to the scale goes nowhere.
    Private Const PORT As String = "/nonexistent/ttyPCTraceScale1"

    Private Shared Function Field(target As Object, name As String) As FieldInfo
        Return target.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    <Fact>
    Public Sub TheWindowCountsTheRecordsSentAndClosesWhenTheScaleHasThemAll()
        Dim main As FormMain = Global.PC_Trace.My.MyProject.Forms.FormMain
        Dim archive As FormArchivio = Global.PC_Trace.My.MyProject.Forms.FormArchivio
        Dim window As FormTrasmissione = Global.PC_Trace.My.MyProject.Forms.FormTrasmissione
        Dim receive As MethodInfo = GetType(FormMain).GetMethod("ConnectionDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim saved = {"deviceParameters", "connectionMode", "barcodePrefix"}.ToDictionary(Function(n) n, Function(n) Field(main, n).GetValue(main))

        ' Scale 1 switched on, on the serial link; three free texts, the first and the third selected.
        Dim parameters(6) As List(Of String)
        For i As Integer = 0 To 6
            parameters(i) = Enumerable.Repeat("OFF", 13).ToList()
        Next
        parameters(0)(0) = "Bilancia 1" : parameters(1)(0) = PORT : parameters(4)(0) = "ON"
        Field(main, "deviceParameters").SetValue(main, parameters)
        Field(main, "connectionMode").SetValue(main, 1)
        Field(main, "barcodePrefix").SetValue(main, "#")
        For Each data As DataSetMain In {main.DataSetMain, archive.DataSetMain}
            data.Freetext.Clear()
            For id As Integer = 1 To 3
                data.Freetext.Rows.Add(id, "Testo " & id, "")
            Next
        Next
        archive.DataGridFreetext.BindingContext = New BindingContext()
        archive.DataGridFreetext.ClearSelection()
        archive.DataGridFreetext.Rows(0).Selected = True
        archive.DataGridFreetext.Rows(2).Selected = True

        Dim seen As New List(Of String)
        Dim started As Date = Now
        Dim scale As New Timer With {.Interval = 300}
        AddHandler scale.Tick,
            Sub()
                If Not window.Visible Then Return
                ' While the window is open the replies are taken; each ACK sends the next record.
                seen.Add(main.DataTransfer & " " & window(0) & "/" & window.MaxRecords & " " & window.LblRecord1.Text)
                If Now.Subtract(started).TotalSeconds > 20 Then window.Close() : Return
                Dim id As String = window.TextRecord(0).Substring(14, 3)
                receive.Invoke(main, {PORT, STX & "WT" & id & ACK & EOT})
            End Sub
        scale.Start()
        Try
            main.WriteFreetextList()
        Finally
            scale.Stop()
            For Each saving In saved
                Field(main, saving.Key).SetValue(main, saving.Value)
            Next
        End Try

        Assert.Equal({"True 0/2 Testo libero  001  Testo 1  (dati)   trasmissione",
                      "True 1/2 Testo libero  003  Testo 3  (dati)   trasmissione"}, seen.Take(2))
        ' Closed by itself once the scale's list was finished, not by the 20 seconds above.
        Assert.True(Now.Subtract(started).TotalSeconds < 20)
        Assert.False(window.Visible)
        Assert.False(main.DataTransfer)
        ' Cleared at the close, ready for the next transfer's first record.
        Assert.Equal(0, window(0))
        Assert.Equal(0, window.MaxRecords)
    End Sub

End Class
