' Animates a scale panel between the scale list and the current-scale spot, and turns each scale's
' pending reading into a saved Transactions row unless a matching unmanaged row already exists. It
' also shows the row at the current TransactionsBindingSource position in the detail labels, and
' moves that position from the arrow buttons, the record box and ScrollManagement's auto-repeat.
' The arrow handlers share upPressed and downPressed with ScrollManagement, which uses
' countUpDownPressed to speed up scrolling while a button is held. SetTransaction and
' UpdateCurrentTransaction both read per-scale arrays indexed from 0, while the rows store idScale
' from 1. The remaining handlers manage the MDI child windows and the status bar.
Imports System.Globalization
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports PC_Trace.DataSetMainTableAdapters

Partial Public Class FormMain
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' A negative scale only hides PnlCurrentScale and records the value. Otherwise the previous
   ''' current scale is first flown back to its slot in the list, and then the new one is flown from
   ''' its slot, or from the top-right of TlpMain if hidden, toward the centre of PnlCurrentScale.
   ''' The loops repaint synchronously, so the call returns only once both animations have finished.
   ''' </summary>
   Private Sub SetCurrentScale(ByVal scale As Integer)

      If scale < 0 Then
         PnlCurrentScale.Visible = False
      Else
         ' TimerApplication stays stopped through both animations and is started again only at the
         ' end of this branch; the negative branch never touches it.
         TimerApplication.Stop()

         Dim tempPnl As Panel
         Dim startPoint, finalPoint As Point
         Dim lastTemp, currentTemp As Integer
         ' The count starts at 1, so the vertical step is (visible scales + 1) * 3 pixels: with 4
         ' visible scales each step moves 15 pixels, so longer lists animate in fewer, larger
         ' steps.
         Dim countScaleVisible As Integer = 1
         Dim scaleCount As Integer
         Dim currentDoubleSpeed As Boolean

         'Setting initial location of former scale piece
         If (PnlCurrentScale.Visible) And (scale <> currentScale) Then
            ' Indexes 0 to 7 map to PnlScale1 to PnlScale8, and any other value maps to PnlScale9;
            ' the labels are copied so the moving panel shows that scale's name and net weight.
            Select Case currentScale
               Case 0
                  tempPnl = PnlScale1
                  LblAnimationScaleName.Text = LblNameScale1.Text
                  LblAnimationScaleNet.Text = LblNetScale1.Text
               Case 1
                  tempPnl = PnlScale2
                  LblAnimationScaleName.Text = LblNameScale2.Text
                  LblAnimationScaleNet.Text = LblNetScale2.Text
               Case 2
                  tempPnl = PnlScale3
                  LblAnimationScaleName.Text = LblNameScale3.Text
                  LblAnimationScaleNet.Text = LblNetScale3.Text
               Case 3
                  tempPnl = PnlScale4
                  LblAnimationScaleName.Text = LblNameScale4.Text
                  LblAnimationScaleNet.Text = LblNetScale4.Text
               Case 4
                  tempPnl = PnlScale5
                  LblAnimationScaleName.Text = LblNameScale5.Text
                  LblAnimationScaleNet.Text = LblNetScale5.Text
               Case 5
                  tempPnl = PnlScale6
                  LblAnimationScaleName.Text = LblNameScale6.Text
                  LblAnimationScaleNet.Text = LblNetScale6.Text
               Case 6
                  tempPnl = PnlScale7
                  LblAnimationScaleName.Text = LblNameScale7.Text
                  LblAnimationScaleNet.Text = LblNetScale7.Text
               Case 7
                  tempPnl = PnlScale8
                  LblAnimationScaleName.Text = LblNameScale8.Text
                  LblAnimationScaleNet.Text = LblNetScale8.Text
               Case Else
                  tempPnl = PnlScale9
                  LblAnimationScaleName.Text = LblNameScale9.Text
                  LblAnimationScaleNet.Text = LblNetScale9.Text
            End Select
            PnlCurrentScale.Visible = False

            ' The return animation runs, and the old panel is made visible again in the list, only
            ' when the previous device's status is DEVICE_ON.
            If deviceParameters(DEVICE_STATUS)(currentScale) = DEVICE_ON Then
               ' Summing the nested container offsets gives both points in TlpMain's parent
               ' coordinates; finalPoint centres a panel of tempPnl's size inside PnlCurrentScale.
               startPoint = New Point((TlpMain.Location.X + TlpScale.Location.X + FlpScaleList.Location.X + tempPnl.Location.X), (TlpMain.Location.Y + TlpScale.Location.Y + FlpScaleList.Location.Y + tempPnl.Location.Y))
               finalPoint = New Point((TlpMain.Location.X + TlpScale.Location.X + TlpCurrentScale.Location.X + PnlCurrentScale.Location.X + CInt(PnlCurrentScale.Width / 2) - CInt(tempPnl.Width / 2)), _
                                 (TlpMain.Location.Y + TlpScale.Location.Y + TlpCurrentScale.Location.Y + PnlCurrentScale.Location.Y + CInt(PnlCurrentScale.Height / 2) - CInt(tempPnl.Height / 2)))

               ' The animation runs backwards here: the panel starts at the current-scale spot and
               ' climbs toward the list slot, so the loop does nothing if the slot is not above
               ' that spot.
               PnlAnimationScale.Location = finalPoint
               currentTemp = PnlAnimationScale.Left
               PnlAnimationScale.Visible = True
               PnlCurrentScale.Visible = False

               'Counting how many scales are visible
               For Each ctl As Control In FlpScaleList.Controls
                  If ctl.Visible = True Then
                     countScaleVisible += 1
                  End If
               Next

               ' Horizontal pixels moved per loop, taken as the X distance times the vertical step
               ' divided by the Y distance and rounded. For example, start (20,300), final (420,100)
               ' and a step of 15 give -400 * 15 / -200 = 30, so Left grows by 30 on each step while
               ' Top shrinks by 15.
               lastTemp = CInt(Math.Round(((startPoint.X - finalPoint.X) * (countScaleVisible * 3) / (finalPoint.Y - startPoint.Y)), 0))

               'Moving current scale piece
               While PnlAnimationScale.Location.Y > startPoint.Y
                  ' Left is kept in the integer currentTemp so the rounded lastTemp is added
                  ' exactly on each step; the loop stops only once Top reaches or passes
                  ' startPoint.Y, so the last step can overshoot by less than one step. Refresh
                  ' repaints at once because the loop never yields to the message queue.
                  PnlAnimationScale.Top -= (countScaleVisible * 3)
                  currentTemp += lastTemp
                  PnlAnimationScale.Left = currentTemp
                  PnlAnimationScale.Refresh()
                  TlpScale.Refresh()
               End While
               ' Hiding the moving copy and showing tempPnl makes the old scale reappear in the
               ' list at the moment the animation ends.
               PnlAnimationScale.Visible = False
               tempPnl.Visible = True
            End If
         End If

         'Setting location of new scale piece
         Select Case scale
            Case 0
               tempPnl = PnlScale1
               LblAnimationScaleName.Text = LblNameScale1.Text
               LblAnimationScaleNet.Text = LblNetScale1.Text
            Case 1
               tempPnl = PnlScale2
               LblAnimationScaleName.Text = LblNameScale2.Text
               LblAnimationScaleNet.Text = LblNetScale2.Text
            Case 2
               tempPnl = PnlScale3
               LblAnimationScaleName.Text = LblNameScale3.Text
               LblAnimationScaleNet.Text = LblNetScale3.Text
            Case 3
               tempPnl = PnlScale4
               LblAnimationScaleName.Text = LblNameScale4.Text
               LblAnimationScaleNet.Text = LblNetScale4.Text
            Case 4
               tempPnl = PnlScale5
               LblAnimationScaleName.Text = LblNameScale5.Text
               LblAnimationScaleNet.Text = LblNetScale5.Text
            Case 5
               tempPnl = PnlScale6
               LblAnimationScaleName.Text = LblNameScale6.Text
               LblAnimationScaleNet.Text = LblNetScale6.Text
            Case 6
               tempPnl = PnlScale7
               LblAnimationScaleName.Text = LblNameScale7.Text
               LblAnimationScaleNet.Text = LblNetScale7.Text
            Case 7
               tempPnl = PnlScale8
               LblAnimationScaleName.Text = LblNameScale8.Text
               LblAnimationScaleNet.Text = LblNetScale8.Text
            Case Else
               tempPnl = PnlScale9
               LblAnimationScaleName.Text = LblNameScale9.Text
               LblAnimationScaleNet.Text = LblNetScale9.Text
         End Select

         ' A hidden panel has no meaningful slot, so the animation starts from the top-right
         ' corner of TlpMain: its right edge minus the panel width, at TlpMain.Top.
         If tempPnl.Visible Then
            startPoint = New Point((TlpMain.Location.X + TlpScale.Location.X + FlpScaleList.Location.X + tempPnl.Location.X), (TlpMain.Location.Y + TlpScale.Location.Y + FlpScaleList.Location.Y + tempPnl.Location.Y))
         Else
            startPoint = TlpMain.Location
            startPoint = New Point(startPoint.X + TlpMain.Width - tempPnl.Width, TlpMain.Top)
         End If

         'Counting how many scales are visible
         countScaleVisible = 1
         tempPnl.Visible = False
         scaleCount = 0
         For Each ctl As Control In FlpScaleList.Controls
            If ctl.Visible = True Then
               countScaleVisible += 1
               scaleCount += 1
            End If
         Next

         currentDoubleSpeed = False
         ' With fewer than 7 other visible scales, the new scale is shown in PnlCurrentScale and
         ' flagged by currentDoubleSpeed. Otherwise the target is tempPnl's own list position, so
         ' it stays in the list and PnlCurrentScale stays hidden.
         If scaleCount < 7 Then
            finalPoint = New Point((TlpMain.Location.X + TlpScale.Location.X + TlpCurrentScale.Location.X + PnlCurrentScale.Location.X + CInt(PnlCurrentScale.Width / 2) - CInt(tempPnl.Width / 2)), _
                                    (TlpMain.Location.Y + TlpScale.Location.Y + TlpCurrentScale.Location.Y + PnlCurrentScale.Location.Y + CInt(PnlCurrentScale.Height / 2) - CInt(tempPnl.Height / 2)))
            currentDoubleSpeed = True
         Else
            finalPoint = New Point((TlpMain.Location.X + TlpScale.Location.X + FlpScaleList.Location.X + tempPnl.Location.X), _
                                    (TlpMain.Location.Y + TlpScale.Location.Y + FlpScaleList.Location.Y + tempPnl.Location.Y))
         End If

         ' When the start equals the target or the scale has not changed, no animation runs, but
         ' the visibility updates below still apply.
         If (Not startPoint.Equals(finalPoint)) And (scale <> currentScale) Then
            ' The same slope as the return trip, applied the other way. For example, start
            ' (420,100), target (20,300) and a step of 12 give 400 * 12 / 200 = 24, so Left drops
            ' by 24 on each step while Top grows by 12.
            lastTemp = CInt(Math.Round(((startPoint.X - finalPoint.X) * (countScaleVisible * 3) / (finalPoint.Y - startPoint.Y)), 0))

            PnlAnimationScale.Location = startPoint
            currentTemp = PnlAnimationScale.Left
            PnlAnimationScale.Visible = True
            While PnlAnimationScale.Location.Y < finalPoint.Y
               PnlAnimationScale.Top += (countScaleVisible * 3)
               currentTemp -= lastTemp
               PnlAnimationScale.Left = currentTemp
               PnlAnimationScale.Refresh()
               TlpScale.Refresh()
            End While
         End If
         ' tempPnl is shown by default; when the scale went to PnlCurrentScale it is hidden again,
         ' so each scale appears in only one place.
         tempPnl.Visible = True
         PnlAnimationScale.Visible = False
         If currentDoubleSpeed Then
            PnlCurrentScale.Visible = True
            tempPnl.Visible = False
         End If

         TimerApplication.Start()

      End If

      ' Recorded in both branches, including negative values; PnlCurrentScale is then hidden, so
      ' the next call skips the return animation.
      currentScale = scale

   End Sub

   ''' <summary>
   ''' Blocks the caller in a modal FormWait for the given time. A form shown with ShowDialog is not
   ''' disposed when it closes, so it is disposed here.
   ''' </summary>
   Public Sub CoffeeBreak(ByVal milliSeconds As Integer)
      Dim formoWait As New FormWait

      formoWait.MilliSeconds = milliSeconds
      formoWait.ShowDialog()
      formoWait.Dispose()
   End Sub

   ''' <summary>
   ''' Adds and saves a Transactions row for the scale's pending reading unless an unmanaged row for
   ''' the same scale and newProgressive(scale) exists inside the search window. Either way,
   ''' scaleProgressive(scale) ends equal to newProgressive(scale), except when saving fails.
   ''' </summary>
   Private Sub SetTransaction(ByVal scale As Integer)

      Dim searchDateTime As DateTime

      ' The search window is 30 days when scannerProgressiveRange is 0, and one year
      ' otherwise.
      If scannerProgressiveRange = 0 Then
         searchDateTime = Now.Subtract(New TimeSpan(30, 0, 0, 0))
      Else
         searchDateTime = Now.Subtract(New TimeSpan(365, 0, 0, 0))
      End If

      ' The filter uses the 1-based idScale and writes the date with CStr, which formats it in the
      ' current culture; newProgressive is concatenated unquoted. For example, scale 2 and
      ' progressive 57 give "(idScale = 3) AND ... (Progressive = 57)".
      Dim commandString As String = "(Managed = FALSE OR Managed IS NULL) AND "
      commandString &= "(idScale = " & CStr(scale + 1) & ") AND "
      commandString &= "(DateTime > '" & CStr(searchDateTime) & "') AND "
      commandString &= "(Progressive = " & newProgressive(scale) & ")"

      ' A separate BindingSource over the same table lets the filter run without moving or
      ' filtering TransactionsBindingSource; it is disposed on both exit paths.
      Dim tempBindingSource As BindingSource = New BindingSource(DataSetMain, "Transactions")

      tempBindingSource.SuspendBinding()
      tempBindingSource.Filter = commandString
      tempBindingSource.ResumeBinding()

      If tempBindingSource.Count > 0 Then    'There is a transaction with the same Progressive number in trace table
         scaleProgressive(scale) = newProgressive(scale)
      Else
         ' Pending edits are committed, then Transactions is reloaded from the database, so the
         ' new row is added to current data.
         TransactionsBindingSource.EndEdit()
         TransactionsTableAdapter.Fill(DataSetMain.Transactions)

         ' AddNew on the bound source returns the new row as a DataRowView, and MoveLast below
         ' relies on it being last in the list.
         Dim newRow As DataRowView = CType(TransactionsBindingSource.AddNew, DataRowView)
         newRow.Item("DateTime") = Now

         ' Mode comes first from the device, when set and not NESSUNO. Otherwise it comes from the
         ' freetext chosen by modeFromFreetext, compared case-insensitively with the input and
         ' output values, and anything unmatched becomes NESSUNO. For example, modeFromFreetext =
         ' 2 reads transactionData(scale, 12).
         If (deviceParameters(DEVICE_MODE)(scale) <> NESSUNO) And (deviceParameters(DEVICE_MODE)(scale) <> String.Empty) Then
            newRow.Item("Mode") = deviceParameters(DEVICE_MODE)(scale)

         ElseIf modeFromFreetext >= 0 Then
            If transactionData(scale, modeFromFreetext + 10) Is Nothing Then
               newRow.Item("Mode") = NESSUNO
            ElseIf transactionData(scale, modeFromFreetext + 10).ToUpper() = inputModeValue.ToUpper Then
               newRow.Item("Mode") = INPUT
            ElseIf transactionData(scale, modeFromFreetext + 10).ToUpper() = outputModeValue.ToUpper Then
               newRow.Item("Mode") = OUTPUT
            Else
               newRow.Item("Mode") = NESSUNO
            End If
         Else
            newRow.Item("Mode") = NESSUNO

         End If

         newRow.Item("IdScale") = scale + 1
         ' A positive piece count stores a per-piece row with that count; zero or less stores a
         ' weight row with quantity 1.
         If scaleQuantity(scale) > 0 Then
            newRow.Item("PerUnit") = CORPO
            newRow.Item("Quantity") = scaleQuantity(scale)
         Else
            newRow.Item("PerUnit") = PESO
            newRow.Item("Quantity") = 1
         End If

         newRow.Item("Net") = scaleNet(scale)
         newRow.Item("Tare") = scaleTare(scale)
         newRow.Item("Price") = scalePrice(scale)
         newRow.Item("Amount") = scaleAmount(scale)

         ' These ids are used as list positions in the binding sources, not as key lookups. The
         ' lists' current order and filter therefore decide which customer, product and category
         ' are read, and a position out of range throws here, outside the Try, to the caller.
         Dim customerRowNumber As Integer = Convert.ToInt32(scaleIdCustomer(scale))
         Dim productRowNumber As Integer = Convert.ToInt32(scaleIdProduct(scale))
         Dim customerRow As DataRowView = CType(CustomersBindingSource.Item(customerRowNumber), DataRowView)
         Dim productRow As DataRowView = CType(ProductsBindingSource.Item(productRowNumber), DataRowView)
         Dim categoryId As Integer = CInt(productRow("CategoryId"))
         Dim categoryRow As DataRowView = CType(CategoriesBindingSource.Item(categoryId), DataRowView)


         ' Names and codes are stored as values in the row itself, not as references to the master
         ' tables.
         newRow.Item("CategoryName") = categoryRow.Item("Name")
         newRow.Item("ProductCode") = productRow.Item("Code")
         newRow.Item("ProductName") = productRow.Item("Name")
         newRow.Item("CustomerCode") = customerRow.Item("Code")
         newRow.Item("CustomerName") = customerRow.Item("Name")

         ' An empty operator falls back to My.User.Name, the Windows account running the program.
         If scaleOperator(scale) <> String.Empty Then
            newRow.Item("ScaleUser") = scaleOperator(scale)
         Else
            newRow.Item("ScaleUser") = My.User.Name
         End If

         newRow.Item("Progressive") = newProgressive(scale)
         newRow.Item("Managed") = False

         ' Freetext01 to Freetext10 take transactionData columns 10 to 19, and need a non-empty
         ' header in the matching FreetextBindingSource row. The freetext used for the mode is
         ' stored empty because its value already went into Mode.
         For i = 0 To 9
            Dim currentFreetext As DataRowView = CType(FreetextBindingSource.Item(i), DataRowView)
            Dim freetextName As String = "Freetext" & (i + 1).ToString.PadLeft(2, "0"c)

            If (currentFreetext("Head").ToString <> String.Empty) AndAlso (transactionData(scale, 10 + i) IsNot Nothing) Then
               If modeFromFreetext = i Then
                  newRow.Item(freetextName) = String.Empty
               Else
                  newRow.Item(freetextName) = transactionData(scale, 10 + i)
               End If
            Else
               newRow.Item(freetextName) = String.Empty
            End If
         Next
         ' If the save fails, the new row is dropped and the steps after the block are skipped, so
         ' the same progressive is read and saved again on a later call.
         Try
            ' Validate pushes any pending edit from the focused bound control before the row is
            ' committed.
            Me.Validate()
            ' EndEdit commits the current row: the new one, last in the list.
            TransactionsBindingSource.MoveLast()
            TransactionsBindingSource.EndEdit()
            TransactionsTableAdapter.Update(Me.DataSetMain.Transactions)

            ' Passing True also selects the matching grid row in FormPesate when that form is
            ' open.
            UpdateCurrentTransaction(True)
            FormPesate.Saved = True
            If ChildIsOpen(FormDettagli) Then
               FormDettagli.FillTransactions()
            End If

         Catch ex As Exception
            newRow.Delete()
            tempBindingSource.Dispose()
            Exit Sub
         End Try

         ' The progressive is recorded only once the save has succeeded.
         scaleProgressive(scale) = newProgressive(scale)
         ' showTransaction counts timer ticks: for example, SHOW_TRANSACTION_INTERVAL = 5000 and
         ' an Interval of 250 ms give 20 ticks; CInt rounds any remainder.
         showTransaction(scale) = CInt(SHOW_TRANSACTION_INTERVAL / TimerApplication.Interval)
      End If

      tempBindingSource.Dispose()

   End Sub

   Private Sub BtnDown_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.MouseEnter
      BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_enter
   End Sub

   Private Sub BtnUp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.MouseEnter
      BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_enter
   End Sub

   Private Sub BtnDown_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.MouseLeave
      BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_normal
   End Sub

   Private Sub BtnUp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.MouseLeave
      BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_normal
   End Sub

   ''' <summary>
   ''' The first move happens at once on press; downPressed then lets ScrollManagement repeat it.
   ''' Taking focus off TxbCountRecord lets ScrollManagement rewrite the record number.
   ''' </summary>
   Private Sub BtnDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDown.MouseDown
      BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_down
      TransactionsBindingSource.MoveNext()
      downPressed = True
      ActiveControl = BtnDown
   End Sub

   ''' <summary>
   ''' Same as the down button but moving backwards; upPressed takes priority in ScrollManagement if
   ''' both flags are set.
   ''' </summary>
   Private Sub BtnUp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUp.MouseDown
      BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_down
      TransactionsBindingSource.MovePrevious()
      upPressed = True
      ActiveControl = BtnUp
   End Sub

   ''' <summary>
   ''' Clearing the flag stops the auto-repeat, and the image returns to the hover state because the
   ''' pointer is still over the button.
   ''' </summary>
   Private Sub BtnDown_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnDown.MouseUp
      BtnDown.BackgroundImage = My.Resources.WhiteArrowDX_enter
      downPressed = False
   End Sub

   Private Sub BtnUp_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnUp.MouseUp
      BtnUp.BackgroundImage = My.Resources.WhiteArrowSX_enter
      upPressed = False
   End Sub

   ''' <summary>
   ''' Acts only while the user is typing, so the record number written by ScrollManagement does not
   ''' move the position back. Input is 1-based: "5" selects position 4, values below 1 become 0,
   ''' values above the count are capped at Count, and non-numeric text beeps and restores the
   ''' current number.
   ''' </summary>
   Private Sub TxbId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbCountRecord.TextChanged
      If sender Is ActiveControl Then
         If TxbCountRecord.Text = String.Empty Then
            TransactionsBindingSource.MoveFirst()
         ElseIf IsNumeric(TxbCountRecord.Text) Then
            Dim tempPos As Integer = CInt(TxbCountRecord.Text) - 1
            If tempPos < 0 Then
               tempPos = 0
            ElseIf tempPos > TransactionsBindingSource.Count Then
               tempPos = TransactionsBindingSource.Count
            End If
            TransactionsBindingSource.Position = tempPos
         Else
            Beep()
            TxbCountRecord.Text = (TransactionsBindingSource.Position + 1).ToString
            TxbCountRecord.SelectAll()
         End If
      End If
   End Sub

   ''' <summary>
   ''' Each position change refreshes the detail panel without selecting a grid row.
   ''' </summary>
   Private Sub TransactionsBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TransactionsBindingSource.PositionChanged
      UpdateCurrentTransaction(False)
   End Sub

   ''' <summary>
   ''' Fills the detail panel from the row at the current position. The panel is hidden when the
   ''' device names are not loaded, when the position is -1 because the list is empty, or when any
   ''' step throws.
   ''' </summary>
   Public Sub UpdateCurrentTransaction(ByVal selectFullRow As Boolean)
      Try
         Dim currentRowPos As Integer = TransactionsBindingSource.Position

         If (deviceParameters(DEVICE_NAME) IsNot Nothing) And (currentRowPos >= 0) Then     'Check if deviceParameters is initialized and if CurrentRow is not NewRow
            Dim currentRow As DataRowView = CType(TransactionsBindingSource.Item(currentRowPos), DataRowView)

            LblDateTime.Text = currentRow.Item("DateTime").ToString

            ' Any mode other than INPUT or OUTPUT, NESSUNO included, shows the processing picture
            ' and text.
            Dim modeValue As String = currentRow.Item("Mode").ToString
            If modeValue = INPUT Then
               PicInOut.Image = My.Resources.UnloadTruck
               LblInOut.Text = tr("MERCE IN INGRESSO")
            ElseIf modeValue = OUTPUT Then
               PicInOut.Image = My.Resources.LoadTruck
               LblInOut.Text = tr("MERCE IN USCITA")
            Else
               PicInOut.Image = My.Resources.FactoryGray
               LblInOut.Text = tr("MERCE IN LAVORAZIONE")
            End If

            ' idScale is stored from 1, so it is turned back into an array index. Without a
            ' configured name, indexes above 8 are labelled as readers and 0 to 8 as scales:
            ' idScale 12 gives index 11 and a reader label ending in "12".
            Dim iDevice As Integer = CInt(currentRow.Item("idScale")) - 1
            If deviceParameters(DEVICE_NAME)(iDevice) <> String.Empty Then
               LblTransactionScale.Text = deviceParameters(DEVICE_NAME)(iDevice)
            ElseIf iDevice > 8 Then
               LblTransactionScale.Text = tr("Lettore ") & currentRow.Item("IdScale").ToString
            Else
               LblTransactionScale.Text = tr("Bilancia" & " ") & currentRow.Item("IdScale").ToString
            End If

            Dim netValue As Decimal = 0.0
            ' A new CultureInfo built without user overrides is writable, so its group separator
            ' can be cleared without touching CurrentCulture: 1234.5 with "N2" becomes "1234.50"
            ' in an English culture.
            Dim tempFormat As NumberFormatInfo = New CultureInfo(CultureInfo.CurrentCulture.Name, False).NumberFormat
            tempFormat.NumberGroupSeparator = String.Empty

            netValue = CDec(currentRow.Item("Net"))
            ' OrElse stops scaleDecimals from being indexed above 8. Indexes 0 to 8 with a set
            ' value use it, so scaleDecimals = 3 gives "N3", and every other case uses two
            ' decimals.
            If iDevice > 8 OrElse scaleDecimals(iDevice) Is Nothing Then
               LblNet.Text = netValue.ToString("N2", tempFormat)
            Else
               LblNet.Text = netValue.ToString("N" & scaleDecimals(iDevice).ToString, tempFormat)
            End If
            ' The unit-weight label shows the same text as the net label.
            LblUnitWeight.Text = LblNet.Text

            netValue = CDec(currentRow.Item("Tare"))
            If iDevice > 8 OrElse scaleDecimals(iDevice) Is Nothing Then
               LblTare.Text = netValue.ToString("N2", tempFormat)
            Else
               LblTare.Text = netValue.ToString("N" & scaleDecimals(iDevice).ToString, tempFormat)
            End If

            LblQuantity.Text = currentRow.Item("Quantity").ToString
            ' Per-piece rows show the quantity and unit weight; weight rows show the tare and net
            ' instead.
            If currentRow.Item("PerUnit").ToString = CORPO Then
               TlpQuantity.Visible = True
               TlpUnitWeight.Visible = True
               TlpTare.Visible = False
               TlpNet.Visible = False
            Else
               TlpQuantity.Visible = False
               TlpUnitWeight.Visible = False
               TlpTare.Visible = True
               TlpNet.Visible = True
            End If

            netValue = CDec(currentRow.Item("Price"))
            ' Price and amount are shown only for a positive price. When ScaleProgram is 1, the
            ' price uses the scale's decimals and the amount is rounded by CInt and shown with no
            ' decimals; otherwise both use two decimals.
            If netValue > 0 Then
               TlpPrice.Visible = True
               TlpAmount.Visible = True

               If ScaleProgram = 1 Then
                  If iDevice > 8 OrElse scaleDecimals(iDevice) Is Nothing Then
                     LblPrice.Text = netValue.ToString("N2", tempFormat)
                  Else
                     LblPrice.Text = netValue.ToString("N" & scaleDecimals(iDevice).ToString, tempFormat)
                  End If
                  Dim amountUnit As Integer = CInt(currentRow.Item("Amount"))
                  LblAmount.Text = amountUnit.ToString("N0", tempFormat)
               Else
                  LblPrice.Text = netValue.ToString("N2", tempFormat)
                  netValue = CDec(currentRow.Item("Amount"))
                  LblAmount.Text = netValue.ToString("N2", tempFormat)
               End If
            Else
               TlpPrice.Visible = False
               TlpAmount.Visible = False
            End If

            LblCategoryName.Text = currentRow.Item("CategoryName").ToString
            LblProductName.Text = currentRow.Item("ProductName").ToString
            LblCustomerName.Text = currentRow.Item("CustomerName").ToString

            ' Panels TlpFreetext01 to TlpFreetext10 are looked up directly under TlpTransaction
            ' and their labels anywhere below it. If a name is not found, indexing the empty
            ' result throws and the Catch hides the whole panel. The freetext used for the mode is
            ' never shown.
            For i = 0 To 9
               Dim number As String = (i + 1).ToString.PadLeft(2, "0"c)
               Dim currentFreetext As DataRowView = CType(FreetextBindingSource.Item(i), DataRowView)
               Dim currentFreetextTable As TableLayoutPanel = CType(TlpTransaction.Controls.Find("TlpFreetext" & number, False)(0), TableLayoutPanel)
               If (currentFreetext("Head").ToString <> String.Empty) And (modeFromFreetext <> i) Then
                  Dim currentFreetextHead As Label = CType(TlpTransaction.Controls.Find("LblFreetextHead" & number, True)(0), Label)
                  Dim currentFreetextText As Label = CType(TlpTransaction.Controls.Find("LblFreetextText" & number, True)(0), Label)
                  If currentFreetextHead IsNot Nothing Then
                     currentFreetextHead.Text = currentFreetext("Head").ToString
                     currentFreetextText.Text = currentRow.Item("Freetext" & number).ToString
                     currentFreetextTable.Visible = True
                  End If
               Else
                  currentFreetextTable.Visible = False
               End If
            Next
            If Not TlpTransaction.Visible Then
               TlpTransaction.Visible = True
            End If

            ' The FormPesate grid row is selected only when the caller asks for it, as
            ' SetTransaction does after a save.
            If selectFullRow AndAlso ChildIsOpen(FormPesate) Then
               FormPesate.DataGridTransactions.CurrentRow.Selected = True
            End If
         Else
            TlpTransaction.Visible = False
         End If

      Catch ex As Exception
         TlpTransaction.Visible = False
      End Try
   End Sub

   ''' <summary>
   ''' While a button is held, each call adds 1 to the counter. Calls 1 to 10 do not move, 11 to 50
   ''' move on multiples of 4, 51 to 100 on multiples of 3, 101 to 150 on even counts, and every
   ''' call after that moves. For example, count 12 moves, since 12 Mod 4 = 0.
   ''' </summary>
   Private Sub ScrollManagement()
      Dim movePos As Boolean = False

      If (upPressed = False) And (downPressed = False) Then
         countUpDownPressed = 0
      Else
         countUpDownPressed += 1

         If countUpDownPressed > 150 Then
            movePos = True
         ElseIf countUpDownPressed > 100 Then
            If countUpDownPressed Mod 2 = 0 Then movePos = True
         ElseIf countUpDownPressed > 50 Then
            If countUpDownPressed Mod 3 = 0 Then movePos = True
         ElseIf countUpDownPressed > 10 Then
            If countUpDownPressed Mod 4 = 0 Then movePos = True
         End If

         If movePos Then
            If upPressed Then
               TransactionsBindingSource.MovePrevious()
            Else
               TransactionsBindingSource.MoveNext()
            End If
         End If
      End If

      ' The record box is not overwritten while the user is typing in it; the count label and the
      ' panel's visibility are synced on every call.
      If ActiveControl IsNot TxbCountRecord Then
         TxbCountRecord.Text = (TransactionsBindingSource.Position + 1).ToString
      End If
      LblNumRecords.Text = TransactionsBindingSource.Count.ToString
      If (TlpTransaction.Visible = False) AndAlso (TransactionsBindingSource.Count > 0) Then TlpTransaction.Visible = True
   End Sub

   ''' <summary>
   ''' Read and written through the startDateTime field.
   ''' </summary>
   Public Property StartDateTransactions() As DateTime
      Get
         Return startDateTime
      End Get
      Set(ByVal value As DateTime)
         startDateTime = value
      End Set
   End Property

   ''' <summary>
   ''' Opens an empty plain Form as an MDI child of this window on each click.
   ''' </summary>
   Private Sub ShowNewForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
      NewWindowToolStripMenuItem.Click, NewToolStripMenuItem.Click
      ' Create a new instance of the form to be created.
      Dim ChildForm As New System.Windows.Forms.Form

      ' Set the parent form of the child window.
      ChildForm.MdiParent = Me

      ' Display the new form.
      ChildForm.Show()

   End Sub

   Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles OpenToolStripMenuItem.Click

   End Sub


   Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click

   End Sub

   Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
      ' Close the form, which closes the application.
      Me.Close()
   End Sub

   Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
   End Sub

   Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
   End Sub

   Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
   End Sub

   Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
   End Sub

   Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
      ' Show or hide the status bar based on the 
      ' checked state of the menu item.
      StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
   End Sub

   Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
      ' Cascade the MDI child windows.
      Me.LayoutMdi(MdiLayout.Cascade)
   End Sub

   Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
      ' Tile the MDI child windows vertically.
      Me.LayoutMdi(MdiLayout.TileVertical)
   End Sub

   Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
      ' Tile the MDI child windows horizontally.
      Me.LayoutMdi(MdiLayout.TileHorizontal)
   End Sub

   Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
      ' Arrange the MDI child windows as icons.
      Me.LayoutMdi(MdiLayout.ArrangeIcons)
   End Sub

   Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
      ' Close all child forms of the parent.
      For Each ChildForm As Form In Me.MdiChildren
         ' MdiChildren returns an array taken before the loop, so closing children does not
         ' disturb the iteration.
         ChildForm.Close()
      Next

   End Sub

End Class
