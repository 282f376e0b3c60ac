''' <summary>
''' Provides a filter dialog for stored weighings. Each field has a three-state check box, restored
''' from and saved to My.Settings, and one or two selection combo boxes, whose chosen texts are kept
''' in private fields and exposed through the properties. On Load, SetProductsFilter narrows the
''' product view by ID before SetAllControls fills the typed dataset, restores the check boxes,
''' rebuilds the user and free-text lists from Transactions queries and reselects the previous
''' entries. SetCheckState shows a field's combo boxes only while its check box is Indeterminate,
''' and it runs on every check-box change and once per field at the end of SetAllControls. On
''' closing, the combo texts go back into the fields and the check states into My.Settings, so the
''' next SetAllControls on the same instance restores them.
''' </summary>
Public Class FormFiltraPesate

    ''' <summary>
    ''' Index of the free-text field copied from FormMain.InOutFromFreetext. SetAllControls hides
    ''' the field whose zero-based index equals this value, so a value of 2 hides Freetext03.
    ''' </summary>
    Dim inOutFreetext As Integer
    ''' <summary>
    ''' Index of the selected CmbScale entry, or -1 when nothing was selected. It is restored only
    ''' if it still lies inside the list.
    ''' </summary>
    Dim itemScale As Integer
    Dim itemUser As String
    Dim itemInOut As String
    Dim itemPerUnit As String
    Dim itemCategory As String
    ''' <summary>
    ''' Two slots: index 0 holds the product code text and index 1 the product name text.
    ''' SetAllControls reads both back to find the product row.
    ''' </summary>
    Dim itemProduct(1) As String
    ''' <summary>
    ''' Same layout as itemProduct (0 = code, 1 = name), used for the customer combo boxes.
    ''' </summary>
    Dim itemCustomer(1) As String
    ''' <summary>
    ''' Ten slots: slot n holds the text of free-text combo n+1, so slot 0 pairs with CmbFreetext01
    ''' and slot 9 with CmbFreetext10.
    ''' </summary>
    Dim itemFreetext(9) As String

    ''' <summary>
    ''' Setting this before the form loads preselects that CmbScale entry. An out-of-range value
    ''' falls back to index 0 as long as the list has items.
    ''' </summary>
    Public Property ScaleItem() As Integer
        Get
            Return itemScale
        End Get
        Set(ByVal value As Integer)
            itemScale = value
        End Set
    End Property

    ''' <summary>
    ''' An empty string, or a name missing from the rebuilt user list, selects the first user
    ''' instead.
    ''' </summary>
    Public Property UserItem() As String
        Get
            Return itemUser
        End Get
        Set(ByVal value As String)
            itemUser = value
        End Set
    End Property

    Public Property InOutItem() As String
        Get
            Return itemInOut
        End Get
        Set(ByVal value As String)
            itemInOut = value
        End Set
    End Property

    Public Property PerUnitItem() As String
        Get
            Return itemPerUnit
        End Get
        Set(ByVal value As String)
            itemPerUnit = value
        End Set
    End Property

    Public Property CategoryItem() As String
        Get
            Return itemCategory
        End Get
        Set(ByVal value As String)
            itemCategory = value
        End Set
    End Property

    ''' <summary>
    ''' Default indexer: 0 reads or writes the code and 1 the name. Any other index throws
    ''' IndexOutOfRangeException because the array has only two slots. Being Default, form(0) is
    ''' shorthand for form.ProductItem(0).
    ''' </summary>
    Default Public Property ProductItem(ByVal codeOrName As Integer) As String
        Get
            Return itemProduct(codeOrName)
        End Get
        Set(ByVal value As String)
            itemProduct(codeOrName) = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same 0 = code, 1 = name indexing as ProductItem, and other indices throw the same
    ''' way.
    ''' </summary>
    Public Property CustomerItem(ByVal codeOrName As Integer) As String
        Get
            Return itemCustomer(codeOrName)
        End Get
        Set(ByVal value As String)
            itemCustomer(codeOrName) = value
        End Set
    End Property

    ''' <summary>
    ''' Valid numbers are 0 to 9, zero-based, so FreetextItem(0) is the first free-text field.
    ''' </summary>
    Public Property FreetextItem(ByVal number As Integer) As String
        Get
            Return itemFreetext(number)
        End Get
        Set(ByVal value As String)
            itemFreetext(number) = value
        End Set
    End Property

    '++++++++++     FUNZIONI DI IMPOSTAZIONE     ++++++++++

    Private Sub SetProductsFilter()
        ' Imposta i filtri dei prodotti
        Dim strExpansion As String

        ' Both modes keep only products with ID above 0. The extended mode also lets IDs of 1000
        ' and above through, except the exact multiples of 1000 up to 9000. The other mode stops
        ' at 999.
        If FormMain.MemoryExpansion = True Then
            ' With this clause, ID 1500 and ID 12000 pass while ID 2000 does not.
            strExpansion = " AND (ID > 0) AND (ID <> 1000) AND (ID <> 2000) AND (ID <> 3000) AND (ID <> 4000) AND (ID <> 5000) AND (ID <> 6000) AND (ID <> 7000) AND (ID <> 8000) AND (ID <> 9000)"
        Else
            ' With this clause, ID 999 passes and ID 1000 does not.
            strExpansion = " AND (ID > 0) AND (ID < 1000)"
        End If

        ' The ID clause is appended to a base condition that drops rows whose Code and Name are
        ' both empty. The string uses DataView RowFilter syntax, so text literals must be in
        ' single quotes.
        If FormMain.MemoryExpansion = True Then
            ProductsBindingSource.Filter = "((Code <> '') OR (Name <> ''))" & strExpansion
        Else
            ProductsBindingSource.Filter = "((Code <> '') OR (Name <> ''))" & strExpansion
        End If
    End Sub

    '++++++++++     PULSANTI       ++++++++++

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Close raises FormClosing, which is where the selections and check states are saved.
        Me.Close()
    End Sub

    '++++++++++     TIMER        ++++++++++ 

    Private Sub TimerShow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShow.Tick

        ' Esegue la comparsa a schermo della finestra 
        If Me.Opacity < 0.9 Then
            ' Starting from an opacity of 0, the form reaches 0.9 after about 18 ticks. The timer
            ' interval set on TimerShow decides the total fade-in time.
            Me.Opacity += 0.05      ' incremento non troppo veloce 
        Else
            ' The timer stops once opacity reaches 0.9, so the window stays slightly translucent
            ' instead of going fully opaque.
            TimerShow.Stop()
        End If

    End Sub

    '++++++++++     FORM       ++++++++++

    Private Sub FormFiltraPesate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Validate commits the value still being edited in the focused control, so the Text reads
        ' below see the final entry.
        Me.Validate()
        ' Quando si chiude la form, copia gli elementi scelti per poterli riproporre al successivo caricamento

        itemScale = CmbScale.SelectedIndex
        ' SelectedIndex is -1 when nothing is chosen. SetAllControls treats that as out of range
        ' and falls back to the first device.
        itemUser = CmbUser.Text
        itemInOut = CmbInOut.Text
        itemPerUnit = CmbPerUnit.Text
        itemCategory = CmbCategory.Text

        ' Both the code and the name texts are kept, because SetAllControls searches by either one
        ' when the other is blank or no longer found.
        itemProduct(0) = CmbProductCode.Text
        itemProduct(1) = CmbProductName.Text

        itemCustomer(0) = CmbCustomerCode.Text
        itemCustomer(1) = CmbCustomerName.Text

        ' The slot order must match CmbFreetext01 to CmbFreetext10, since SetAllControls reads
        ' slot n back into field n+1.
        itemFreetext(0) = CmbFreetext01.Text
        itemFreetext(1) = CmbFreetext02.Text
        itemFreetext(2) = CmbFreetext03.Text
        itemFreetext(3) = CmbFreetext04.Text
        itemFreetext(4) = CmbFreetext05.Text
        itemFreetext(5) = CmbFreetext06.Text
        itemFreetext(6) = CmbFreetext07.Text
        itemFreetext(7) = CmbFreetext08.Text
        itemFreetext(8) = CmbFreetext09.Text
        itemFreetext(9) = CmbFreetext10.Text

        ' Memorizza i Contenitori selezionati(Visibili)  

        My.Settings.VisualScale_Local = ChbDevice.CheckState
        ' A field that SetAllControls forced to Unchecked is saved as Unchecked here too. This
        ' happens when its free-text heading is blank, when it is the in/out free-text field, or
        ' when per-unit and quantity are forced off in the simplified mode.
        My.Settings.VisualUser_Local = ChbUser.CheckState
        My.Settings.VisualInOut_Local = ChbInOut.CheckState
        My.Settings.VisualPerUnit_Local = ChbPerUnit.CheckState
        My.Settings.VisualNet_Local = ChbNet.CheckState
        My.Settings.VisualTare_Local = ChbTare.CheckState
        My.Settings.VisualGross_Local = ChbGross.CheckState
        My.Settings.VisualQuantity_Local = ChbQuantity.CheckState
        My.Settings.VisualProgressive_Local = ChbProgressive.CheckState
        My.Settings.VisualPriceAmount_Local = ChbPriceAmount.CheckState

        My.Settings.VisualCategory_Local = ChbCategory.CheckState

        My.Settings.VisualProduct_Local = ChbProduct.CheckState
        My.Settings.VisualCustomer_Local = ChbCustomer.CheckState

        My.Settings.VisualFreetext01_Local = ChbFreetext01.CheckState
        My.Settings.VisualFreetext02_Local = ChbFreetext02.CheckState
        My.Settings.VisualFreetext03_Local = ChbFreetext03.CheckState
        My.Settings.VisualFreetext04_Local = ChbFreetext04.CheckState
        My.Settings.VisualFreetext05_Local = ChbFreetext05.CheckState
        My.Settings.VisualFreetext06_Local = ChbFreetext06.CheckState
        My.Settings.VisualFreetext07_Local = ChbFreetext07.CheckState
        My.Settings.VisualFreetext08_Local = ChbFreetext08.CheckState
        My.Settings.VisualFreetext09_Local = ChbFreetext09.CheckState
        My.Settings.VisualFreetext10_Local = ChbFreetext10.CheckState

    End Sub

    Private Sub FormFiltraPesate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These labels explain the three check-box states: Checked shows the column, Indeterminate
        ' shows and filters it, and Unchecked hides it.
        ChbDescrChecked.Text = " =  " + MyTranslationManager.tr("Campo visualizzato")
        ChbDescrIndeterminated.Text = " =  " + MyTranslationManager.tr("Campo visualizzato e filtrato")
        ChbDescrUnchecked.Text = " =  " + MyTranslationManager.tr("Campo non visualizzato")

        ' Only these labels are translated here. The free-text check boxes take their text from
        ' the Freetext headings in SetAllControls, and ChbPriceAmount takes its text from the
        ' program mode.
        ChbDevice.Text = MyTranslationManager.tr("Dispositivo")
        ChbUser.Text = MyTranslationManager.tr("Utente")
        ChbCategory.Text = MyTranslationManager.tr("Categoria")
        ChbProduct.Text = MyTranslationManager.tr("Prodotto")
        ChbCustomer.Text = MyTranslationManager.tr("Cliente")
        ChbInOut.Text = MyTranslationManager.tr("Ingresso/Uscita")
        ChbPerUnit.Text = MyTranslationManager.tr("Corpo/Peso")
        ChbNet.Text = MyTranslationManager.tr("Netto")
        ChbTare.Text = MyTranslationManager.tr("Tara")
        ChbGross.Text = MyTranslationManager.tr("Lordo")
        ChbQuantity.Text = MyTranslationManager.tr("Pezzi")
        ChbProgressive.Text = MyTranslationManager.tr("ID Pesata")

        ' SetProductsFilter runs first, so by the time the saved product is searched the binding
        ' source already shows only the allowed IDs. Find then returns a position in that filtered
        ' list.
        SetProductsFilter()
        SetAllControls()

    End Sub

    ''' <summary>
    ''' Loads the data and restores every control. Order matters: the check boxes are restored
    ''' before the free-text section because it may override a restored state with Unchecked. The
    ''' SetCheckState calls at the end must come last so they see the final states.
    ''' </summary>
    Private Sub SetAllControls()

        ' When ScaleProgram is 1, the per-unit and quantity columns are forced off and that value
        ' is written into the settings first. Otherwise the settings read back below would turn
        ' them on again.
        If FormMain.ScaleProgram = 1 Then
            ' Applicazione "Pesatura Semplificata"

            ' Imposta come non visibili i controlli "peso per unità" e "numero di pezzi"
            ChbPerUnit.CheckState = CheckState.Unchecked
            My.Settings.VisualPerUnit_Local = ChbPerUnit.CheckState

            ChbQuantity.CheckState = CheckState.Unchecked
            My.Settings.VisualQuantity_Local = ChbQuantity.CheckState

            ' TlpPerUnit is hidden only in this mode and made visible in the other, so changing
            ' mode between openings restores it.
            TlpPerUnit.Visible = False

            ' Imposta il testo dei controlli
            ChbPriceAmount.Text = MyTranslationManager.tr("P.M.U.") + "/" + MyTranslationManager.tr("N° Pezzi")
        Else
            ' Applicazione "Trace"

            TlpPerUnit.Visible = True

            ' Imposta il testo dei controlli
            ChbPriceAmount.Text = MyTranslationManager.tr("Prezzo") + "/" + MyTranslationManager.tr("Importo")

        End If

        ' Carica i dati principali (Categorie, Dispositivi, Prodotti, Clienti, Testo Libero)
        Me.CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
        ' The combo lists for categories, products, customers and devices come from these tables.
        ' The product and customer selection below uses row positions in them.
        Me.ProductsTableAdapter.Fill(Me.DataSetMain.Products)
        Me.CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
        Me.FreetextTableAdapter.Fill(Me.DataSetMain.Freetext)
        Me.DevicesTableAdapter.Fill(Me.DataSetMain.Devices)

        ' Legge dal form principale le modalità di gestione testo libero che servono nella funzione di elaborazione dati         
        inOutFreetext = FormMain.InOutFromFreetext

        ' Imposta gli altri controlli in base a come salvato nel file Settings.settings
        ChbDevice.CheckState = My.Settings.VisualScale_Local
        ' Assigning CheckState raises CheckStateChanged only when the value differs, and that
        ' event already runs SetCheckState. Unchanged values raise nothing, which is why every
        ' field is refreshed explicitly at the end.
        ChbUser.CheckState = My.Settings.VisualUser_Local
        ChbInOut.CheckState = My.Settings.VisualInOut_Local
        ChbPerUnit.CheckState = My.Settings.VisualPerUnit_Local
        ChbNet.CheckState = My.Settings.VisualNet_Local
        ChbTare.CheckState = My.Settings.VisualTare_Local
        ChbGross.CheckState = My.Settings.VisualGross_Local
        ChbQuantity.CheckState = My.Settings.VisualQuantity_Local
        ChbProgressive.CheckState = My.Settings.VisualProgressive_Local
        ChbPriceAmount.CheckState = My.Settings.VisualPriceAmount_Local

        ChbCategory.CheckState = My.Settings.VisualCategory_Local

        ChbProduct.CheckState = My.Settings.VisualProduct_Local
        ChbCustomer.CheckState = My.Settings.VisualCustomer_Local

        ChbFreetext01.CheckState = My.Settings.VisualFreetext01_Local
        ChbFreetext02.CheckState = My.Settings.VisualFreetext02_Local
        ChbFreetext03.CheckState = My.Settings.VisualFreetext03_Local
        ChbFreetext04.CheckState = My.Settings.VisualFreetext04_Local
        ChbFreetext05.CheckState = My.Settings.VisualFreetext05_Local
        ChbFreetext06.CheckState = My.Settings.VisualFreetext06_Local
        ChbFreetext07.CheckState = My.Settings.VisualFreetext07_Local
        ChbFreetext08.CheckState = My.Settings.VisualFreetext08_Local
        ChbFreetext09.CheckState = My.Settings.VisualFreetext09_Local
        ChbFreetext10.CheckState = My.Settings.VisualFreetext10_Local

        'Svuota le combo per consentire il corretto aggiornamento in caso di modifiche al db (se la tabella Transactions è vuota non aggiunge/toglie niente)        
        CmbUser.Items.Clear()
        ' Only the lists built by hand from Transactions rows are cleared. Without this, each
        ' opening would append the same values again.
        CmbFreetext01.Items.Clear()
        CmbFreetext02.Items.Clear()
        CmbFreetext03.Items.Clear()
        CmbFreetext04.Items.Clear()
        CmbFreetext05.Items.Clear()
        CmbFreetext06.Items.Clear()
        CmbFreetext07.Items.Clear()
        CmbFreetext08.Items.Clear()
        CmbFreetext09.Items.Clear()
        CmbFreetext10.Items.Clear()

        ' Imposta la bilancia selezionata        
        If CmbScale.Items.Count > 0 Then
            ' Example: with three devices, a saved index of 2 is kept, while -1 or 5 selects the
            ' first device. With no devices, nothing is selected.
            If itemScale >= 0 And CmbScale.Items.Count > itemScale Then
                CmbScale.SelectedIndex = itemScale
            Else
                CmbScale.SelectedIndex = 0
            End If
        End If

        ' IMPOSTAZIONE VOCI DEI CONTROLLI PER FILTRI

        ' Imposta gli utenti        
        Me.TransactionsTableAdapter.FillUsers(Me.DataSetMain.Transactions)

        ' FillUsers reloads the shared Transactions table, and the loop copies the ScaleUser
        ' column of every row in the binding source's current view. The list therefore holds
        ' whatever that query returned.
        For Each row As DataRowView In TransactionsBindingSource
            CmbUser.Items.Add(row("ScaleUser").ToString)
        Next

        If CmbUser.Items.Count > 0 Then
            ' Contains compares against the strings just added, so a saved user that no longer
            ' appears in Transactions falls back to the first entry.
            If itemUser <> String.Empty AndAlso CmbUser.Items.Contains(itemUser) Then
                CmbUser.SelectedItem = itemUser
            Else
                CmbUser.SelectedIndex = 0
            End If
        End If

        ' Imposta l'elemento ingresso o uscita
        If itemInOut <> String.Empty AndAlso CmbInOut.Items.Contains(itemInOut) Then
            ' CmbInOut and CmbPerUnit are not filled in code and have no count check, so these
            ' assignments need their design-time items. Setting index 0 on an empty list throws
            ' ArgumentOutOfRangeException.
            CmbInOut.SelectedItem = itemInOut
        Else
            CmbInOut.SelectedIndex = 0
        End If

        ' Imposta il peso per unità
        If itemPerUnit <> String.Empty AndAlso CmbPerUnit.Items.Contains(itemPerUnit) Then
            CmbPerUnit.SelectedItem = itemPerUnit
        Else
            CmbPerUnit.SelectedIndex = 0
        End If

        ' Imposta le categorie
        If CmbCategory.Items.Count > 0 Then
            ' Unlike the user list, CmbCategory is not cleared or filled here, so its items come
            ' from the loaded Categories data.
            If itemCategory <> String.Empty AndAlso CmbCategory.Items.Contains(itemCategory) Then
                CmbCategory.SelectedItem = itemCategory
            Else
                CmbCategory.SelectedIndex = 0
            End If
        End If

        ' sel and sel2 hold positions in ProductsBindingSource. Find returns -1 when no row
        ' matches.
        Dim sel As Integer
        Dim sel2 As Integer

        ' Imposta i prodotti        
        If CmbProductCode.Items.Count > 0 Then
            ' A product is looked up only if the saved code or name text is non-empty; otherwise
            ' the first product is selected.
            If itemProduct(0) <> String.Empty Or itemProduct(1) <> String.Empty Then
                sel = -1

                If itemProduct(0) <> String.Empty Then

                    ' Find returns the position of the first row whose Code equals the saved text,
                    ' or -1.
                    sel = ProductsBindingSource.Find("Code", itemProduct(0))

                    If itemProduct(1) <> String.Empty Then
                        sel2 = ProductsBindingSource.Find("Name", itemProduct(1))
                        ' When both searches succeed, the larger position wins. Code at 3 and name
                        ' at 5 gives 5; code at -1 and name at 2 gives 2.
                        If sel2 > sel Then
                            sel = sel2
                        End If
                    End If

                Else
                    sel = ProductsBindingSource.Find("Name", itemProduct(1))
                End If

                If sel >= 0 Then
                    ' The same position is applied to both combo boxes, which assumes they list
                    ' the products in the same order as ProductsBindingSource.
                    CmbProductCode.SelectedIndex = sel
                    CmbProductName.SelectedIndex = sel
                Else
                    ' A saved product that is no longer in the filtered view, for example because
                    ' its ID is outside the range set by SetProductsFilter, falls back to the
                    ' first product.
                    CmbProductCode.SelectedIndex = 0
                    CmbProductName.SelectedIndex = 0
                End If
            Else
                CmbProductCode.SelectedIndex = 0
                CmbProductName.SelectedIndex = 0
            End If
        End If

        ' Imposta i clienti
        Dim search2 As Integer

        ' Customers follow the product rules: search by code, then by name, keep the larger
        ' position, and fall back to index 0 when neither is found.
        If CmbCustomerCode.Items.Count > 0 Then
            If itemCustomer(0) <> String.Empty Or itemCustomer(1) <> String.Empty Then
                sel = -1

                If itemCustomer(0) <> String.Empty Then
                    sel = CustomersBindingSource.Find("Code", itemCustomer(0))

                    If itemCustomer(1) <> String.Empty Then
                        search2 = CustomersBindingSource.Find("Name", itemCustomer(1))
                        ' search2 plays the role sel2 plays for products. If Code finds row 4 and
                        ' Name finds row 1, row 4 is kept.
                        If search2 > sel Then
                            sel = search2
                        End If
                    End If
                Else
                    sel = CustomersBindingSource.Find("Name", itemCustomer(1))
                End If

                If sel >= 0 Then
                    CmbCustomerCode.SelectedIndex = sel
                    CmbCustomerName.SelectedIndex = sel
                Else
                    CmbCustomerCode.SelectedIndex = 0
                    CmbCustomerName.SelectedIndex = 0
                End If
            Else
                CmbCustomerCode.SelectedIndex = 0
                CmbCustomerName.SelectedIndex = 0
            End If
        End If

        ' Imposta il testo libero

        Dim rv As DataRowView

        ' Campi Testo Libero e Liste simili        

        '1° campo 

        ' inOutFreetext indica la modalità di gestione del campo testo libero per Ingresso/Uscita
        ' (0 = primo campo testo libero (Freetext01), 1= secondo campo testo libero (Freetext02), etc...)

        rv = FreetextBindingSource(0)

        ' Row n of FreetextBindingSource supplies the heading of field n+1. The field is shown
        ' only when its index differs from inOutFreetext and the heading still has characters
        ' after spaces are removed, so a heading of only spaces hides it. The binding source needs
        ' at least ten rows, or these index lookups throw.
        If inOutFreetext <> 0 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext01.Text = rv("Head").ToString
            TlpFreetext01.Visible = True

            ' Each FillFreetextNN call reloads the same Transactions table, so the following loop
            ' reads only this field's query results. The user list was copied out earlier, so the
            ' reload does not affect it.
            Me.TransactionsTableAdapter.FillFreetext01(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext01.Items.Add(row("Freetext01").ToString)
            Next

            ' An empty query result leaves the combo with no selection.
            If CmbFreetext01.Items.Count > 0 Then
                If itemFreetext(0) <> String.Empty AndAlso CmbFreetext01.Items.Contains(itemFreetext(0)) Then
                    CmbFreetext01.SelectedItem = itemFreetext(0)
                Else
                    CmbFreetext01.SelectedIndex = 0
                End If
            End If
        Else
            ' A hidden field is also unchecked so it is neither shown nor filtered, and
            ' FormClosing saves that state.
            ChbFreetext01.CheckState = CheckState.Unchecked
            TlpFreetext01.Visible = False
        End If


        ' Campo 2
        rv = FreetextBindingSource(1)
        ' Same rule as field 1, with index 1. Each following block differs only in the row index,
        ' the query and the control suffix.
        If inOutFreetext <> 1 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext02.Text = rv("Head").ToString
            TlpFreetext02.Visible = True


            Me.TransactionsTableAdapter.FillFreetext02(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext02.Items.Add(row("Freetext02").ToString)
            Next

            If CmbFreetext02.Items.Count > 0 Then
                If itemFreetext(1) <> String.Empty AndAlso CmbFreetext02.Items.Contains(itemFreetext(1)) Then
                    CmbFreetext02.SelectedItem = itemFreetext(1)
                Else
                    CmbFreetext02.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext02.CheckState = CheckState.Unchecked
            TlpFreetext02.Visible = False
        End If

        ' Campo 3
        rv = FreetextBindingSource(2)
        If inOutFreetext <> 2 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext03.Text = rv("Head").ToString
            TlpFreetext03.Visible = True

            Me.TransactionsTableAdapter.FillFreetext03(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext03.Items.Add(row("Freetext03").ToString)
            Next

            If CmbFreetext03.Items.Count > 0 Then
                If itemFreetext(2) <> String.Empty AndAlso CmbFreetext03.Items.Contains(itemFreetext(2)) Then
                    CmbFreetext03.SelectedItem = itemFreetext(2)
                Else
                    CmbFreetext03.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext03.CheckState = CheckState.Unchecked
            TlpFreetext03.Visible = False
        End If

        ' Campo 4
        rv = FreetextBindingSource(3)
        If inOutFreetext <> 3 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext04.Text = rv("Head").ToString
            TlpFreetext04.Visible = True

            Me.TransactionsTableAdapter.FillFreetext04(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext04.Items.Add(row("Freetext04").ToString)
            Next

            If CmbFreetext04.Items.Count > 0 Then
                If itemFreetext(3) <> String.Empty AndAlso CmbFreetext04.Items.Contains(itemFreetext(3)) Then
                    CmbFreetext04.SelectedItem = itemFreetext(3)
                Else
                    CmbFreetext04.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext04.CheckState = CheckState.Unchecked
            TlpFreetext04.Visible = False
        End If

        ' Campo 5
        rv = FreetextBindingSource(4)
        If inOutFreetext <> 4 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext05.Text = rv("Head").ToString
            TlpFreetext05.Visible = True

            Me.TransactionsTableAdapter.FillFreetext05(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext05.Items.Add(row("Freetext05").ToString)
            Next

            If CmbFreetext05.Items.Count > 0 Then
                If itemFreetext(4) <> String.Empty AndAlso CmbFreetext05.Items.Contains(itemFreetext(4)) Then
                    CmbFreetext05.SelectedItem = itemFreetext(4)
                Else
                    CmbFreetext05.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext05.CheckState = CheckState.Unchecked
            TlpFreetext05.Visible = False
        End If

        ' Campo 6
        rv = FreetextBindingSource(5)
        If inOutFreetext <> 5 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext06.Text = rv("Head").ToString
            TlpFreetext06.Visible = True

            Me.TransactionsTableAdapter.FillFreetext06(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext06.Items.Add(row("Freetext06").ToString)
            Next

            If CmbFreetext06.Items.Count > 0 Then
                If itemFreetext(5) <> String.Empty AndAlso CmbFreetext06.Items.Contains(itemFreetext(5)) Then
                    CmbFreetext06.SelectedItem = itemFreetext(5)
                Else
                    CmbFreetext06.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext06.CheckState = CheckState.Unchecked
            TlpFreetext06.Visible = False
        End If

        ' Campo 7
        rv = FreetextBindingSource(6)
        If inOutFreetext <> 6 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext07.Text = rv("Head").ToString
            TlpFreetext07.Visible = True

            Me.TransactionsTableAdapter.FillFreetext07(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext07.Items.Add(row("Freetext07").ToString)
            Next

            If CmbFreetext07.Items.Count > 0 Then
                If itemFreetext(6) <> String.Empty AndAlso CmbFreetext07.Items.Contains(itemFreetext(6)) Then
                    CmbFreetext07.SelectedItem = itemFreetext(6)
                Else
                    CmbFreetext07.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext07.CheckState = CheckState.Unchecked
            TlpFreetext07.Visible = False
        End If

        ' Campo 8
        rv = FreetextBindingSource(7)
        If inOutFreetext <> 7 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext08.Text = rv("Head").ToString
            TlpFreetext08.Visible = True


            Me.TransactionsTableAdapter.FillFreetext08(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext08.Items.Add(row("Freetext08").ToString)
            Next

            If CmbFreetext08.Items.Count > 0 Then
                If itemFreetext(7) <> String.Empty AndAlso CmbFreetext08.Items.Contains(itemFreetext(7)) Then
                    CmbFreetext08.SelectedItem = itemFreetext(7)
                Else
                    CmbFreetext08.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext08.CheckState = CheckState.Unchecked
            TlpFreetext08.Visible = False


        End If

        ' Campo 9
        rv = FreetextBindingSource(8)
        If inOutFreetext <> 8 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext09.Text = rv("Head").ToString
            TlpFreetext09.Visible = True

            Me.TransactionsTableAdapter.FillFreetext09(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext09.Items.Add(row("Freetext09").ToString)
            Next

            If CmbFreetext09.Items.Count > 0 Then
                If itemFreetext(8) <> String.Empty AndAlso CmbFreetext09.Items.Contains(itemFreetext(8)) Then
                    CmbFreetext09.SelectedItem = itemFreetext(8)
                Else
                    CmbFreetext09.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext09.CheckState = CheckState.Unchecked
            TlpFreetext09.Visible = False


        End If

        ' Campo 10
        rv = FreetextBindingSource(9)
        ' Last block: row 9 and field 10. Adding a field would need its own block here, a slot in
        ' itemFreetext, settings entries and a SetCheckState branch.
        If inOutFreetext <> 9 And rv("Head").ToString.Replace(" ", String.Empty) <> String.Empty Then
            ChbFreetext10.Text = rv("Head").ToString
            TlpFreetext10.Visible = True


            Me.TransactionsTableAdapter.FillFreetext10(Me.DataSetMain.Transactions)

            For Each row As DataRowView In TransactionsBindingSource
                CmbFreetext10.Items.Add(row("Freetext10").ToString)
            Next

            If CmbFreetext10.Items.Count > 0 Then
                If itemFreetext(9) <> String.Empty AndAlso CmbFreetext10.Items.Contains(itemFreetext(9)) Then
                    CmbFreetext10.SelectedItem = itemFreetext(9)
                Else
                    CmbFreetext10.SelectedIndex = 0
                End If
            End If

        Else
            ChbFreetext10.CheckState = CheckState.Unchecked
            TlpFreetext10.Visible = False


        End If

        ' These calls align combo visibility with the final check states, including fields whose
        ' state did not change and so raised no event.
        SetCheckState(ChbDevice)
        SetCheckState(ChbUser)
        SetCheckState(ChbInOut)
        SetCheckState(ChbPerUnit)
        SetCheckState(ChbCategory)
        SetCheckState(ChbProduct)
        SetCheckState(ChbCustomer)
        SetCheckState(ChbFreetext01)
        SetCheckState(ChbFreetext02)
        SetCheckState(ChbFreetext03)
        SetCheckState(ChbFreetext04)
        SetCheckState(ChbFreetext05)
        SetCheckState(ChbFreetext06)
        SetCheckState(ChbFreetext07)
        SetCheckState(ChbFreetext08)
        SetCheckState(ChbFreetext09)
        SetCheckState(ChbFreetext10)

    End Sub

    '++++++++++     TROVA LO STATO DEI CHECKBOX    ++++++++++

    Private Sub SetCheckState(ByVal sender As Object)
        ' In base alla scelta effettuata nei checkstate, visualizza (o no) le combobox d'appoggio

        If sender Is ChbDevice Then
            ' Only Indeterminate shows the combo. Checked and Unchecked both hide it, since a
            ' column that is not filtered needs no value.
            If (ChbDevice.CheckState = CheckState.Indeterminate) Then
                CmbScale.Visible = True
            Else
                CmbScale.Visible = False
            End If
        ElseIf sender Is ChbUser Then
            If (ChbUser.CheckState = CheckState.Indeterminate) Then
                CmbUser.Visible = True
            Else
                CmbUser.Visible = False
            End If
        ElseIf sender Is ChbInOut Then
            If (ChbInOut.CheckState = CheckState.Indeterminate) Then
                CmbInOut.Visible = True
            Else
                CmbInOut.Visible = False
            End If
        ElseIf sender Is ChbPerUnit Then
            If (ChbPerUnit.CheckState = CheckState.Indeterminate) Then
                CmbPerUnit.Visible = True
            Else
                CmbPerUnit.Visible = False
            End If
        ElseIf sender Is ChbCategory Then
            If (ChbCategory.CheckState = CheckState.Indeterminate) Then
                CmbCategory.Visible = True
            Else
                CmbCategory.Visible = False
            End If
        ElseIf sender Is ChbProduct Then
            ' Product and customer each have a code combo and a name combo, which are shown and
            ' hidden together.
            If (ChbProduct.CheckState = CheckState.Indeterminate) Then
                CmbProductCode.Visible = True
                CmbProductName.Visible = True
            Else
                CmbProductCode.Visible = False
                CmbProductName.Visible = False
            End If
        ElseIf sender Is ChbCustomer Then
            If (ChbCustomer.CheckState = CheckState.Indeterminate) Then
                CmbCustomerCode.Visible = True
                CmbCustomerName.Visible = True
            Else
                CmbCustomerCode.Visible = False
                CmbCustomerName.Visible = False
            End If
        ElseIf sender Is ChbFreetext01 Then
            If (ChbFreetext01.CheckState = CheckState.Indeterminate) Then
                CmbFreetext01.Visible = True
            Else
                CmbFreetext01.Visible = False
            End If
        ElseIf sender Is ChbFreetext02 Then
            If (ChbFreetext02.CheckState = CheckState.Indeterminate) Then
                CmbFreetext02.Visible = True
            Else
                CmbFreetext02.Visible = False
            End If
        ElseIf sender Is ChbFreetext03 Then
            If (ChbFreetext03.CheckState = CheckState.Indeterminate) Then
                CmbFreetext03.Visible = True
            Else
                CmbFreetext03.Visible = False
            End If
        ElseIf sender Is ChbFreetext04 Then
            If (ChbFreetext04.CheckState = CheckState.Indeterminate) Then
                CmbFreetext04.Visible = True
            Else
                CmbFreetext04.Visible = False
            End If
        ElseIf sender Is ChbFreetext05 Then
            If (ChbFreetext05.CheckState = CheckState.Indeterminate) Then
                CmbFreetext05.Visible = True
            Else
                CmbFreetext05.Visible = False
            End If
        ElseIf sender Is ChbFreetext06 Then
            If (ChbFreetext06.CheckState = CheckState.Indeterminate) Then
                CmbFreetext06.Visible = True
            Else
                CmbFreetext06.Visible = False
            End If
        ElseIf sender Is ChbFreetext07 Then
            If (ChbFreetext07.CheckState = CheckState.Indeterminate) Then
                CmbFreetext07.Visible = True
            Else
                CmbFreetext07.Visible = False
            End If
        ElseIf sender Is ChbFreetext08 Then
            If (ChbFreetext08.CheckState = CheckState.Indeterminate) Then
                CmbFreetext08.Visible = True
            Else
                CmbFreetext08.Visible = False
            End If
        ElseIf sender Is ChbFreetext09 Then
            If (ChbFreetext09.CheckState = CheckState.Indeterminate) Then
                CmbFreetext09.Visible = True
            Else
                CmbFreetext09.Visible = False
            End If
        ElseIf sender Is ChbFreetext10 Then
            If (ChbFreetext10.CheckState = CheckState.Indeterminate) Then
                CmbFreetext10.Visible = True
            Else
                CmbFreetext10.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every check box that has combo boxes. ChbNet, ChbTare, ChbGross,
    ''' ChbQuantity, ChbProgressive and ChbPriceAmount are not listed, and SetCheckState has no
    ''' branch for them.
    ''' </summary>
    Private Sub Chb_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChbFreetext10.CheckStateChanged, _
                                                                                                ChbFreetext09.CheckStateChanged, _
                                                                                                ChbFreetext08.CheckStateChanged, _
                                                                                                ChbFreetext07.CheckStateChanged, _
                                                                                                ChbFreetext06.CheckStateChanged, _
                                                                                                ChbFreetext05.CheckStateChanged, _
                                                                                                ChbFreetext04.CheckStateChanged, _
                                                                                                ChbFreetext03.CheckStateChanged, _
                                                                                                ChbFreetext02.CheckStateChanged, _
                                                                                                ChbFreetext01.CheckStateChanged, _
                                                                                                ChbProduct.CheckStateChanged, _
                                                                                                ChbCustomer.CheckStateChanged, _
                                                                                                ChbCategory.CheckStateChanged, _
                                                                                                ChbPerUnit.CheckStateChanged, _
                                                                                                ChbUser.CheckStateChanged, _
                                                                                                ChbInOut.CheckStateChanged, _
                                                                                                ChbDevice.CheckStateChanged
        ' sender is the check box that changed, and SetCheckState picks its branch by reference
        ' comparison with each control.
        SetCheckState(sender)
    End Sub

End Class
