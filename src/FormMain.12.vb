' Partial main MDI form that blinks per-scale transaction panels, times the status message,
' rebuilds and reloads the database, opens or refocuses child windows, and sends the selected
' archive records to the scales. Each list method starts a first record on every scale from 0 to 8
' whose status is DEVICE_ON, then opens the transfer window. Each record method scans the grid for
' the next selected row, builds a tab-separated command and sends it. It also records the sending
' state and the record position in the per-scale arrays deviceStatus and idForTimeOut. When no
' selected row remains, it pushes the transfer counter past MaxRecords and calls GetWeight. The
' details window copies each filter check state from a modal dialog, and only Indeterminate
' carries a specific filter value.
Partial Public Class FormMain
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Processes indexes 0 to 12 whose showTransaction counter is non-negative and decrements each
   ''' one per call, so a counter of N is handled on N+1 calls. For example, a counter of 3 toggles
   ''' the panel at 3, 2 and 1, then forces it visible at 0, and stops at -1.
   ''' </summary>
   Private Sub VisualTransactions()
      Dim i As Integer
      For i = 0 To 12
         If showTransaction(i) >= 0 Then
            Dim ScaleLabel As New Label
            ' Cases are tested in order, so when i equals currentScale, LblNetScale wins over the
            ' numbered label. Indexes 9 to 12 can keep the unattached new Label, but the i <= 8
            ' guards below keep them from touching any label.
            Select Case i
               Case currentScale
                  ScaleLabel = LblNetScale
               Case 0
                  ScaleLabel = LblNetScale1
               Case 1
                  ScaleLabel = LblNetScale2
               Case 2
                  ScaleLabel = LblNetScale3
               Case 3
                  ScaleLabel = LblNetScale4
               Case 4
                  ScaleLabel = LblNetScale5
               Case 5
                  ScaleLabel = LblNetScale6
               Case 6
                  ScaleLabel = LblNetScale7
               Case 7
                  ScaleLabel = LblNetScale8
               Case 8
                  ScaleLabel = LblNetScale9
            End Select
            ' When the counter has reached 0 the panel always ends visible; for larger counters
            ' the panel and its label flip on each call, producing a blink.
            If FlpTransaction.Visible = False Or (showTransaction(i) = 0) Then
               If i <= 8 Then
                  ScaleLabel.Visible = True
               End If
               FlpTransaction.Visible = True
               If showTransaction(i) = 0 Then
                  ' On the last step, pending edits in the transactions binding source are
                  ' committed.
                  TransactionsBindingSource.EndEdit()
               End If
            Else
               If i <= 8 Then
                  ScaleLabel.Visible = False
               End If
               FlpTransaction.Visible = False
            End If
            showTransaction(i) -= 1
         End If
      Next
   End Sub

   Private Sub LblStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblStatus.TextChanged
      ' Converts STATUS_INTERVAL into a number of application timer ticks, restarting the
      ' countdown whenever the status text changes; for example, 5000 / 250 gives 20 ticks. CInt
      ' rounds half values to even.
      timeoutMsgStatus = CInt(STATUS_INTERVAL / TimerApplication.Interval)
   End Sub

   ''' <summary>
   ''' Each flag selects whether the corresponding table group is reset and reinitialized, but all
   ''' six adapters refill afterwards, so the in-memory dataset is reloaded regardless of which
   ''' flags were set.
   ''' </summary>
   Private Sub InitializeDatabase(ByVal rCategories As Boolean, rCustomers As Boolean, rFreetext As Boolean, rProducts As Boolean, rScales As Boolean, rTransactions As Boolean)
      Dim setEmptyDb As New SetEmptyDatabase
      Me.Cursor = Cursors.WaitCursor
      ' Validate commits the focused control's pending edit before tables are reset, so it is not
      ' written back over the fresh data.
      Me.Validate()
      ' Reset runs before Initialize, both with the same flags.
      setEmptyDb.Reset(rCategories, rCustomers, rFreetext, rProducts, rScales, rTransactions)
      setEmptyDb.Initialize(rCategories, rCustomers, rFreetext, rProducts, rScales, rTransactions)
      CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
      CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
      FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
      ProductsTableAdapter.Fill(Me.DataSetMain.Products)
      DevicesTableAdapter.Fill(Me.DataSetMain.Devices)
      TransactionsTableAdapter.Fill(Me.DataSetMain.Transactions)
      Me.Cursor = Cursors.Default
   End Sub

   Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
      Dim AboutForm As New FormAbout
      AboutForm.ShowDialog()
   End Sub

   Private Sub ArchivioBilanciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivioBilanciaToolStripMenuItem.Click
      ' The products filter is reapplied on every click, whether the archive window is opened or
      ' only brought forward.
      SetProductsFilter()
      ' Decimals, window state and MDI parent are assigned only on first opening; an already open
      ' archive keeps its previous settings.
      If Not ChildIsOpen(FormArchivio) Then
         FormArchivio.decimals = GetApplicationDecimals()
         FormArchivio.FormState = FormWindowState.Maximized
         FormArchivio.MdiParent = Me
         FormArchivio.Show()
      Else
         FormArchivio.BringToFront()
         ActivateMdiChild(FormArchivio)
      End If
   End Sub

   Private Sub ListaPesateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaPesateToolStripMenuItem.Click
      ' Opens the weighings list as a maximized MDI child, or brings the existing one forward.
      If Not ChildIsOpen(FormPesate) Then
         FormPesate.FormState = FormWindowState.Maximized
         FormPesate.MdiParent = Me
         FormPesate.Show()
      Else
         FormPesate.BringToFront()
         ActivateMdiChild(FormPesate)
      End If
   End Sub

   Private Sub DettagliProduzioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DettagliProduzioneToolStripMenuItem.Click
      Dim FiltraForm As FormFiltraPesate
      Dim Location As System.Drawing.Point
      Dim ScreenPos As System.Drawing.Point

      ' Only on first opening does the filter dialog run; an already open details window is just
      ' activated, keeping its current filters.
      If Not ChildIsOpen(FormDettagli) Then
         FiltraForm = New FormFiltraPesate()
         ' Every filter value starts empty, and the scale at -1, so the dialog opens with no
         ' preselected value.
         FiltraForm.ScaleItem = -1
         FiltraForm.UserItem = String.Empty
         FiltraForm.InOutItem = String.Empty
         FiltraForm.PerUnitItem = String.Empty
         FiltraForm.CategoryItem = String.Empty
         FiltraForm.ProductItem(0) = String.Empty
         FiltraForm.ProductItem(1) = String.Empty
         FiltraForm.CustomerItem(0) = String.Empty
         FiltraForm.CustomerItem(1) = String.Empty
         Dim i As Integer
         For i = 0 To 9
            FiltraForm.FreetextItem(i) = String.Empty
         Next

         ' Sizes the dialog from the left and bottom border panels and places it at the screen
         ' position of the menu strip's top-left corner.
         FiltraForm.Height = PnlBorderLeft.Height
         FiltraForm.Width = PnlBorderBottom.Width
         Location = New System.Drawing.Point(0, 0)
         ScreenPos = MenuStrip.PointToScreen(Location)
         FiltraForm.Location = ScreenPos


         ' The dialog result is not checked, so its check states are copied however the dialog was
         ' closed.
         FiltraForm.ShowDialog()

         ' Each value field is cleared before its check state is read, so only an Indeterminate
         ' box carries a value into the details window; Unchecked and Checked leave it empty, or
         ' -1 for the scale.
         FormDettagli.ScaleItem = -1
         If FiltraForm.ChbDevice.CheckState = CheckState.Unchecked Then
            FormDettagli.visualScale = CheckState.Unchecked
         ElseIf FiltraForm.ChbDevice.CheckState = CheckState.Checked Then
            FormDettagli.visualScale = CheckState.Checked
         Else
            FormDettagli.visualScale = CheckState.Indeterminate
            FormDettagli.ScaleItem = FiltraForm.ScaleItem
         End If

         FormDettagli.UserItem = String.Empty
         If FiltraForm.ChbUser.CheckState = CheckState.Unchecked Then
            FormDettagli.visualUser = CheckState.Unchecked
         ElseIf FiltraForm.ChbUser.CheckState = CheckState.Checked Then
            FormDettagli.visualUser = CheckState.Checked
         Else
            FormDettagli.visualUser = CheckState.Indeterminate
            FormDettagli.UserItem = FiltraForm.UserItem
         End If

         FormDettagli.InOutItem = String.Empty
         If FiltraForm.ChbInOut.CheckState = CheckState.Unchecked Then
            FormDettagli.visualInOut = CheckState.Unchecked
         ElseIf FiltraForm.ChbInOut.CheckState = CheckState.Checked Then
            FormDettagli.visualInOut = CheckState.Checked
         Else
            FormDettagli.visualInOut = CheckState.Indeterminate
            FormDettagli.InOutItem = FiltraForm.InOutItem
         End If

         FormDettagli.PerUnitItem = String.Empty
         If FiltraForm.ChbPerUnit.CheckState = CheckState.Unchecked Then
            FormDettagli.visualPerUnit = CheckState.Unchecked
         ElseIf FiltraForm.ChbPerUnit.CheckState = CheckState.Checked Then
            FormDettagli.visualPerUnit = CheckState.Checked
         Else
            FormDettagli.visualPerUnit = CheckState.Indeterminate
            FormDettagli.PerUnitItem = FiltraForm.PerUnitItem
         End If

         ' These six columns have no value filter, so Indeterminate is treated as Checked.
         If FiltraForm.ChbNet.CheckState = CheckState.Unchecked Then
            FormDettagli.visualNet = CheckState.Unchecked
         Else
            FormDettagli.visualNet = CheckState.Checked
         End If

         If FiltraForm.ChbTare.CheckState = CheckState.Unchecked Then
            FormDettagli.visualTare = CheckState.Unchecked
         Else
            FormDettagli.visualTare = CheckState.Checked
         End If

         If FiltraForm.ChbGross.CheckState = CheckState.Unchecked Then
            FormDettagli.visualGross = CheckState.Unchecked
         Else
            FormDettagli.visualGross = CheckState.Checked
         End If

         If FiltraForm.ChbQuantity.CheckState = CheckState.Unchecked Then
            FormDettagli.visualQuantity = CheckState.Unchecked
         Else
            FormDettagli.visualQuantity = CheckState.Checked
         End If

         If FiltraForm.ChbProgressive.CheckState = CheckState.Unchecked Then
            FormDettagli.visualProgressive = CheckState.Unchecked
         Else
            FormDettagli.visualProgressive = CheckState.Checked
         End If

         If FiltraForm.ChbPriceAmount.CheckState = CheckState.Unchecked Then
            FormDettagli.visualPriceAmount = CheckState.Unchecked
         Else
            FormDettagli.visualPriceAmount = CheckState.Checked
         End If

         FormDettagli.CategoryItem = String.Empty
         If FiltraForm.ChbCategory.CheckState = CheckState.Unchecked Then
            FormDettagli.visualCategory = CheckState.Unchecked
         ElseIf FiltraForm.ChbCategory.CheckState = CheckState.Checked Then
            FormDettagli.visualCategory = CheckState.Checked
         Else
            FormDettagli.visualCategory = CheckState.Indeterminate
            FormDettagli.CategoryItem = FiltraForm.CategoryItem
         End If

         ' Product and customer filters carry two values each, both copied together when the box
         ' is Indeterminate.
         FormDettagli.ProductItem(0) = String.Empty
         FormDettagli.ProductItem(1) = String.Empty
         If FiltraForm.ChbProduct.CheckState = CheckState.Unchecked Then
            FormDettagli.visualProduct = CheckState.Unchecked
         ElseIf FiltraForm.ChbProduct.CheckState = CheckState.Checked Then
            FormDettagli.visualProduct = CheckState.Checked
         Else
            FormDettagli.visualProduct = CheckState.Indeterminate
            FormDettagli.ProductItem(0) = FiltraForm.ProductItem(0)
            FormDettagli.ProductItem(1) = FiltraForm.ProductItem(1)
         End If

         FormDettagli.CustomerItem(0) = String.Empty
         FormDettagli.CustomerItem(1) = String.Empty
         If FiltraForm.ChbCustomer.CheckState = CheckState.Unchecked Then
            FormDettagli.visualCustomer = CheckState.Unchecked
         ElseIf FiltraForm.ChbCustomer.CheckState = CheckState.Checked Then
            FormDettagli.visualCustomer = CheckState.Checked
         Else
            FormDettagli.visualCustomer = CheckState.Indeterminate
            FormDettagli.CustomerItem(0) = FiltraForm.CustomerItem(0)
            FormDettagli.CustomerItem(1) = FiltraForm.CustomerItem(1)
         End If

         ' The ten free-text filters follow the same rule, with ChbFreetext01 to ChbFreetext10
         ' mapping to FreetextItem indexes 0 to 9.
         FormDettagli.FreetextItem(0) = String.Empty
         If FiltraForm.ChbFreetext01.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext01 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext01.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext01 = CheckState.Checked
         Else
            FormDettagli.visualFreetext01 = CheckState.Indeterminate
            FormDettagli.FreetextItem(0) = FiltraForm.FreetextItem(0)
         End If

         FormDettagli.FreetextItem(1) = String.Empty
         If FiltraForm.ChbFreetext02.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext02 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext02.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext02 = CheckState.Checked
         Else
            FormDettagli.visualFreetext02 = CheckState.Indeterminate
            FormDettagli.FreetextItem(1) = FiltraForm.FreetextItem(1)
         End If

         FormDettagli.FreetextItem(2) = String.Empty
         If FiltraForm.ChbFreetext03.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext03 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext03.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext03 = CheckState.Checked
         Else
            FormDettagli.visualFreetext03 = CheckState.Indeterminate
            FormDettagli.FreetextItem(2) = FiltraForm.FreetextItem(2)
         End If

         FormDettagli.FreetextItem(3) = String.Empty
         If FiltraForm.ChbFreetext04.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext04 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext04.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext04 = CheckState.Checked
         Else
            FormDettagli.visualFreetext04 = CheckState.Indeterminate
            FormDettagli.FreetextItem(3) = FiltraForm.FreetextItem(3)
         End If

         FormDettagli.FreetextItem(4) = String.Empty
         If FiltraForm.ChbFreetext05.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext05 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext05.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext05 = CheckState.Checked
         Else
            FormDettagli.visualFreetext05 = CheckState.Indeterminate
            FormDettagli.FreetextItem(4) = FiltraForm.FreetextItem(4)
         End If

         FormDettagli.FreetextItem(5) = String.Empty
         If FiltraForm.ChbFreetext06.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext06 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext06.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext06 = CheckState.Checked
         Else
            FormDettagli.visualFreetext06 = CheckState.Indeterminate
            FormDettagli.FreetextItem(5) = FiltraForm.FreetextItem(5)
         End If

         FormDettagli.FreetextItem(6) = String.Empty
         If FiltraForm.ChbFreetext07.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext07 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext07.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext07 = CheckState.Checked
         Else
            FormDettagli.visualFreetext07 = CheckState.Indeterminate
            FormDettagli.FreetextItem(6) = FiltraForm.FreetextItem(6)
         End If

         FormDettagli.FreetextItem(7) = String.Empty
         If FiltraForm.ChbFreetext08.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext08 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext08.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext08 = CheckState.Checked
         Else
            FormDettagli.visualFreetext08 = CheckState.Indeterminate
            FormDettagli.FreetextItem(7) = FiltraForm.FreetextItem(7)
         End If

         FormDettagli.FreetextItem(8) = String.Empty
         If FiltraForm.ChbFreetext09.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext09 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext09.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext09 = CheckState.Checked
         Else
            FormDettagli.visualFreetext09 = CheckState.Indeterminate
            FormDettagli.FreetextItem(8) = FiltraForm.FreetextItem(8)
         End If

         FormDettagli.FreetextItem(9) = String.Empty
         If FiltraForm.ChbFreetext10.CheckState = CheckState.Unchecked Then
            FormDettagli.visualFreetext10 = CheckState.Unchecked
         ElseIf FiltraForm.ChbFreetext10.CheckState = CheckState.Checked Then
            FormDettagli.visualFreetext10 = CheckState.Checked
         Else
            FormDettagli.visualFreetext10 = CheckState.Indeterminate
            FormDettagli.FreetextItem(9) = FiltraForm.FreetextItem(9)
         End If

         ' A form shown with ShowDialog is not disposed on close, so it is disposed here after all
         ' its values have been read.
         FiltraForm.Dispose()
         FormDettagli.FormState = FormWindowState.Maximized
         FormDettagli.MdiParent = Me
         FormDettagli.Show()

      Else
         FormDettagli.BringToFront()
         ActivateMdiChild(FormDettagli)
      End If

   End Sub

   Private Sub GiacenzaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiacenzaToolStripMenuItem.Click
      ' The caption is refreshed from the menu item text on every click, even when the window is
      ' already open.
      FormGiacenze.Text = GiacenzaToolStripMenuItem.Text

      If Not ChildIsOpen(FormGiacenze) Then
         FormGiacenze.FormState = FormWindowState.Maximized
         FormGiacenze.MdiParent = Me
         FormGiacenze.Show()
      Else
         FormGiacenze.BringToFront()
         ActivateMdiChild(FormGiacenze)
      End If

   End Sub

   Sub WriteProductList()
      Dim i As Integer
      For i = 0 To 8
         ' Only scales whose deviceParameters(DEVICE_STATUS) entry is DEVICE_ON get a first record, each
         ' starting at 1.
         If deviceParameters(DEVICE_STATUS)(i) = DEVICE_ON Then
            WriteProduct(i, 1)
         End If
      Next
      ' The per-record row count passed to the transfer window is 1, or maxDescriptionRows when
      ' the archive sends descriptions too.
      Dim descriptions As Integer = 1
      If FormArchivio.Descriptions Then
         descriptions = maxDescriptionRows
      End If
      ' The transfer window is told the total count of selected product rows.
      OpenDataTransfer(UtilityFunctions.OUTPUT, FormArchivio.DataGridProducts.SelectedRows.Count, descriptions)
   End Sub
   
   ''' <summary>
   ''' idRecord is a 1-based grid position that may carry a page offset in thousands. The method
   ''' finds the next selected product at or after it and sends one "WA" data command to the given
   ''' scale.
   ''' </summary>
   Private Sub WriteProduct(ByVal scale As Integer, ByVal idRecord As Integer)
      ' idRecord: 1..n relativo alla singola bilancia
      Dim cmd As String
      Dim row As DataRowView
      Dim i As Integer
      Dim selectedRecord As Integer

      ' Removes whole thousands, so 2003 becomes 3, turning a paged index back into a grid
      ' position.
      Do While idRecord >= 1000
         idRecord -= 1000
      Loop
      If idRecord > 0 Then
         ' Grid row idRecord - 1 is checked; unselected rows advance the position. For example,
         ' with only rows 0 and 2 selected, starting at 2 skips row 1 and stops at 3.
         Do While idRecord <= FormArchivio.ProductsBindingSource.Count
            If Not FormArchivio.DataGridProducts.Rows(idRecord - 1).Selected Then
               idRecord += 1
            Else
               Exit Do
            End If
         Loop
      End If

      ' A position of 0 or past the last row means nothing is left to send.
      If idRecord > 0 And idRecord <= FormArchivio.ProductsBindingSource.Count Then
         cmd = "WA"
         selectedRecord = idRecord
         ' The main form's ProductsBindingSource is indexed by the position plus 1000 per
         ' productPage, so with page 1 position 3 reads item 1003.
         idRecord += 1000 * productPage
         row = CType(ProductsBindingSource.Item(idRecord), DataRowView)
         ' The ID is zero-padded to 4 digits with MemoryExpansion, otherwise to 3. Numeric fields
         ' are space-padded to fixed widths, and every field ends with a tab.
         If MemoryExpansion Then
            cmd = cmd & row("ID").ToString.PadLeft(4, "0"c) & vbTab
         Else
            cmd = cmd & row("ID").ToString.PadLeft(3, "0"c) & vbTab
         End If
         cmd = cmd & row("Code").ToString & vbTab
         cmd = cmd & row("Name").ToString & vbTab
         cmd = cmd & row("Tare").ToString.PadLeft(7, " "c) & vbTab
         cmd = cmd & row("Price").ToString.PadLeft(9, " "c) & vbTab
         cmd = cmd & row("Expiry").ToString.PadLeft(4, " "c) & vbTab
         ' Any Mode other than "0" is sent as "C", and "0" as "P".
         If row("Mode").ToString <> "0" Then
            cmd = cmd & "C" & vbTab
         Else
            cmd = cmd & "P" & vbTab
         End If
         cmd = cmd & row("UnitWeight").ToString.PadLeft(7, " "c) & vbTab
         cmd = cmd & row("Ean").ToString.PadLeft(6, "0"c) & vbTab
         ' Only a single-character PrintFormat is sent as that character; "Std" and every longer
         ' or empty value become "0".
         If row("PrintFormat").ToString <> "Std" And row("PrintFormat").ToString.Length = 1 Then
            cmd = cmd & row("PrintFormat").ToString.Chars(0) & vbTab
         Else
            cmd = cmd & "0" & vbTab
         End If
         cmd = cmd & row("CategoryId").ToString.PadLeft(3, "0"c) & vbTab
         cmd = cmd & row("CustomerId").ToString.PadLeft(3, "0"c) & vbTab
         ' The sending state is set before Send so the scale's reply is handled as a product
         ' transfer.
         deviceStatus(scale) = PRODUCT_SENDING
         Send(scale, cmd, True)
         ' The " (" segment of this text is the cut point WriteDescription uses to replace the
         ' suffix.
         FormTrasmissione.TextRecord(scale) = MyTranslationManager.tr("Prodotto") & "  " & row("ID").ToString.PadLeft(3, "0"c) & "  " & row("Name").ToString & "  (" & MyTranslationManager.tr("dati") & ")   " & MyTranslationManager.tr("trasmissione")
         FormTrasmissione.SubRecordCounter(scale) = 0
         ' sel counts selected rows before the sent one, giving its zero-based rank among
         ' selections. With rows 0, 2 and 5 selected and position 6, rows 0 to 4 are counted and
         ' sel is 2.
         Dim sel As Integer = 0
         For i = 0 To FormArchivio.ProductsBindingSource.Count - 1
            If i >= selectedRecord - 1 Then Exit For
            If FormArchivio.DataGridProducts.Rows(i).Selected Then
               sel += 1
            End If
         Next
         FormTrasmissione.RecordCounter(scale) = sel
         ' The stored index includes the page offset, which the thousands loop above strips if it
         ' comes back as idRecord.
         idForTimeOut(scale) = idRecord
      Else
         ' Signals the end of the list for this scale by exceeding MaxRecords, then returns the
         ' scale to weighing via GetWeight.
         FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
         deviceStatus(scale) = WEIGHT_GOT
         GetWeight(scale)
      End If

   End Sub

   ''' <summary>
   ''' Sends one description line of a product as a "WD" command, indexing ProductsBindingSource
   ''' directly with no page offset or grid lookup.
   ''' </summary>
   Private Sub WriteDescription(ByVal scale As Integer, ByVal idProduct As Integer, ByVal descriptionRow As Integer)
      ' idProduct: 0..n relativo all'array
      Dim cmd As String = "WD"
      Dim row As DataRowView
      Dim descriptions() As String
      Dim text As String

      row = CType(ProductsBindingSource.Item(idProduct), DataRowView)
      If MemoryExpansion Then
         cmd = cmd & row("ID").ToString.PadLeft(4, "0"c) & "T"
      Else
         cmd = cmd & row("ID").ToString.PadLeft(3, "0"c) & "T"
      End If
      ' Line numbers are sent 1-based in two digits, so descriptionRow 0 becomes "01".
      cmd = cmd & (descriptionRow + 1).ToString.PadLeft(2, "0"c)

      ' A form-feed character is treated as a line break just like LF, then the text is split into
      ' lines.
      descriptions = row("Descriptions").ToString.Replace(ChrW(12).ToString, vbLf).Split(vbLf.Chars(0))
      ' If the product has fewer lines than descriptionRow + 1, the command carries the ID and
      ' line number with no text.
      If descriptions.Length > descriptionRow Then
         cmd = cmd & descriptions(descriptionRow).Replace(vbLf, String.Empty)
      End If
      ' The state is set before sending so the reply is handled as a description transfer.
      deviceStatus(scale) = DESCRIPTION_SENDING
      Send(scale, cmd, True)
      text = FormTrasmissione.TextRecord(scale)
      ' Precondition: TextRecord for this scale must already contain " (", as set by WriteProduct;
      ' the product part is kept and the suffix is replaced.
      text = text.Substring(0, text.IndexOf("  ("))
      text = text & "  ( " & MyTranslationManager.tr("descrizioni riga") & " " & CStr(descriptionRow + 1) & " )   " & MyTranslationManager.tr("trasmissione")
      FormTrasmissione.TextRecord(scale) = text
      ' Counts description lines sent for the current product; WriteProduct resets it to 0.
      FormTrasmissione.SubRecordCounter(scale) += 1

   End Sub

   ''' <summary>
   ''' Starts customer transfer on each scale from 0 to 8 whose status is DEVICE_ON, then opens the
   ''' transfer window with one row per record.
   ''' </summary>
   Sub WriteCustomerList()
      Dim i As Integer
      For i = 0 To 8
         If deviceParameters(DEVICE_STATUS)(i) = DEVICE_ON Then
            WriteCustomer(i, 1)
         End If
      Next
      OpenDataTransfer(UtilityFunctions.OUTPUT, FormArchivio.DataGridCustomers.SelectedRows.Count, 1)
   End Sub

   ''' <summary>
   ''' Finds the first selected customer from idRecord onward and sends a "WC" command. Unlike
   ''' WriteProduct, there is no page offset, and idRecord must be at least 1.
   ''' </summary>
   Private Sub WriteCustomer(ByVal scale As Integer, ByVal idRecord As Integer)
      Dim cmd As String
      Dim row As DataRowView
      Dim i As Integer

      ' The selection is read from grid row idRecord - 1, while the record sent is
      ' CustomersBindingSource item idRecord. Scanning stops when idRecord reaches the count, so
      ' grid rows 0 to Count - 2 are checked; with 5 customers, idRecord runs from 1 to 4.
      Do While idRecord < CustomersBindingSource.Count
         If Not FormArchivio.DataGridCustomers.Rows(idRecord - 1).Selected Then
            idRecord += 1
         Else
            Exit Do
         End If
      Loop

      If idRecord < CustomersBindingSource.Count Then
         ' The customer fields follow the ID, each ending in a tab, in the order code, name,
         ' address, city, Iva.
         cmd = "WC"
         row = CType(CustomersBindingSource.Item(idRecord), DataRowView)
         If MemoryExpansion Then
            cmd = cmd & row("ID").ToString.PadLeft(4, "0"c) & vbTab
         Else
            cmd = cmd & row("ID").ToString.PadLeft(3, "0"c) & vbTab
         End If
         cmd = cmd & row("Code").ToString & vbTab
         cmd = cmd & row("Name").ToString & vbTab
         cmd = cmd & row("Address").ToString & vbTab
         cmd = cmd & row("City").ToString & vbTab
         cmd = cmd & row("Iva").ToString & vbTab
         ' The sending state is set before Send so the scale's reply is handled as a customer
         ' transfer.
         deviceStatus(scale) = CUSTOMER_SENDING
         Send(scale, cmd, True)
         FormTrasmissione.TextRecord(scale) = MyTranslationManager.tr("Cliente") & "  " & row("ID").ToString.PadLeft(3, "0"c) & "  " & row("Name").ToString & "  (" & MyTranslationManager.tr("dati") & ")   " & MyTranslationManager.tr("trasmissione")
         FormTrasmissione.SubRecordCounter(scale) = 0
         Dim sel As Integer = 0
         ' sel is the number of selected grid rows before index idRecord - 1, used as the record
         ' counter in the transfer window.
         For i = 0 To CustomersBindingSource.Count - 1
            If i >= idRecord - 1 Then Exit For
            If FormArchivio.DataGridCustomers.Rows(i).Selected Then
               sel += 1
            End If
         Next
         FormTrasmissione.RecordCounter(scale) = sel
         ' The stored index has no page offset, unlike products.
         idForTimeOut(scale) = idRecord
      Else
         ' No selected customer remains, so the counter goes past MaxRecords and the scale returns
         ' to weighing.
         FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
         deviceStatus(scale) = WEIGHT_GOT
         GetWeight(scale)
      End If

   End Sub


   ''' <summary>
   ''' Starts category transfer on each scale from 0 to 8 whose status is DEVICE_ON, then opens the
   ''' transfer window with one row per record.
   ''' </summary>
   Sub WriteCategoryList()
      Dim i As Integer
      For i = 0 To 8
         If deviceParameters(DEVICE_STATUS)(i) = DEVICE_ON Then
            WriteCategory(i, 1)
         End If
      Next
      OpenDataTransfer(UtilityFunctions.OUTPUT, FormArchivio.DataGridCategories.SelectedRows.Count, 1)
   End Sub

   ''' <summary>
   ''' Same scan and index pairing as WriteCustomer: grid row idRecord - 1 decides, item idRecord is
   ''' sent, and idRecord must be at least 1.
   ''' </summary>
   Private Sub WriteCategory(ByVal scale As Integer, ByVal idRecord As Integer)
      Dim cmd As String
      Dim row As DataRowView
      Dim i As Integer

      Do While idRecord < CategoriesBindingSource.Count
         If Not FormArchivio.DataGridCategories.Rows(idRecord - 1).Selected Then
            idRecord += 1
         Else
            Exit Do
         End If
      Loop

      If idRecord < CategoriesBindingSource.Count Then
         ' A category command carries only the padded ID and the name, each ending in a tab.
         cmd = "WG"
         row = CType(CategoriesBindingSource.Item(idRecord), DataRowView)
         If MemoryExpansion Then
            cmd = cmd & row("ID").ToString.PadLeft(4, "0"c) & vbTab
         Else
            cmd = cmd & row("ID").ToString.PadLeft(3, "0"c) & vbTab
         End If
         cmd = cmd & row("Name").ToString & vbTab
         ' The sending state is set before Send so the scale's reply is handled as a category
         ' transfer.
         deviceStatus(scale) = CATEGORY_SENDING
         Send(scale, cmd, True)
         FormTrasmissione.TextRecord(scale) = MyTranslationManager.tr("Categoria") & "  " & row("ID").ToString.PadLeft(3, "0"c) & "  " & row("Name").ToString & "  (" & MyTranslationManager.tr("dati") & ")   " & MyTranslationManager.tr("trasmissione")
         FormTrasmissione.SubRecordCounter(scale) = 0
         Dim sel As Integer = 0
         ' Counts selected category rows before index idRecord - 1 to give the transfer window's
         ' record counter.
         For i = 0 To CategoriesBindingSource.Count - 1
            If i >= idRecord - 1 Then Exit For
            If FormArchivio.DataGridCategories.Rows(i).Selected Then
               sel += 1
            End If
         Next
         FormTrasmissione.RecordCounter(scale) = sel
         idForTimeOut(scale) = idRecord
      Else
         ' When no selected category remains, the record counter goes past MaxRecords and weighing
         ' resumes through GetWeight.
         FormTrasmissione.RecordCounter(scale) = FormTrasmissione.MaxRecords + 1
         deviceStatus(scale) = WEIGHT_GOT
         GetWeight(scale)
      End If

   End Sub

End Class
