Partial Public Class FormTrasmissione
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so base cleanup still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form

    ''' <summary>
    ''' VB bounds are inclusive, so (8) gives nine elements, indexed 0 to 8, one per channel.
    ''' </summary>
    Private countRecord(8) As Integer
    Private countSubRecord(8) As Integer
    Private strRecord(8) As String
    Private countTicks(8) As Integer
    Private holdCountRecord(8) As Integer

End Class
