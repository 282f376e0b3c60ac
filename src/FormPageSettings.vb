''' <summary>
''' Dialog that edits the print page setup (orientation, font zoom, paper format, custom paper size
''' and margins) for one of three tables. It keeps these values in fields that sit between the
''' application settings and the form controls. The caller sets Table before the form loads. Load
''' copies that table's stored values into the fields through LoadPageSettings and then pushes them
''' into the controls, whose change handlers write each edit back into the same fields. Sizes and
''' margins are kept in hundredths of an inch, the unit of Printing.Margins, and shown in
''' millimetres by dividing by 3.937. OK writes the fields to the settings with SavePageSettings,
''' while Cancel reloads them so the public properties again show the stored values.
''' </summary>
Public Class FormPageSettings
    ''' <summary>
    ''' Values passed as Table; each one selects one group of page settings in LoadPageSettings and
    ''' SavePageSettings.
    ''' </summary>
    Public Enum TABLE_PAGE_SETTINGS As Integer
        TRANSACTIONS = 0
        DETAILS = 1
        STOCK = 2
    End Enum

    ''' <summary>
    ''' Positions shared by pageKindList, pageSizes and the combo box items, so all three must stay
    ''' in the same order; CUSTOM is the last slot and the only size the user can edit.
    ''' </summary>
    Private Enum PAGE_SIZE_INDEX As Integer
        A2 = 0
        A3 = 1
        A4 = 2
        A5 = 3
        A6 = 4
        B4 = 5
        B5 = 6
        CUSTOM = 7
    End Enum

    ''' <summary>
    ''' Must be set before the form is shown, because Load reads it. A value outside
    ''' TABLE_PAGE_SETTINGS matches no case in LoadPageSettings or SavePageSettings, so the page
    ''' fields stay unchanged.
    ''' </summary>
    Public Property Table() As Integer
        Get
            Return Me.currentTable
        End Get
        Set(ByVal value As Integer)
            Me.currentTable = value
        End Set
    End Property
    Private currentTable As Integer

    Public ReadOnly Property Printer() As String
        Get
            Return Me.currentPrinter
        End Get
    End Property
    ''' <summary>
    ''' Filled from the printer setting on every LoadPageSettings call, whatever the table; nothing
    ''' on this form changes it.
    ''' </summary>
    Private currentPrinter As String

    Public Property FontZoom() As Single
        Get
            Return Me.pageZoom
        End Get
        Set(ByVal value As Single)
            Me.pageZoom = value
        End Set
    End Property
    ''' <summary>
    ''' Font scale; the track bar shows it multiplied by ten, so 1.2 appears as position 12.
    ''' </summary>
    Private pageZoom As Single

    Public Property Landscape() As Boolean
        Get
            Return Me.pageLandscape
        End Get
        Set(ByVal value As Boolean)
            Me.pageLandscape = value
        End Set
    End Property
    Private pageLandscape As Boolean

    ''' <summary>
    ''' Returns the form's own Margins object rather than a copy, so a caller that changes its sides
    ''' also changes what SavePageSettings writes.
    ''' </summary>
    Public Property Margins() As Printing.Margins
        Get
            Return Me.pageMargins
        End Get
        Set(ByVal value As Printing.Margins)
            Me.pageMargins = value
        End Set
    End Property
    ''' <summary>
    ''' Created here so LoadPageSettings can assign its four sides directly; the values are in
    ''' hundredths of an inch.
    ''' </summary>
    Private pageMargins As New Printing.Margins

    Public ReadOnly Property KindList() As String()
        Get
            Return Me.pageKindList
        End Get
    End Property
    ''' <summary>
    ''' Text shown in the paper-format combo box, in the same order as PAGE_SIZE_INDEX.
    ''' </summary>
    Private pageKindList As String() = {"A2", "A3", "A4", "A5", "A6", "B4", "B5", "CUSTOM"}

    Public Property SizeIndex() As Integer
        Get
            Return Me.pageSizeIndex
        End Get
        Set(ByVal value As Integer)
            Me.pageSizeIndex = value
        End Set
    End Property
    ''' <summary>
    ''' Used directly as an index into pageSizes, so it must lie between 0 and 7.
    ''' </summary>
    Private pageSizeIndex As Integer

    Public ReadOnly Property Sizes() As Size()
        Get
            Return Me.pageSizes
        End Get
    End Property
    ''' <summary>
    ''' Portrait paper sizes in hundredths of an inch, width first; A4 827 x 1169 becomes 210 x 297
    ''' mm after dividing by 3.937. The last entry starts as the DETAILS custom size and is replaced
    ''' with the chosen table's custom size in LoadPageSettings.
    ''' </summary>
    Private pageSizes As Size() = {New Size(1654, 2339), New Size(1169, 1654), _
                                   New Size(827, 1169), New Size(583, 827), _
                                   New Size(413, 583), New Size(984, 1390), _
                                   New Size(693, 984), My.Settings.DetailsSizeCustom_Local}

    ''' <summary>
    ''' Reads and writes the same CUSTOM slot that the custom-size boxes edit.
    ''' </summary>
    Public Property CustomSize() As Size
        Get
            Return Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM)
        End Get
        Set(ByVal value As Size)
            Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM) = value
        End Set
    End Property

    'Carica in variabili locali le impostazioni
    Public Sub LoadPageSettings(ByVal table As Integer)
        ' The printer comes from one setting shared by all tables.
        Me.currentPrinter = My.Settings.PrinterReport_Local

        Select Case table
            Case TABLE_PAGE_SETTINGS.TRANSACTIONS
                pageZoom = My.Settings.TransactionsZoom_Local
                pageLandscape = My.Settings.TransactionsLandscape_Local
                ' Margin entries are read by position: 0 left, 1 right, 2 top, 3 bottom.
                ' SavePageSettings writes them back as text in the same order.
                pageMargins.Left = My.Settings.TransactionsMargins_Local(0)
                pageMargins.Right = My.Settings.TransactionsMargins_Local(1)
                pageMargins.Top = My.Settings.TransactionsMargins_Local(2)
                pageMargins.Bottom = My.Settings.TransactionsMargins_Local(3)
                pageSizeIndex = My.Settings.TransactionsSizeIndex_Local
                ' Overwriting the CUSTOM slot gives each table its own custom size.
                pageSizes(PAGE_SIZE_INDEX.CUSTOM) = My.Settings.TransactionsSizeCustom_Local
            Case TABLE_PAGE_SETTINGS.DETAILS
                pageZoom = My.Settings.DetailsZoom_Local
                pageLandscape = My.Settings.DetailsLandscape_Local
                pageMargins.Left = My.Settings.DetailsMargins_Local(0)
                pageMargins.Right = My.Settings.DetailsMargins_Local(1)
                pageMargins.Top = My.Settings.DetailsMargins_Local(2)
                pageMargins.Bottom = My.Settings.DetailsMargins_Local(3)
                pageSizeIndex = My.Settings.DetailsSizeIndex_Local
                pageSizes(PAGE_SIZE_INDEX.CUSTOM) = My.Settings.DetailsSizeCustom_Local
            Case TABLE_PAGE_SETTINGS.STOCK
                pageZoom = My.Settings.StockZoom_Local
                pageLandscape = My.Settings.StockLandscape_Local
                pageMargins.Left = My.Settings.StockMargins_Local(0)
                pageMargins.Right = My.Settings.StockMargins_Local(1)
                pageMargins.Top = My.Settings.StockMargins_Local(2)
                pageMargins.Bottom = My.Settings.StockMargins_Local(3)
                pageSizeIndex = My.Settings.StockSizeIndex_Local
                pageSizes(PAGE_SIZE_INDEX.CUSTOM) = My.Settings.StockSizeCustom_Local
        End Select
    End Sub

    'Salva dalle variabili locali le impostazioni
    Public Sub SavePageSettings(ByVal table As Integer)
        ' Mirrors LoadPageSettings for the chosen table; the printer is not written.
        Select Case table
            Case TABLE_PAGE_SETTINGS.TRANSACTIONS
                My.Settings.TransactionsZoom_Local = pageZoom
                My.Settings.TransactionsLandscape_Local = pageLandscape
                My.Settings.TransactionsMargins_Local(0) = pageMargins.Left.ToString()
                My.Settings.TransactionsMargins_Local(1) = pageMargins.Right.ToString()
                My.Settings.TransactionsMargins_Local(2) = pageMargins.Top.ToString()
                My.Settings.TransactionsMargins_Local(3) = pageMargins.Bottom.ToString()
                My.Settings.TransactionsSizeIndex_Local = pageSizeIndex
                My.Settings.TransactionsSizeCustom_Local = pageSizes(PAGE_SIZE_INDEX.CUSTOM)
            Case TABLE_PAGE_SETTINGS.DETAILS
                My.Settings.DetailsZoom_Local = pageZoom
                My.Settings.DetailsLandscape_Local = pageLandscape
                My.Settings.DetailsMargins_Local(0) = pageMargins.Left.ToString()
                My.Settings.DetailsMargins_Local(1) = pageMargins.Right.ToString()
                My.Settings.DetailsMargins_Local(2) = pageMargins.Top.ToString()
                My.Settings.DetailsMargins_Local(3) = pageMargins.Bottom.ToString()
                My.Settings.DetailsSizeIndex_Local = pageSizeIndex
                My.Settings.DetailsSizeCustom_Local = pageSizes(PAGE_SIZE_INDEX.CUSTOM)
            Case TABLE_PAGE_SETTINGS.STOCK
                My.Settings.StockZoom_Local = pageZoom
                My.Settings.StockLandscape_Local = pageLandscape
                My.Settings.StockMargins_Local(0) = pageMargins.Left.ToString()
                My.Settings.StockMargins_Local(1) = pageMargins.Right.ToString()
                My.Settings.StockMargins_Local(2) = pageMargins.Top.ToString()
                My.Settings.StockMargins_Local(3) = pageMargins.Bottom.ToString()
                My.Settings.StockSizeIndex_Local = pageSizeIndex
                My.Settings.StockSizeCustom_Local = pageSizes(PAGE_SIZE_INDEX.CUSTOM)
        End Select
    End Sub

    Private Sub FormPageSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = tr("Impostazioni Pagina")
        Me.GrbLandscape.Text = tr("Orientamento")
        Me.RdbVertical.Text = tr("Verticale")
        Me.RdbHorizontal.Text = tr("Orizzontale")
        Me.LblDescrZoom.Text = tr("Dimensione caratteri:")
        Me.GrbPageSize.Text = tr("Foglio (millimetri)")
        Me.LblDescrPage.Text = tr("Formato:")
        Me.LblDescrCustomWidth.Text = tr("Larghezza:")
        Me.LblDescrCustomHeight.Text = tr("Altezza:")
        Me.GrbMargins.Text = tr("Margini (millimetri)")
        Me.LblDescrMarginLeft.Text = tr("Sinistro:")
        Me.LblDescrMarginRight.Text = tr("Destro:")
        Me.LblDescrMarginTop.Text = tr("Superiore:")
        Me.LblDescrMarginBottom.Text = tr("Inferiore:")
        Me.BtnCancel.Text = tr("Annulla")

        ' The fields must be loaded before the controls are filled, because the assignments below
        ' raise change handlers that read and overwrite these same fields.
        Call Me.LoadPageSettings(Me.currentTable)

        ' Clearing the items can raise SelectedIndexChanged; the Items.Count guard in that handler
        ' stops pageSizeIndex from taking the -1 of an empty list.
        Me.CmbPageSize.Items.Clear()
        Me.CmbPageSize.Items.AddRange(Me.pageKindList)
        ' Raises CmbPageSize_SelectedIndexChanged, which stores the index again and refreshes the
        ' size boxes.
        Me.CmbPageSize.SelectedIndex = Me.pageSizeIndex
        Me.RdbHorizontal.Checked = Me.pageLandscape
        ' A zoom of 1.2 becomes position 12. The result must fall within the track bar's Minimum
        ' and Maximum, or the assignment throws.
        Me.TrackBarZoom.Value = CInt(Me.pageZoom * 10)
        ' Called explicitly because the assignments above raise no event when a control already
        ' holds the value.
        Call Me.SetPageValues()
        ' Margins are set after the paper size so their handlers clamp against the chosen page.
        ' Each assignment raises its handler, which converts the value back to hundredths of an
        ' inch. For example, 100 / 3.937 = 25.4 is shown as 25 mm and stored back as 98.
        Me.NumMarginLeft.Value = CDec(CInt(Math.Round(Me.pageMargins.Left / 3.937, 0)))
        Me.NumMarginRight.Value = CDec(CInt(Math.Round(Me.pageMargins.Right / 3.937, 0)))
        Me.NumMarginTop.Value = CDec(CInt(Math.Round(Me.pageMargins.Top / 3.937, 0)))
        Me.NumMarginBottom.Value = CDec(CInt(Math.Round(Me.pageMargins.Bottom / 3.937, 0)))
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Only OK copies the edited fields into the settings.
        Call Me.SavePageSettings(Me.currentTable)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Reloading drops any edits held in the fields, so properties read after the dialog closes
        ' match the stored settings.
        Call Me.LoadPageSettings(Me.currentTable)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RdbHorizontal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbHorizontal.CheckedChanged
        If RdbHorizontal.Checked Then
            Me.pageLandscape = True
        Else
            Me.pageLandscape = False
        End If
        ' Refreshes the boxes with width and height swapped, and switches the preview image.
        Call Me.SetPageValues()
    End Sub

    Private Sub CmbPageSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPageSize.SelectedIndexChanged
        ' Skips the change while the list is empty, when SelectedIndex is -1.
        If Me.CmbPageSize.Items.Count > 0 Then
            Me.pageSizeIndex = Me.CmbPageSize.SelectedIndex
        End If
        Call Me.SetPageValues()
    End Sub

    ''' <summary>
    ''' Shows the selected paper size in millimetres, swapping width and height in landscape because
    ''' pageSizes holds portrait sizes. It enables the custom panel only for CUSTOM and uses preview
    ''' image 0 for portrait and 1 for landscape. Writing the boxes raises
    ''' NumCustomSize_ValueChanged, which keeps the values only for CUSTOM. For example, A4 width
    ''' 827 / 3.937 = 210.06 is shown as 210.
    ''' </summary>
    Private Sub SetPageValues()
        Dim sizeToSet As Size

        If Me.pageSizeIndex = PAGE_SIZE_INDEX.CUSTOM Then
            Me.PnlPageCustom.Enabled = True
        Else
            Me.PnlPageCustom.Enabled = False
        End If

        sizeToSet = Me.pageSizes(Me.pageSizeIndex)
        If Me.pageLandscape Then
            Me.NumCustomWidth.Value = CDec(CInt(Math.Round(sizeToSet.Height / 3.937, 0)))
            Me.NumCustomHeight.Value = CDec(CInt(Math.Round(sizeToSet.Width / 3.937, 0)))
            Me.PnlPreview.BackgroundImage = Me.ImageListPaper.Images(1)
        Else
            Me.NumCustomWidth.Value = CDec(CInt(Math.Round(sizeToSet.Width / 3.937, 0)))
            Me.NumCustomHeight.Value = CDec(CInt(Math.Round(sizeToSet.Height / 3.937, 0)))
            Me.PnlPreview.BackgroundImage = Me.ImageListPaper.Images(0)
        End If
    End Sub

    ''' <summary>
    ''' Converts the shown millimetres back to hundredths of an inch and undoes the landscape swap,
    ''' so the CUSTOM slot stays portrait. For example, 210 mm x 3.937 = 826.77 is stored as 827.
    ''' Box changes made while another format is selected are not kept.
    ''' </summary>
    Private Sub NumCustomSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumCustomWidth.ValueChanged, NumCustomHeight.ValueChanged
        Dim width As Integer
        Dim height As Integer

        If Me.pageSizeIndex = PAGE_SIZE_INDEX.CUSTOM Then
            width = CInt(Math.Round(Convert.ToDouble(Me.NumCustomWidth.Value) * 3.937, 0))
            height = CInt(Math.Round(Convert.ToDouble(Me.NumCustomHeight.Value) * 3.937, 0))

            If Me.pageLandscape Then
                ' In landscape the shown width is the sheet's stored height, so the two are
                ' swapped back here.
                Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM).Width = height
                Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM).Height = width
            Else
                Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM).Width = width
                Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM).Height = height
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps left + right within the page width for the current orientation by shrinking the left
    ''' margin. Example on A4 portrait (width 827): right 100 mm gives 394 and left 120 mm gives
    ''' 472; their sum of 866 exceeds 827, so left becomes 433, which is shown as 110 mm.
    ''' </summary>
    Private Sub NumMarginLeft_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginLeft.ValueChanged
        Dim left As Integer
        Dim right As Integer
        Dim widthMax As Integer
        Dim heightMax As Integer

        left = CInt(Math.Round(Convert.ToDouble(Me.NumMarginLeft.Value) * 3.937, 0))
        right = CInt(Math.Round(Convert.ToDouble(Me.NumMarginRight.Value) * 3.937, 0))
        widthMax = Me.pageSizes(Me.pageSizeIndex).Width
        heightMax = Me.pageSizes(Me.pageSizeIndex).Height

        If Me.pageLandscape Then
            widthMax = Me.pageSizes(Me.pageSizeIndex).Height
            heightMax = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        If (left + right) > widthMax Then
            left = widthMax - right
            ' Writing the box raises this handler again. That nested call reads 110 mm as 433,
            ' finds the sum of 827 fits, and stores it; then this call stores the same value.
            Me.NumMarginLeft.Value = CDec(CInt(Math.Round(left / 3.937, 0)))
        End If

        Me.pageMargins.Left = left
    End Sub

    ''' <summary>
    ''' Same check as NumMarginLeft_ValueChanged, but here the right margin is reduced to fit.
    ''' </summary>
    Private Sub NumMarginRight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginRight.ValueChanged
        Dim left As Integer
        Dim right As Integer
        Dim widthMax As Integer
        Dim heightMax As Integer

        left = CInt(Math.Round(Convert.ToDouble(Me.NumMarginLeft.Value) * 3.937, 0))
        right = CInt(Math.Round(Convert.ToDouble(Me.NumMarginRight.Value) * 3.937, 0))
        widthMax = Me.pageSizes(Me.pageSizeIndex).Width
        heightMax = Me.pageSizes(Me.pageSizeIndex).Height

        If Me.pageLandscape Then
            widthMax = Me.pageSizes(Me.pageSizeIndex).Height
            heightMax = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        If (left + right) > widthMax Then
            right = widthMax - left
            Me.NumMarginRight.Value = CDec(CInt(Math.Round(right / 3.937, 0)))
        End If

        Me.pageMargins.Right = right
    End Sub

    ''' <summary>
    ''' Keeps top + bottom within the page height for the current orientation by shrinking the top
    ''' margin. Writing the box re-enters this handler in the same way as the left-margin case.
    ''' </summary>
    Private Sub NumMarginTop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginTop.ValueChanged
        Dim top As Integer
        Dim bottom As Integer
        Dim widthMax As Integer
        Dim heightMax As Integer

        top = CInt(Math.Round(Convert.ToDouble(Me.NumMarginTop.Value) * 3.937, 0))
        bottom = CInt(Math.Round(Convert.ToDouble(Me.NumMarginBottom.Value) * 3.937, 0))
        widthMax = Me.pageSizes(Me.pageSizeIndex).Width
        heightMax = Me.pageSizes(Me.pageSizeIndex).Height

        If Me.pageLandscape Then
            widthMax = Me.pageSizes(Me.pageSizeIndex).Height
            heightMax = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        If (top + bottom) > heightMax Then
            top = heightMax - bottom
            Me.NumMarginTop.Value = CDec(CInt(Math.Round(top / 3.937, 0)))
        End If

        Me.pageMargins.Top = top
    End Sub

    ''' <summary>
    ''' Same check as NumMarginTop_ValueChanged, but here the bottom margin is reduced to fit.
    ''' </summary>
    Private Sub NumMarginBottom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginBottom.ValueChanged
        Dim top As Integer
        Dim bottom As Integer
        Dim widthMax As Integer
        Dim heightMax As Integer

        top = CInt(Math.Round(Convert.ToDouble(Me.NumMarginTop.Value) * 3.937, 0))
        bottom = CInt(Math.Round(Convert.ToDouble(Me.NumMarginBottom.Value) * 3.937, 0))
        widthMax = Me.pageSizes(Me.pageSizeIndex).Width
        heightMax = Me.pageSizes(Me.pageSizeIndex).Height

        If Me.pageLandscape Then
            widthMax = Me.pageSizes(Me.pageSizeIndex).Height
            heightMax = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        If (top + bottom) > heightMax Then
            bottom = heightMax - top
            Me.NumMarginBottom.Value = CDec(CInt(Math.Round(bottom / 3.937, 0)))
        End If

        Me.pageMargins.Bottom = bottom
    End Sub

    ''' <summary>
    ''' Scroll fires only when the user moves the track bar, not when Load assigns Value, so
    ''' pageZoom keeps its loaded value until then. Position 12 gives 1.2.
    ''' </summary>
    Private Sub TrackBarZoom_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarZoom.Scroll
        Me.pageZoom = CSng(Me.TrackBarZoom.Value / 10)
    End Sub

End Class
