Imports System.Reflection
Imports PC_Trace

''' <summary>
''' The transfer window on a free-text transfer run by FormMain's own sending code; the scale's
''' replies are handed to FormMain's receiving code as they would come from the link. In the
''' collection "SqlServer" for its culture, though it uses no database.
''' </summary>
<Collection("SqlServer")>
Public Class FormTrasmissioneTests

    Private Const STX As Char = ChrW(2), ACK As Char = ChrW(6), EOT As Char = ChrW(4)
    ' A port that does not exist: what FormMain sends to the scale goes nowhere.
    Private Const PORT As String = "/nonexistent/ttyPCTraceScale1"

    Private ReadOnly main As FormMain = Global.PC_Trace.My.MyProject.Forms.FormMain
    Private ReadOnly window As FormTrasmissione = Global.PC_Trace.My.MyProject.Forms.FormTrasmissione

    Private Function Field(name As String) As FieldInfo
        Return GetType(FormMain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    ''' <summary>
    ''' Scale 1 switched on, on the serial link; three free texts, the first and the third selected
    ''' in the archive. WriteFreetextList runs while onTick is called every 300 ms with the window
    ''' open (20 seconds at most); FormMain's fields and free texts are restored afterwards.
    ''' </summary>
    Private Sub SendFreetexts(onTick As Action)
        Dim archive As FormArchivio = Global.PC_Trace.My.MyProject.Forms.FormArchivio
        Dim saved = {"deviceParameters", "connectionMode", "barcodePrefix"}.ToDictionary(Function(n) n, Function(n) Field(n).GetValue(main))
        Dim parameters(6) As List(Of String)
        For i As Integer = 0 To 6
            parameters(i) = Enumerable.Repeat("OFF", 13).ToList()
        Next
        parameters(0)(0) = "Bilancia 1" : parameters(1)(0) = PORT : parameters(4)(0) = "ON"
        Field("deviceParameters").SetValue(main, parameters)
        Field("connectionMode").SetValue(main, 1)
        Field("barcodePrefix").SetValue(main, "#")
        Dim texts As DataTable = main.DataSetMain.Freetext.Copy()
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

        Dim started As Date = Now
        Dim scale As New Timer With {.Interval = 300}
        AddHandler scale.Tick, Sub()
                                   If Not window.Visible Then Return
                                   If Now.Subtract(started).TotalSeconds > 20 Then window.Close() Else onTick()
                               End Sub
        scale.Start()
        Try
            main.WriteFreetextList()
        Finally
            scale.Stop()
            For Each saving In saved
                Field(saving.Key).SetValue(main, saving.Value)
            Next
            main.DataSetMain.Freetext.Clear()
            main.DataSetMain.Freetext.Merge(texts)
            ' The archive was never shown: the next user gets a fresh one.
            Global.PC_Trace.My.MyProject.Forms.FormArchivio = Nothing
        End Try
        Assert.True(Now.Subtract(started).TotalSeconds < 20, "the transfer window did not close")
    End Sub

    <Fact>
    Public Sub TheWindowCountsTheRecordsSentAndClosesWhenTheScaleHasThemAll()
        Dim receive As MethodInfo = GetType(FormMain).GetMethod("ConnectionDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim seen As New List(Of String)
        SendFreetexts(Sub()
                          seen.Add(main.DataTransfer & " " & window(0) & "/" & window.MaxRecords & " " & window.LblRecord1.Text)
                          ' The scale acknowledges the record shown; FormMain then sends the next one.
                          receive.Invoke(main, {PORT, STX & "WT" & window.TextRecord(0).Substring(14, 3) & ACK & EOT})
                      End Sub)

        Assert.Equal({"True 0/2 Testo libero  001  Testo 1  (dati)   trasmissione",
                      "True 1/2 Testo libero  003  Testo 3  (dati)   trasmissione"}, seen)
        Assert.False(window.Visible)
        Assert.False(main.DataTransfer)
        ' Cleared at the close, ready for the next transfer's first record.
        Assert.Equal(0, window(0))
        Assert.Equal(0, window.MaxRecords)
    End Sub

    <Fact>
    Public Sub TheCloseButtonStopsTheTransferAndPutsTheScaleBackToWeighing()
        Dim status As Integer() = CType(Field("deviceStatus").GetValue(main), Integer())
        Dim before As Integer = -1
        SendFreetexts(Sub()
                          before = status(0)
                          window.BtnClose.PerformClick()
                      End Sub)

        Assert.Equal(20, before)  ' FREETXT_SENDING, no reply yet
        Assert.Equal(4, status(0))
        Assert.False(window.Visible)
        Assert.False(main.DataTransfer)
        Assert.Equal(0, window(0))
    End Sub

End Class
