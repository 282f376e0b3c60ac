''' <summary>
''' Lets the user tick a hide flag on product rows and saves those flags to the database when the
''' window closes. On load, the column headers and labels are translated, a row filter is set on the
''' binding source, and the Products table is filled. Typing in the search box rebuilds the filter.
''' The arrow panels and the ID box move the current record, and a timer fades the form in and
''' repeats arrow moves while an arrow is held. The held state in the flag fields is shared between
''' the mouse handlers and the timer.
''' </summary>
Public Class FormHideProducts

#Region "Declaration"

    ''' <summary>
    ''' Set by an arrow's MouseDown and cleared by its MouseUp, then read on each timer tick to
    ''' decide on auto-repeat; upPressed takes priority if both are set.
    ''' </summary>
    Private downPressed As Boolean
    Private upPressed As Boolean
    ''' <summary>
    ''' Number of consecutive timer ticks an arrow has been held; reset to 0 when neither arrow is
    ''' pressed.
    ''' </summary>
    Private countUpDownPressed As Integer
    Private currentDecimals As Integer

#End Region

#Region "Methods"

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shrinks the button by 4 pixels, one pixel per pass, calling DoEvents so each step is painted
    ''' as a press animation.
    ''' </summary>
    Private Sub BtnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnClose.MouseDown
        Dim minValue As Integer = BtnClose.Width - 4
        While BtnClose.Width > minValue
            BtnClose.Width -= 1
            Application.DoEvents()
        End While
    End Sub

#Region "Timer"

    ''' <summary>
    ''' Fades the form in by 0.05 per tick until opacity reaches 0.9 or more, then drives arrow
    ''' auto-repeat and the ID box refresh.
    ''' </summary>
    Private Sub TimerApplication_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerApplication.Tick

        'effetto apertura
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.05
        End If

        ScrollManagement()

    End Sub

#End Region

#Region "Form"

    Private Sub FormRicerca_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        'Evita errori di save database tipo "saving NULL to not null"
        Me.Validate()

        ' The grid's EndEdit commits a checkbox still being edited (Mono's Validate does nothing)
        ' and the binding source's EndEdit its row. Without them, Update would miss that change.
        DataGridProducts.EndEdit()
        ProductsBindingSource.EndEdit()
        ' Writes the Products table's pending changes, including the hide flags, back through the
        ' table adapter.
        ProductsTableAdapter.Update(DataSetMain.Products)

    End Sub

    Private Sub FormRicerca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = tr("Nascondi Prodotti")
        LblDescrHowToHide.Text = tr("Selezionare la casella " & Chr(34) & "Nascondi" & Chr(34) & " per i prodotti che si desidera escludere dalla reportistica") & "..."
        LblSearchParameter.Text = tr("Ricerca") & " :"

        IDDataGridViewTextBoxColumn.HeaderText = tr("No.")
        CodeDataGridViewTextBoxColumn.HeaderText = tr("Codice Prodotto")
        NameDataGridViewTextBoxColumn.HeaderText = tr("Nome Prodotto")
        HideInStockDataGridViewCheckBoxColumn.HeaderText = tr("Nascondi")

        ' The TextChanged this raises does not refilter, because the search box is not the active
        ' control during load.
        TxbSearchProduct.Text = String.Empty

        ' The filter is set on the binding source before Fill, so rows show already filtered.
        SetFilter()
        ProductsTableAdapter.Fill(DataSetMain.Products)

    End Sub

#End Region

#Region "Search"

    Private Sub SetFilter()

        Try

            Dim filterString As String

            ' With the flag set, any positive ID is allowed except the nine round thousands
            ' listed; without it, only IDs 1 to 999 are allowed.
            If FormMain.MemoryExpansion Then
                filterString = "(ID > 0) AND (ID <> 1000) AND (ID <> 2000) AND (ID <> 3000) AND (ID <> 4000) AND (ID <> 5000) AND (ID <> 6000) AND (ID <> 7000) AND (ID <> 8000) AND (ID <> 9000)"
            Else
                filterString = "(ID > 0) AND (ID < 1000)"
            End If

            ' A term made only of spaces adds no search clause; leading spaces are trimmed from
            ' the term.
            If Not TxbSearchProduct.Text.Replace(Chr(32), String.Empty) = String.Empty Then
                ' Quotes are doubled so they stay inside the filter string literal.
                ' Wildcard and bracket characters are wrapped in brackets so they match literally.
                Dim searchedParameter As String = LikeLiteral(TxbSearchProduct.Text.TrimStart(Chr(32)))
                ' A row matches when the term appears anywhere in its Code or its Name.
                filterString &= " AND ((Code LIKE '%" & searchedParameter & "%') OR (Name LIKE '%" & searchedParameter & "%'))"
            End If

            ProductsBindingSource.Filter = filterString

        Catch
        End Try

        ' Position is -1 when the filter leaves no rows, and then the ID box keeps its old text;
        ' otherwise it shows the 1-based position.
        If Not ProductsBindingSource.Position < 0 Then
            TxbIdProduct.Text = (ProductsBindingSource.Position + 1).ToString
        End If

    End Sub

#End Region

#Region "Navigator"

    Private Sub BtnDown_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDownProduct.MouseEnter
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowDX_enter
    End Sub

    Private Sub BtnUp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpProduct.MouseEnter
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowSX_enter
    End Sub

    Private Sub BtnDown_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDownProduct.MouseLeave
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowDX_normal
    End Sub

    Private Sub BtnUp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpProduct.MouseLeave
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowSX_normal
    End Sub

    Private Sub BtnDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownProduct.MouseDown

        Dim panel As Panel = CType(sender, Panel)
        panel.BackgroundImage = My.Resources.WhiteArrowDX_down

        ' Moves one record at once; any further moves come from ScrollManagement while downPressed
        ' stays set.
        ProductsBindingSource.MoveNext()
        downPressed = True

        ' Taking focus off the ID box lets ScrollManagement update the box text again.
        Me.ActiveControl = panel

    End Sub

    Private Sub BtnUp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpProduct.MouseDown

        Dim panel As Panel = CType(sender, Panel)
        panel.BackgroundImage = My.Resources.WhiteArrowSX_down

        ProductsBindingSource.MovePrevious()
        upPressed = True

        Me.ActiveControl = panel

    End Sub

    Private Sub BtnDown_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDownProduct.MouseUp
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowDX_enter
        downPressed = False
    End Sub

    Private Sub BtnUp_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUpProduct.MouseUp
        CType(sender, Panel).BackgroundImage = My.Resources.WhiteArrowSX_enter
        upPressed = False
    End Sub

    Private Sub TxbId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxbIdProduct.TextChanged

        ' Only typing by the user navigates; the text written by SetFilter and ScrollManagement is
        ' ignored here because the box is not focused then.
        If sender Is Me.ActiveControl Then

            Dim txt As TextBox = CType(sender, TextBox)
            Dim bs As BindingSource = ProductsBindingSource

            If txt.Text = String.Empty Then
                bs.MoveFirst()

            Else

                If IsNumeric(txt.Text) Then
                    ' Converts the 1-based entry to a 0-based position: typing 5 selects position
                    ' 4, and 0 or a negative value falls back to position 0.
                    Dim item As Integer = CInt(txt.Text) - 1
                    If item < 0 Then
                        item = Nothing
                    ElseIf item > bs.Count Then
                        item = bs.Count - 1
                    End If
                    bs.Position = item
                Else
                    ' Non-numeric input beeps and restores the current 1-based position, selected
                    ' so the next keystroke replaces it.
                    Beep()
                    txt.Text = (bs.Position + 1).ToString
                    txt.SelectAll()
                End If

            End If

        End If

    End Sub

    Private Sub ScrollManagement()

        Dim moveArrows As Boolean = False

        With TxbIdProduct
            With ProductsBindingSource

                ' Auto-repeat accelerates with hold time. For ticks 1 to 20 nothing moves. After
                ' that it moves on every 8th tick (for example 24), then every 5th after 100
                ' (105), every 2nd after 200, and on every tick after 300.
                If Not upPressed = True And Not downPressed = True Then
                    countUpDownPressed = Nothing
                Else
                    countUpDownPressed += 1

                    If countUpDownPressed > 300 Then
                        moveArrows = True
                    ElseIf countUpDownPressed > 200 Then
                        If countUpDownPressed Mod 2 = 0 Then
                            moveArrows = True
                        End If
                    ElseIf countUpDownPressed > 100 Then
                        If countUpDownPressed Mod 5 = 0 Then
                            moveArrows = True
                        End If
                    ElseIf countUpDownPressed > 20 Then
                        If countUpDownPressed Mod 8 = 0 Then
                            moveArrows = True
                        End If
                    End If
                    If moveArrows Then
                        If upPressed = True Then
                            .MovePrevious()
                        Else
                            .MoveNext()
                        End If
                    End If

                End If

                ' Keeps the ID box in step with the position, except while the user is typing in
                ' it, so their input is not overwritten.
                If Not Me.ActiveControl Is TxbIdProduct Then TxbIdProduct.Text = (.Position + 1).ToString

            End With

        End With

    End Sub

#End Region

    Private Sub TxbSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxbSearchProduct.TextChanged
        ' Refilters only while the user is typing in the search box, not when its text is set from
        ' code.
        If Me.ActiveControl Is CType(sender, TextBox) Then SetFilter()
    End Sub

#End Region

End Class
