''' <summary>
''' Edits a product description in a rich text box, wrapping lines longer than 60 characters by
''' inserting invisible form-feed characters as soft breaks, while line feeds act as hard breaks.
''' Every text change runs CheckNumLines, which strips the old soft breaks, rewraps, moves the caret
''' to follow removed and inserted breaks, colours text from the thirteenth line on yellow with a
''' legend, and restores the last accepted RTF snapshot once the count passes 28. KeyDown treats a
''' soft break as one unit with a neighbouring character for Backspace, Delete and Enter. The box is
''' hidden while it is rewritten, and SetLineColors shows it again.
''' </summary>
Public Class FormDescrizioni

    ''' <summary>
    ''' Rich text snapshot taken after each text change, holding the last accepted version;
    ''' CheckNumLines restores it when an edit pushes the text beyond 28 lines.
    ''' </summary>
    Private lastTextDescriptions As String
    ''' <summary>
    ''' Caret start recorded alongside that snapshot, with the selection length below.
    ''' </summary>
    Private lastStartDescriptions As Integer
    Private lastLenDescriptions As Integer

    ' -------------------------------- Funzioni per la gestione del form --------------------------------

    ' Funzione di inizializzazione form
    Private Sub FormDescrizioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Textchanged iniziale per il controllo numero righe
        Me.Text = tr("Descrizioni Aggiuntive") : LblDescrProduct.Text = tr("Descrizioni Prodotto") & " :"
        LblDescrMemoryExpansion.Text = tr("Descrizioni aggiuntive disponibili solo su strumenti con espansione di memoria .")
        AnnullaToolStripMenuItem.Text = tr("Annulla") : RipristinaToolStripMenuItem.Text = tr("Ripristina")
        TagliaToolStripMenuItem.Text = tr("Taglia") : CopiaToolStripMenuItem.Text = tr("Copia") : IncollaToolStripMenuItem.Text = tr("Incolla")
        SelezionaTuttoToolStripMenuItem.Text = tr("Seleziona tutto")
        PnlLegend.Visible = False
        ' Running the text-change handler once applies wrapping, colouring and the first snapshot
        ' to whatever text the box holds at load.
        TxbDescriptions_TextChanged(TxbDescriptions, e)
    End Sub

    ' Gestione click per la chiusura del form
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ' Mostra form gradualmente
    Private Sub TimerShow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShow.Tick
        ' Each tick raises opacity by 0.05, and the timer stops once opacity reaches 0.9 or more,
        ' so the form settles near 0.9 rather than fully opaque.
        If Me.Opacity < 0.9 Then : Me.Opacity += 0.05
        Else : TimerShow.Stop()
        End If
    End Sub

    ' Gestione tastiera per la riga aggiuntiva
    Private Sub TxbDescriptions_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxbDescriptions.KeyDown
        Select Case e.KeyCode
            Case Keys.Back ' tasto backspace
                ' Backspace right after a soft break or a line feed is handled here. After a soft
                ' break, the visible character before it is removed too, since the break itself
                ' can't be seen. The guard skips the last two caret positions. At position 0 the
                ' index -1 throws, and the empty Catch leaves the key to its normal behaviour.
                If TxbDescriptions.SelectionStart < TxbDescriptions.TextLength - 1 Then
                    Try
                        Dim CharToRemove As Char = Me.TxbDescriptions.Text(TxbDescriptions.SelectionStart - 1)
                        If CharToRemove = vbFormFeed Or CharToRemove = vbLf Then
                            TxbDescriptions.Hide()
                            Dim SelStart As Integer = TxbDescriptions.SelectionStart
                            Dim SelLen As Integer = TxbDescriptions.SelectionLength
                            ' Example: in "ab\fcd" with the caret at 3, the form feed at 2 is
                            ' removed, then "b" at 1, leaving "acd" with the caret at 1.
                            SelStart -= 1 : TxbDescriptions.Text = TxbDescriptions.Text.Remove(SelStart, 1)
                            If CharToRemove = vbFormFeed Then : SelStart -= 1 : TxbDescriptions.Text = TxbDescriptions.Text.Remove(SelStart, 1) : End If
                            TxbDescriptions.SelectionLength = SelLen : TxbDescriptions.SelectionStart = SelStart
                            ' The key press is suppressed as well, or the box's own Backspace removes one more character.
                            TxbDescriptions.Show() : TxbDescriptions.Focus() : e.SuppressKeyPress = True
                        End If
                    Catch
                    End Try
                End If
            Case Keys.Enter ' tasto Enter
                If TxbDescriptions.SelectionStart < TxbDescriptions.TextLength - 1 Then
                    Try
                        ' Enter at a soft break turns it into two line feeds with the caret
                        ' between them: "abc\fdef" with the caret at 3 becomes "abc\n\ndef" with
                        ' the caret at 4.
                        If Me.TxbDescriptions.Text(TxbDescriptions.SelectionStart) = vbFormFeed Then
                            TxbDescriptions.Hide()
                            Dim SelStart As Integer = TxbDescriptions.SelectionStart
                            Dim SelLen As Integer = TxbDescriptions.SelectionLength
                            TxbDescriptions.Text = TxbDescriptions.Text.Remove(SelStart, 1).Insert(SelStart, vbLf & vbLf)
                            TxbDescriptions.SelectionLength = SelLen : TxbDescriptions.SelectionStart = SelStart + 1
                            TxbDescriptions.Show() : TxbDescriptions.Focus() : e.Handled = True
                        End If
                    Catch
                    End Try
                End If
            Case Keys.Delete ' tasto Delete
                If TxbDescriptions.SelectionStart < TxbDescriptions.TextLength - 1 Then
                    Try
                        ' Delete in front of a soft break removes the break and the visible
                        ' character after it. In front of a line feed it removes only that
                        ' character. Example: "ab\fcd" with the caret at 2 becomes "abd".
                        Dim CharToRemove As Char = Me.TxbDescriptions.Text(TxbDescriptions.SelectionStart)
                        If CharToRemove = vbFormFeed Or CharToRemove = vbLf Then
                            TxbDescriptions.Hide()
                            Dim SelStart As Integer = TxbDescriptions.SelectionStart
                            Dim SelLen As Integer = TxbDescriptions.SelectionLength
                            TxbDescriptions.Text = TxbDescriptions.Text.Remove(SelStart, If(CharToRemove = vbFormFeed, 2, 1))
                            TxbDescriptions.SelectionLength = SelLen : TxbDescriptions.SelectionStart = SelStart
                            TxbDescriptions.Show() : TxbDescriptions.Focus() : e.Handled = True
                        End If
                    Catch
                    End Try
                End If
        End Select
    End Sub

    ' Controllo caratteri inseribili via tastiera
    Private Sub TxbDescriptions_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxbDescriptions.KeyPress
        If Not Char.IsControl(e.KeyChar) Then ' tasti normali
            ' Printable characters with a code of 127 or more are refused with a beep, except the
            ' euro and degree signs. Control keys such as Backspace and Enter pass through
            ' untouched.
            If AscW(e.KeyChar) >= 127 And e.KeyChar <> "€" And e.KeyChar <> "°" Then e.Handled = True : Beep()
        End If
    End Sub

    ' Gestione numero righe
    Private Sub TxbDescriptions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxbDescriptions.TextChanged
        Try
            ' Exceptions from the rewrap are swallowed, so the snapshot below is still taken if
            ' CheckNumLines fails part-way.
            CheckNumLines()
        Catch
        End Try
        ' The snapshot is taken after the rewrap, so what CheckNumLines restores on overflow is
        ' already wrapped text.
        lastTextDescriptions = TxbDescriptions.Rtf : lastStartDescriptions = TxbDescriptions.SelectionStart : lastLenDescriptions = TxbDescriptions.SelectionLength
    End Sub

    ' Controllo righe descrizioni
    Private Sub CheckNumLines()
        ' The box stays hidden while its text is rebuilt and recoloured; SetLineColors shows it
        ' again at the end.
        TxbDescriptions.Hide()

        ' Main code
        Dim startDescriptions As Integer = TxbDescriptions.SelectionStart : Dim lenDescriptions As Integer = TxbDescriptions.SelectionLength
        ' The line count starts from the box's current Lines and grows by one for each soft break
        ' added below. It decides both the colouring and the 28-line limit.
        Dim newLines As Integer = TxbDescriptions.Lines.Length : Dim testStr As String = TxbDescriptions.Text
        ' Rimozione caratteri inseribili solo invisibili
        Do While (testStr.Contains(vbFormFeed)) : Dim pipeIndex = testStr.IndexOf(vbFormFeed) : testStr = testStr.Remove(pipeIndex, 1)
            If startDescriptions > pipeIndex Then startDescriptions -= 1
        Loop

        ' Controllo righe a capo
        Dim strSpl() As String = testStr.Split(vbLf)
        Dim strPad As Integer = 0
        For j = 0 To strSpl.Length - 1
            ' Controllo righe troppo lunghe e divisione
            If strSpl(j).Length > 60 Then
                Dim descrAddNewLine As New List(Of String) : Dim sptAddNewLine As Integer = 0
                ' Chunks of 60 characters are cut while more than 60 characters remain past the
                ' cut point. Example: a 130-character line yields chunks 0–59 and 60–119 plus a
                ' 10-character tail, so two soft breaks. A 120-character line gets one break, and
                ' a 60-character line none.
                Do While (strSpl(j).Length > (sptAddNewLine + 60))
                    descrAddNewLine.Add(strSpl(j).Substring(sptAddNewLine, 60)) : sptAddNewLine += 60
                    ' Each break inserted before the caret shifts it right by one. strPad is the
                    ' offset where this line starts in the rebuilt text.
                    If startDescriptions > strPad + sptAddNewLine Then startDescriptions += 1
                    newLines += 1
                Loop
                Dim remainingStr As String = String.Empty
                For i = 0 To descrAddNewLine.Count - 1
                    remainingStr &= descrAddNewLine(i) & vbFormFeed
                Next
                ' The cut prefix is replaced by the chunks, each followed by a form feed, and the
                ' tail stays after them.
                strSpl(j) = strSpl(j).Remove(0, sptAddNewLine).Insert(0, remainingStr)
            End If

            ' The +1 counts the line feed that rejoins this line to the next.
            strPad += strSpl(j).Length + 1
        Next

        Dim finalStr As String = String.Empty
        For k = 0 To strSpl.Length - 1
            finalStr &= strSpl(k)
            If k < strSpl.Length - 1 Then finalStr &= vbLf
        Next
        ' Assigning Text drops the earlier colouring, which is reapplied below; the adjusted caret
        ' and selection are put back.
        TxbDescriptions.Text = finalStr : TxbDescriptions.SelectionLength = lenDescriptions : TxbDescriptions.SelectionStart = startDescriptions

        ' Selezione colori per numero righe
        If newLines > 12 Then
            ' Line index 12 is the thirteenth line, and its first character starts the yellow
            ' overflow region.
            Dim StartColor As Integer = TxbDescriptions.GetFirstCharIndexFromLine(12)
            SetLineColors(StartColor)
            PnlLegend.Visible = True
            If newLines > 28 Then
                ' Beyond 28 lines the edit is undone by restoring the last accepted RTF, placing
                ' the adjusted caret and beeping.
                TxbDescriptions.Rtf = lastTextDescriptions
                TxbDescriptions.SelectionStart = startDescriptions : TxbDescriptions.SelectionLength = lenDescriptions
                Beep()
            End If
        Else
            ' Passing the text length colours everything white and nothing yellow.
            SetLineColors(TxbDescriptions.TextLength)
            PnlLegend.Visible = False
        End If
    End Sub

    ' Funzione per l'impostazione colore per le linee eccedenti il numero massimo di righe
    Private Sub SetLineColors(ByVal startIndex As Integer)
        ' Colouring works through the selection, so the user's selection is saved first and
        ' restored afterwards.
        If TxbDescriptions.Lines.Length > 0 Then
            Dim startBox As Integer = TxbDescriptions.SelectionStart
            Dim lenBox As Integer = TxbDescriptions.SelectionLength
            Dim start As Integer = startIndex
            Dim len As Integer = TxbDescriptions.TextLength - startIndex
            TxbDescriptions.SelectionStart = start : TxbDescriptions.SelectionLength = len
            TxbDescriptions.SelectionColor = Color.Yellow
            TxbDescriptions.SelectionStart = 0 : TxbDescriptions.SelectionLength = start
            TxbDescriptions.SelectionColor = Color.White
            TxbDescriptions.SelectionLength = lenBox : TxbDescriptions.SelectionStart = startBox
        End If
        ' This runs even for empty text, so the Hide at the start of CheckNumLines is always
        ' matched.
        TxbDescriptions.Show()
        TxbDescriptions.Focus()
    End Sub


    ' --------------------------- MENU RAPIDO TASTO DESTRO MOUSE/TOUCHPAD --------------------------------

    ' Annulla
    Private Sub AnnullaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnullaToolStripMenuItem.Click
        If TxbDescriptions.CanUndo Then TxbDescriptions.Undo()
    End Sub

    ' Ripristina
    Private Sub RipristinaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RipristinaToolStripMenuItem.Click
        If TxbDescriptions.CanRedo Then TxbDescriptions.Redo()
    End Sub

    ' Taglia
    Private Sub TagliaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagliaToolStripMenuItem.Click
        If TxbDescriptions.SelectionLength > 0 Then TxbDescriptions.Cut()
    End Sub

    ' Copia
    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        If TxbDescriptions.SelectionLength > 0 Then TxbDescriptions.Copy()
    End Sub

    ' Incolla
    Private Sub IncollaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncollaToolStripMenuItem.Click
        ' Only the plain-text clipboard format is pasted, so rich-text formatting from the
        ' clipboard is not brought in.
        If TxbDescriptions.CanPaste(System.Windows.Forms.DataFormats.GetFormat("TEXT")) Then TxbDescriptions.Paste(System.Windows.Forms.DataFormats.GetFormat("TEXT"))
    End Sub

    ' Seleziona tutto
    Private Sub SelezionaTuttoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelezionaTuttoToolStripMenuItem.Click
        If TxbDescriptions.TextLength > 0 Then TxbDescriptions.SelectAll()
    End Sub

    ' Gestione menu contestuale uscito dalla casella descrizioni
    Private Sub DescriptionsContextMenu_Opened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionsContextMenu.Opened
        ' Check annulla/ripristina
        If TxbDescriptions.CanUndo Then : AnnullaToolStripMenuItem.Enabled = True : Else : AnnullaToolStripMenuItem.Enabled = False : End If
        ' Each item's enabled state mirrors the guard in its click handler, so a disabled item
        ' matches a click that would do nothing.
        If TxbDescriptions.CanRedo Then : RipristinaToolStripMenuItem.Enabled = True : Else : RipristinaToolStripMenuItem.Enabled = False : End If
        ' Check taglia/copia
        If TxbDescriptions.SelectionLength > 0 Then : TagliaToolStripMenuItem.Enabled = True : CopiaToolStripMenuItem.Enabled = True
        Else : TagliaToolStripMenuItem.Enabled = False : CopiaToolStripMenuItem.Enabled = False
        End If
        ' Check incolla
        If TxbDescriptions.CanPaste(System.Windows.Forms.DataFormats.GetFormat("TEXT")) Then : IncollaToolStripMenuItem.Enabled = True
        Else : IncollaToolStripMenuItem.Enabled = False
        End If
        ' Check seleziona tutto
        If TxbDescriptions.TextLength > 0 Then : SelezionaTuttoToolStripMenuItem.Enabled = True : Else : SelezionaTuttoToolStripMenuItem.Enabled = False : End If
    End Sub

    ' --------------------------- GESTIONE PULSANTE CHIUSURA --------------------------------

    Private Sub BtnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseHover
        ' Hovering shows the highlighted close image; leaving the button reverts it to the normal
        ' one.
        BtnClose.BackgroundImage = My.Resources.WhiteCloseButton_enter
    End Sub

    Private Sub BtnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseLeave
        BtnClose.BackgroundImage = My.Resources.WhiteCloseButton_normal
    End Sub

    Private Sub BtnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnClose.MouseDown
        ' Pressing the button also shows the normal image, dropping the hover highlight while it
        ' is held down.
        BtnClose.BackgroundImage = My.Resources.WhiteCloseButton_normal
    End Sub

End Class
