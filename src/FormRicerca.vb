Imports PC_Trace.UtilityFunctions

Public Class FormRicerca

#Region "Costanti ed Enumeratori"

    ' Costanti
    Const PRODUCT As Integer = 0
    Const CUSTOMER As Integer = 1
    Const CATEGORY As Integer = 2

#End Region

#Region "Dichiarazione Membri Privati"

    ''' <summary>
    ''' Set through table before the form is shown. Shown reads it in SetSearchTable, and any value
    ''' other than 0 or 1 selects categories throughout.
    ''' </summary>
    Private currentTable As Integer             ' Numero indicante la tabella corrente di ricerca
    ''' <summary>
    ''' Shown resets this to 0 and SetSearchTable then calls SearchRecords(1). The differing value
    ''' forces the first pass through the branch that clears the search box and rebuilds the
    ''' columns. Values are 0 to 9 for products, 0 to 4 for customers, and always 0 for categories.
    ''' </summary>
    Private currentParameter As Integer         ' Parametro corrente di selezione
    ''' <summary>
    ''' Read by SearchRecords to reselect this record after each filter change, then overwritten in
    ''' FormClosing.
    ''' </summary>
    Private currentId As Integer                ' Id del record selezionato

    Private downPressed As Boolean              ' Stato pulsante freccia destro premuto
    Private upPressed As Boolean                ' Stato pulsante freccia sinistro premuto
    ''' <summary>
    ''' Counts timer ticks while a button is held. It is reset to 0 on the first tick with neither
    ''' flag set.
    ''' </summary>
    Private countUpDownPressed As Integer       ' Conta le ripetizioni del tasto premuto
    ''' <summary>
    ''' Used only when ScaleProgram is 1, as the decimal count of the price column.
    ''' </summary>
    Private currentDecimals As Integer          ' Numero di decimali selezionati

#End Region

#Region "Implementazione Membri Pubblici"

    ' Proprietà Id record visualizzato, selezionato
    ' -------------------------------------------
    ' SET  - Valore da impostare
    ' GET  - Valore Corrente
    ' -------------------------------------------
    Public Property id() As Integer
        Set(ByVal Value As Integer)
            ' Setting this before showing makes SearchRecords place the grid on that record, if it
            ' passes the filter.
            currentId = Value
        End Set
        Get
            ' After a pick this holds the ID of the picked row; after a cancel, or with an empty
            ' list, 0.
            Return currentId
        End Get
    End Property
    ' -------------------------------------------

    ' Proprietà Indicante la tabella di selezione
    ' --------------------------------------------
    ' SET  - Valore da impostare
    ' GET  - Valore Corrente
    ' --------------------------------------------
    Public Property table() As Integer
        Set(ByVal Value As Integer)
            ' Must be set before the form is shown: 0 products, 1 customers, anything else
            ' categories.
            currentTable = Value
        End Set
        Get
            Return currentTable
        End Get
    End Property
    ' --------------------------------------------

    ' Proprietà Numero Decimali di visualizzazione
    ' --------------------------------------------
    ' SET  - Valore da impostare
    ' GET  - Valore Corrente
    ' --------------------------------------------
    Public Property decimals() As Integer
        Set(ByVal Value As Integer)
            ' For example, 3 formats the price column with "N3".
            currentDecimals = Value
        End Set
        Get
            Return currentDecimals
        End Get
    End Property
    ' --------------------------------------------

#End Region

#Region "Implementazione Membri Privati"

    ' ---------------------------------------------------------
    ' Evento click pulsante chiusura form
    '
    ' La sub viene eseguta al click sul pulsante ' X ' nella
    ' pulsantiera in alto a destra della finestra.
    '
    ' Al click la finestra viene chiusa e memorizzata la
    ' variabile di risultato modale a ' Cancel '
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click

        ' Chiusura form corrente senza azioni
        Me.Close()

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento tick timer presentazione form
    '
    ' La sub viene eseguta ad ogni tick del timer che gestisce
    ' la presentazione animata del form.
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub TimerApplication_Tick(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles TimerApplication.Tick

        ' Se la finestra non e completamente opaca
        If Me.Opacity < 0.9 Then
            ' Incrementa leggermente lo stato di opacita
            Me.Opacity += 0.05
        End If

        ' Gestione presentazione scroll record
        ScrollManagement()

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento pre chiusura form
    '
    ' La sub viene eseguta prima di chiudere il form e
    ' recupera l'eventuale id selezionato in tabella
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub FormRicerca_FormClosing(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Setta id di default
        currentId = 0

        ' Only a pick, a double click that sets OK, hands on an ID. The close button and the
        ' window's own close give Cancel and leave 0, so the archive stays where it was.
        If Me.DialogResult <> DialogResult.OK Then Exit Sub

        ' In funzione della tabella corrente
        Select Case currentTable

            ' After a pick id holds the current row's ID, or 0 when the list is empty.
            Case PRODUCT

                ' Se ci sono prodotti in tabella
                If ProductsBindingSource.Count > 0 Then
                    ' Recupera oggetto datarowview corrente
                    Dim dataRowView As DataRowView = CType(ProductsBindingSource.Current, DataRowView)
                    ' Estrae la chiave primaria del record corrente
                    currentId = CInt(dataRowView.Item("ID"))
                End If

            Case CUSTOMER

                ' Se ci sono clienti in tabella
                If CustomersBindingSource.Count > 0 Then
                    ' Recupera oggetto datarowview corrente
                    Dim dataRowView As DataRowView = CType(CustomersBindingSource.Current, DataRowView)
                    ' Estrae la chiave primaria del record corrente
                    currentId = CInt(dataRowView.Item("ID"))
                End If

            Case Else

                ' Se ci sono categorie in tabella
                If CategoriesBindingSource.Count > 0 Then
                    ' Recupera oggetto datarowview corrente
                    Dim dataRowView As DataRowView = CType(CategoriesBindingSource.Current, DataRowView)
                    ' Estrae la chiave primaria del record corrente
                    currentId = CInt(dataRowView.Item("ID"))
                End If

        End Select

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento caricamento form
    '
    ' La sub viene eseguta prima di mostrare il contenuto
    ' della form
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub FormRicerca_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Impostazione nome form
        Me.Text = tr("Ricerca Dati")

        ' Impostazione descrizione etichetta ricerca categoria
        Label1.Text = tr("Nome categoria") & " :"

        ' Impostazione descrizioni intestazioni colonne - Imposta etichette linklabel
        ' ----------------------------------------------------------------------------
        LblDescrFind.Text = tr("Trovati") & " :"

        ColumnProductId.HeaderText = tr("No.")
        ColumnProductCode.HeaderText = tr("Codice")
        ColumnProductName.HeaderText = tr("Nome")
        ColumnProductTare.HeaderText = tr("Tara")
        ColumnProductPrice.HeaderText = tr("Prezzo")
        ColumnProductExpiry.HeaderText = tr("Giorni validità")
        ColumnProductUnitWeight.HeaderText = tr("Peso nominale")
        ColumnProductEan.HeaderText = tr("Codice EAN")
        ColumnProductCategoryIdName.HeaderText = tr("Categoria")
        ColumnProductCustomerIdName.HeaderText = tr("Cliente associato")

        ColumnCustomerId.HeaderText = tr("No.")
        ColumnCustomerCode.HeaderText = tr("Codice")
        ColumnCustomerName.HeaderText = tr("Nome Cliente")
        ColumnCustomerAddress.HeaderText = tr("Indirizzo")
        ColumnCustomerCity.HeaderText = tr("Città")
        ColumnCustomerIva.HeaderText = tr("P. Iva/Cod. Fiscale")

        ColumnCategoryId.HeaderText = tr("No.")
        ColumnCategoryName.HeaderText = tr("Nome")
        ' ----------------------------------------------------------------------------

        ' Caricamento dati per i campi categoria, clienti e articoli
        ' ----------------------------------------------------------
        Me.CategoriesTableAdapter.Fill(Me.DataSetMain.Categories)
        ' Categories and customers are filled before products so the two combo columns of the
        ' product grid can turn CategoryId and CustomerId into names. ClearBeforeFill replaces any
        ' earlier rows.
        Me.CustomersTableAdapter.Fill(Me.DataSetMain.Customers)
        ' Loading happens in Load, so the data is present before Shown applies the first filter.
        Me.ProductsTableAdapter.Fill(Me.DataSetMain.Products)

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento comparsa form
    '
    ' La sub viene eseguta all'avvio ad ogni comparsa del form.
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub FormRicerca_Shown(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles Me.Shown


        ' Impostazione parametro di ricerca iniziale
        currentParameter = 0

        ' Impostazione tabella e linklabel da gestire
        SetSearchTable()

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Impostazione tabella e linklabel di ricerca
    '
    ' La sub viene eseguita per impostare la relativa presenza
    ' dei link label di seleziona perametri di ricerca.
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' nessuno
    ' ---------------------------------------------------------
    Private Sub SetSearchTable()

        ' In funzione della tabella visualizzata
        Select Case currentTable

            Case PRODUCT

                ' Imposta visibilità relativi pannelli di ricerca
                TlpProducts.Visible = True
                TlpCustomers.Visible = False
                TlpCategories.Visible = False

                ' Impostazione label linkabel solo tabella articoli
                LinkLabel0.Text = tr("Codice prodotto")             ' 0 - Codice prodotto
                LinkLabel1.Text = tr("Nome prodotto")               ' 1 - Nome prodotto
                LinkLabel2.Text = tr("Tara associata")              ' 2 - Tara associata

                ' With ScaleProgram 1 the price column holds the average unit weight, and labels 4
                ' to 6 are hidden, so parameters 4, 5 and 6 cannot be chosen.
                If FormMain.ScaleProgram = 1 Then
                    LinkLabel3.Text = tr("P.M.U. associato")        ' 3 - Prezzo associato
                    LinkLabel4.Visible = False
                    LinkLabel5.Visible = False
                    LinkLabel6.Visible = False

                    ' Visibilità colonne di impostazione prezzo
                    ColumnProductUnitWeight.Visible = True
                    ColumnProductExpiry.Visible = False

                    ' Intestazioni colonne
                    ColumnProductPrice.HeaderText = tr("P.M.U.") & " (g)"                               ' NOME COLONNA HEADERTEXT
                    ColumnProductPrice.ToolTipText = tr("Peso medio unitario")                          ' TOOLTIPTEXT COLONNA PREZZO ASSOCIATO
                    ' For example, decimals 3 gives "N3". The NullValue below stays "0,000"
                    ' whatever decimals is.
                    ColumnProductPrice.DefaultCellStyle.Format = "N" & decimals.ToString()              ' DEFAULTSTYLE.FORMAT COLONNA PREZZO PRODOTTO
                    ColumnProductPrice.DefaultCellStyle.NullValue = "0,000"

                    ColumnProductUnitWeight.HeaderText = tr("Set point")                            ' NOME COLONNA PESO NOMINALE
                    ColumnProductUnitWeight.ToolTipText = tr("Valore del Set Point associato")    ' TOOLTIPTEXT COLONNA PESO NOMINALE
                    ' An empty format shows the set point value without number formatting.
                    ColumnProductUnitWeight.DefaultCellStyle.Format = String.Empty                  ' DEFAULTSTYLE.FORMAT COLONNA PESO NOMINALE

                Else
                    LinkLabel3.Text = tr("Prezzo associato")            ' 3 - Prezzo associato
                    LinkLabel4.Text = tr("Giorni validità")             ' 4 - Giorni validità prodotto
                    LinkLabel5.Text = tr("Corpo/Peso")                  ' 5 - Tipologia vendita (peso o a corpo)
                    LinkLabel6.Text = tr("Peso nominale")               ' 6 - Peso nominale prodotto

                    LinkLabel4.Visible = True
                    LinkLabel5.Visible = True
                    LinkLabel6.Visible = True

                    ' Visibilità colonne di impostazione prezzo
                    ColumnProductUnitWeight.Visible = True
                    ColumnProductExpiry.Visible = True

                    ' Intestazioni colonne
                    ColumnProductPrice.HeaderText = tr("Prezzo")                                     ' NOME COLONNA HEADERTEXT
                    ColumnProductPrice.ToolTipText = tr("Prezzo prodotto")                          ' TOOLTIPTEXT COLONNA PREZZO
                    ColumnProductPrice.DefaultCellStyle.Format = "N2"                               ' DEFAULTSTYLE.FORMAT COLONNA PREZZO PRODOTTO
                    ColumnProductPrice.DefaultCellStyle.NullValue = "0,00"

                    ' The format of this column is left as the designer's "N3" in this mode.
                    ColumnProductUnitWeight.HeaderText = tr("Netto") & " ( e )"                      ' NOME COLONNA PESO NOMINALE
                    ColumnProductUnitWeight.ToolTipText = tr("Peso nominale per vendita a corpo")    ' TOOLTIPTEXT COLONNA PESO NOMINALE

                End If

                LinkLabel7.Text = tr("Codice EAN")                  ' 7 - Codice EAN prodotto
                LinkLabel8.Text = tr("Categoria")                   ' 8 - Categoria associata
                LinkLabel9.Text = tr("Cliente associato")           ' 9 - Cliente associato

                LinkLabel0.Visible = True
                LinkLabel1.Visible = True
                LinkLabel2.Visible = True
                LinkLabel3.Visible = True
                LinkLabel7.Visible = True
                LinkLabel8.Visible = True
                LinkLabel9.Visible = True

            ' Customers use only labels 0 to 4, so parameter stays within the five filter cases
            ' below.
            Case CUSTOMER

                ' Imposta visibilità relativi pannelli di ricerca
                TlpCustomers.Visible = True
                TlpProducts.Visible = False
                TlpCategories.Visible = False

                ' Impostazione label linkabel solo tabella clienti
                LinkLabel0.Text = tr("Codice cliente")             ' 0 - Codice cliente
                LinkLabel1.Text = tr("Nome cliente")               ' 1 - Nome cliente
                LinkLabel2.Text = tr("Indirizzo cliente")          ' 2 - Indirizzo cliente
                LinkLabel3.Text = tr("CAP/Città cliente")          ' 3 - CAP/Città cliente
                LinkLabel4.Text = tr("P.IVA/C.Fiscale")            ' 4 - P.IVA/C.Fiscale 

                LinkLabel0.Visible = True
                LinkLabel1.Visible = True
                LinkLabel2.Visible = True
                LinkLabel3.Visible = True
                LinkLabel4.Visible = True

                LinkLabel5.Visible = False
                LinkLabel6.Visible = False
                LinkLabel7.Visible = False
                LinkLabel8.Visible = False
                LinkLabel9.Visible = False

            ' Categories have no parameter labels. The search box is cleared here because no
            ' parameter change clears it later, and the designer text "Ricerca" would otherwise
            ' become the first filter.
            Case Else

                ' Imposta visibilità relativi pannelli di ricerca
                TlpCategories.Visible = True
                TlpProducts.Visible = False
                TlpCustomers.Visible = False

                LinkLabel0.Visible = False
                LinkLabel1.Visible = False
                LinkLabel2.Visible = False
                LinkLabel3.Visible = False
                LinkLabel4.Visible = False
                LinkLabel5.Visible = False
                LinkLabel6.Visible = False
                LinkLabel7.Visible = False
                LinkLabel8.Visible = False
                LinkLabel9.Visible = False

                ' Azzera campo di ricerca
                TxbSearchCategory.Text = String.Empty

        End Select

        ' Imposta parametro di ricerca iniziale
        SearchRecords(1)

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Gestione evento cambio testo nella ricerca
    '
    ' La sub viene eseguata a seguito delle modifiche effettuate
    ' sul contenuto dei campi di ricerca.
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' parameter         - Parametro di ricerca selezionato
    ' ---------------------------------------------------------
    Private Sub SearchRecords(ByVal parameter As Integer)

        ' Any exception, for example from a filter expression the DataView cannot parse or a
        ' missing link label, ends the search here and keeps the filter that was already applied.
        Try

            Dim LnkLabl As LinkLabel        ' Label link generica
            Dim index As Integer            ' Contatore generico
            Dim FoundPosition As Integer    ' Posizione del record trovato

            ' Selezionato parametro di ricerca articoli - clienti
            If currentTable < 2 Then

                ' Rimpostazione colore a tutti i linklabel
                For index = 0 To 9
                    ' The lookup relies on the labels being named LinkLabel0 to LinkLabel9 and
                    ' being direct children of TlpLinkLabels. The digit in each name is the
                    ' parameter number.
                    LnkLabl = CType(TlpLinkLabels.Controls.Item("LinkLabel" + index.ToString()), LinkLabel)

                    ' Se il controllo e quello selezionato
                    If index = parameter Then
                        ' Imposta il colore bianco che indica il selezionatore corrente
                        LnkLabl.LinkColor = Color.White
                        LnkLabl.Font = New Font("Tahoma", 9, FontStyle.Bold)
                        ' Only the product navigator label gets the chosen caption.
                        LblSearchParameter.Text = LnkLabl.Text + " :"
                    Else
                        ' Imposta il colore gialastro che indica il selezionatore disponibile
                        LnkLabl.LinkColor = Color.Gainsboro
                        LnkLabl.Font = New Font("Tahoma", 9, FontStyle.Regular)
                    End If
                Next

            End If

            ' In funzione della tabella visualizzata
            Select Case currentTable

                Case PRODUCT

                    ' Se il parametro di ricerca e cambiato
                    If currentParameter <> parameter Then

                        ' Azzera il testo di ricerca
                        TxbSearchProduct.Focus()
                        ' Focus makes this box the active control when it can take focus. Clearing
                        ' the text therefore raises TxbSearch_TextChanged, which reruns
                        ' SearchRecords with currentParameter, so it is set to the new one first.
                        ' Imposta parametro corrente articoli
                        currentParameter = parameter
                        TxbSearchProduct.Text = String.Empty

                        ' Azzera elenco suggerimenti
                        TxbSearchProduct.AutoCompleteCustomSource.Clear()

                        ' Se si sta impostando modo corpo peso
                        If parameter = 5 Then

                            ' Offers exactly the two values that the first-letter test below maps
                            ' to.
                            TxbSearchProduct.AutoCompleteCustomSource.Add(UtilityFunctions.CORPO)
                            TxbSearchProduct.AutoCompleteCustomSource.Add(UtilityFunctions.PESO)

                            ' caso categoria
                        ElseIf parameter = 8 Then

                            ' Vai alla posizione di 1 della tabella
                            CategoriesBindingSource.Position = 1

                            ' Recupero lista categorie
                            For index = 1 To CategoriesBindingSource.Count - 1

                                ' Recupera oggetto datarowview corrente
                                Dim dataRowView As DataRowView = CType(CategoriesBindingSource.Current, DataRowView)

                                ' Skips names already in the list, so two categories with the same
                                ' name give one suggestion.
                                If Not TxbSearchProduct.AutoCompleteCustomSource.Contains(dataRowView.Item("Name").ToString) Then
                                    ' Aggiunge il testo all'elenco suggerimenti
                                    TxbSearchProduct.AutoCompleteCustomSource.Add(dataRowView.Item("Name").ToString)
                                End If

                                ' Passa all'elemento successivo
                                CategoriesBindingSource.MoveNext()

                            Next

                            ' caso cliente
                        ElseIf parameter = 9 Then

                            ' Vai alla posizione di 1 della tabella
                            CustomersBindingSource.Position = 1

                            ' Recupero lista clienti
                            For index = 1 To CustomersBindingSource.Count - 1

                                ' Recupera oggetto datarowview corrente
                                Dim dataRowView As DataRowView = CType(CustomersBindingSource.Current, DataRowView)

                                ' Starting at position 1 with Count - 1 steps, the loop visits
                                ' every row but the first in the binding source's order, just as
                                ' for categories. It leaves the source positioned on its last row.
                                If Not TxbSearchProduct.AutoCompleteCustomSource.Contains(dataRowView.Item("Name").ToString) Then
                                    ' Aggiunge il testo all'elenco suggerimenti
                                    TxbSearchProduct.AutoCompleteCustomSource.Add(dataRowView.Item("Name").ToString)
                                End If

                                ' Passa all'elemento successivo
                                CustomersBindingSource.MoveNext()

                            Next

                        End If

                        ' Impostazione visibilità colonne datagrid articoli
                        For index = 0 To DataGridProducts.ColumnCount - 1

                            ' Columns 0 to 2 (Id, Code, Name) always stay visible, plus the column
                            ' at parameter + 1. For example, parameter 2 shows column 3, the tare.
                            ' The grid has no column for the body/weight mode (5), which shows the
                            ' nominal weight, so from parameter 6 on the column is the parameter's
                            ' own number. Parameter 0 or 1 adds no column. This overrides whatever
                            ' visibility SetSearchTable set.
                            If (index < 3) Or (index = parameter + If(parameter > 5, 0, 1)) Then

                                If index > 1 Then

                                    ' The name column drops to its minimum width and stops filling
                                    ' only when a column past it is shown, so the chosen column
                                    ' takes the spare width. With parameter 0 or 1 the step below
                                    ' sets the name column back to Fill.
                                    If index > 2 Then
                                        ' Reimposta larghezza colonna nome
                                        DataGridProducts.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
                                        ' MinimumWidth of the name column is 140 in the designer,
                                        ' so this is the width it shrinks to.
                                        DataGridProducts.Columns(2).Width = DataGridProducts.Columns(2).MinimumWidth
                                    End If

                                    ' Autoadattamento colonne visualizzate per evitare data truncate
                                    DataGridProducts.Columns(index).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                                End If

                                ' Impostazione visibile colonna correntemente richiesta
                                DataGridProducts.Columns(index).Visible = True

                                ' Altrimenti
                            Else

                                ' Imposta non visibile tutte le restanti colonne
                                DataGridProducts.Columns(index).Visible = False

                            End If
                        Next

                    End If

                    Dim parameterText As String = String.Empty              ' Conversione parametro di ricerca in stringa
                    Dim memoryExpansion As String = String.Empty            ' Conversione memoryExpansion in stringa

                    ' Se si sta selezionando il parametro codice (0) o nome (1)
                    If parameter < 2 Then
                        ' Doubling the quote keeps a name like O'Neil inside the string literal of
                        ' the filter, and wildcard and bracket characters are wrapped in brackets
                        ' so they match literally.
                        parameterText = LikeLiteral(TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" "))

                        ' Se si sta impostando modo corpo peso
                    ElseIf parameter = 5 Then

                        ' Only the first letter of the trimmed text counts, in either case. Other
                        ' text leaves parameterText empty and the filter then matches no product.
                        If TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ").ToUpper.StartsWith("C") Then
                            parameterText = UtilityFunctions.CORPO
                        ElseIf TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ").ToUpper.StartsWith("P") Then
                            parameterText = UtilityFunctions.PESO
                        End If

                        ' Se si sta impostando un ricerca categoria
                    ElseIf parameter = 8 Then

                        ' Se la ricerca e stata battuta nella casella
                        If Not TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ") = String.Empty Then
                            ' Find returns the index of the row whose Name equals the typed text
                            ' in the categories binding source, or -1 when none matches, and that
                            ' index is what the filter compares with CategoryId.
                            FoundPosition = CategoriesBindingSource.Find("Name", TxbSearchProduct.Text)
                            parameterText = FoundPosition.ToString()
                        Else
                            ' An empty box filters CategoryId = 0.
                            parameterText = "0"
                        End If

                        ' Se si sta impostando un ricerca cliente
                    ElseIf parameter = 9 Then

                        ' Se la ricerca e stata battuta nella casella
                        If Not TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ") = String.Empty Then
                            ' Same as the category case: the filter receives the index from Find,
                            ' or -1 when no customer Name matches.
                            FoundPosition = CustomersBindingSource.Find("Name", TxbSearchProduct.Text)
                            parameterText = FoundPosition.ToString()
                        Else
                            parameterText = "0"
                        End If

                    ElseIf IsNumeric(TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ")) Then
                        ' Numeric text below 1000 is accepted for every numeric field. Up to
                        ' 10,000,000 is accepted for all but expiry (parameter 4). For example,
                        ' "1500" filters tare 1500 but turns into -1 for expiry.
                        If CDbl(TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ")) < 1000 Then
                            ' CDbl reads the text in the current culture and the result is written
                            ' with the invariant culture, because the filter expression needs "."
                            ' as separator. For example, "1,5" typed under an Italian culture
                            ' becomes "1.5".
                            parameterText = CDbl(TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ")).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        ElseIf (parameter <> 4) And (CDbl(TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ")) < 10000000) Then
                            parameterText = CDbl(TxbSearchProduct.Text.TrimStart(" ").TrimEnd(" ")).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        Else
                            parameterText = "-1"
                        End If

                    Else
                        ' Text that is not numeric, such as "12a", compares the column with -1.
                        parameterText = "-1"
                    End If

                    ' Impostazioni blocchi memoria espansi
                    If FormMain.MemoryExpansion Then
                        ' With expansion, IDs from 1 up are accepted except 1000, 2000 … 9000.
                        ' Without it only 1 to 999 pass. For example, ID 1500 is listed only with
                        ' expansion, and ID 1000 is never listed.
                        memoryExpansion = " AND (ID > 0) AND (ID <> 1000) AND (ID <> 2000) AND (ID <> 3000) AND (ID <> 4000) AND (ID <> 5000) AND (ID <> 6000) AND (ID <> 7000) AND (ID <> 8000) AND (ID <> 9000)"
                    Else
                        memoryExpansion = " AND (ID > 0) AND (ID < 1000)"
                    End If

                    ' Impostazione filtro righe tabella articoli
                    Select Case parameter
                        Case 0
                            ' Text fields match as substrings (LIKE '%text%'), while numeric
                            ' fields must match exactly.
                            ProductsBindingSource.Filter = "(Code LIKE '%" & parameterText & "%')" & memoryExpansion
                        Case 1
                            ProductsBindingSource.Filter = "(Name LIKE '%" & parameterText & "%')" & memoryExpansion
                        Case 2
                            ProductsBindingSource.Filter = "(Tare = " & parameterText & ")" & memoryExpansion
                        Case 3
                            ProductsBindingSource.Filter = "(Price = " & parameterText & ")" & memoryExpansion
                        Case 4
                            ProductsBindingSource.Filter = "(Expiry = " & parameterText & ")" & memoryExpansion
                        Case 5
                            ' The choice is matched with the product's Mode (FormArchivio.MODE_*);
                            ' no choice gives -1, which no product has.
                            ProductsBindingSource.Filter = "(Mode = " & If(parameterText = UtilityFunctions.CORPO, FormArchivio.MODE_PERUNIT_OR_PCS, If(parameterText = UtilityFunctions.PESO, FormArchivio.MODE_WEIGHT, -1)) & ")" & memoryExpansion
                        Case 6
                            ProductsBindingSource.Filter = "(UnitWeight = " & parameterText & ")" & memoryExpansion
                        Case 7
                            ProductsBindingSource.Filter = "(Ean = " & parameterText & ")" & memoryExpansion
                        Case 8
                            ProductsBindingSource.Filter = "(CategoryId = " & parameterText & ")" & memoryExpansion
                        Case 9
                            ProductsBindingSource.Filter = "(CustomerId = " & parameterText & ")" & memoryExpansion
                    End Select

                    ' Seleziona l'elemento all'indice corrispondente al record modificato
                    Dim position As Integer = ProductsBindingSource.Find("ID", currentId)

                    ' Se il record e stato trovato
                    If position >= 0 Then
                        ' Imposta posizione
                        ProductsBindingSource.Position = position
                    End If

                Case CUSTOMER

                    ' Se il parametro di ricerca clienti e cambiato
                    If currentParameter <> parameter Then

                        ' Azzera il testo di ricerca
                        TxbSearchCustomer.Focus()
                        ' As for products, clearing the text with this box focused reenters
                        ' SearchRecords with currentParameter, so it is set to the new one first.
                        ' Imposta parametro corrente clienti
                        currentParameter = parameter
                        TxbSearchCustomer.Text = String.Empty

                        ' Impostazione visibilità colonne datagrid clienti
                        For index = 0 To DataGridCustomers.ColumnCount - 1

                            ' Customer columns follow the same rule: parameter 2 shows column 3
                            ' (address), 3 shows city, 4 shows the VAT or fiscal code column.
                            If (index < 3) Or (index = parameter + 1) Then

                                If index > 1 Then

                                    If index > 2 Then '3,4,5

                                        ' Reimposta larghezza colonna nome
                                        DataGridCustomers.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
                                        DataGridCustomers.Columns(2).Width = DataGridCustomers.Columns(2).MinimumWidth

                                    End If

                                    ' Autoadattamento colonne visualizzate per evitare data truncate
                                    DataGridCustomers.Columns(index).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                                End If

                                ' Impostazione visibile colonna correntemente richiesta
                                DataGridCustomers.Columns(index).Visible = True

                                ' Altrimenti
                            Else

                                ' Imposta non visibile tutte le restanti colonne
                                DataGridCustomers.Columns(index).Visible = False

                            End If
                        Next

                    End If

                    Dim parameterText As String

                    ' Recupera il parametro di ricerca
                    parameterText = LikeLiteral(TxbSearchCustomer.Text.TrimStart(" ").TrimEnd(" "))

                    ' Impostazione filtro righe tabella clienti
                    Select Case parameter
                        Case 0
                            ' Every customer field matches as a substring. ID > 0 keeps rows with
                            ' ID 0 or below out of the list.
                            CustomersBindingSource.Filter = "(Code LIKE '%" & parameterText & "%') AND (ID > 0)"
                        Case 1
                            CustomersBindingSource.Filter = "(Name LIKE '%" & parameterText & "%') AND (ID > 0)"
                        Case 2
                            CustomersBindingSource.Filter = "(Address LIKE '%" & parameterText & "%') AND (ID > 0)"
                        Case 3
                            CustomersBindingSource.Filter = "(City LIKE '%" & parameterText & "%') AND (ID > 0)"
                        Case 4
                            CustomersBindingSource.Filter = "(Iva LIKE '%" & parameterText & "%') AND (ID > 0)"
                    End Select

                    ' Seleziona l'elemento all'indice corrispondente al record modificato
                    Dim position As Integer = CustomersBindingSource.Find("ID", currentId)

                    ' Se il record e stato trovato
                    If position >= 0 Then
                        ' Imposta posizione
                        CustomersBindingSource.Position = position
                    End If

                ' The parameter is ignored for categories, so the search is always on Name.
                Case Else

                    ' Imposta parametro corrente categorie
                    currentParameter = 0

                    ' Recupera il parametro di ricerca
                    Dim parameterText As String = LikeLiteral(TxbSearchCategory.Text.TrimStart(" ").TrimEnd(" "))

                    CategoriesBindingSource.Filter = "(Name LIKE '%" & parameterText & "%') AND (ID > 0)"

                    ' Seleziona l'elemento all'indice corrispondente al record modificato
                    Dim position As Integer = CategoriesBindingSource.Find("ID", currentId)

                    ' Se il record e stato trovato
                    If position >= 0 Then
                        ' Imposta posizione
                        CategoriesBindingSource.Position = position
                    End If

            End Select

        Catch ex As Exception

            ' Dati non validi

        End Try

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse enter sul pulsante down
    '
    ' La sub viene eseguta a seguito dell'azione di mouse enter
    ' sul pulsante down del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante in ambiente ricerca
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnDown_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles BtnDownProduct.MouseEnter, BtnDownCustomer.MouseEnter, BtnDownCategory.MouseEnter

        ' Shared by the three navigator panels, so sender is always one of them.
        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowDX_enter

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse enter sul pulsante up
    '
    ' La sub viene eseguta a seguito dell'azione di mouse enter
    ' sul pulsante up del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante in ambiente ricerca
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles BtnUpProduct.MouseEnter, BtnUpCustomer.MouseEnter, BtnUpCategory.MouseEnter

        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowSX_enter

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse leave sul pulsante down
    '
    ' La sub viene eseguta a seguito dell'azione di mouse leave
    ' sul pulsante down del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante in ambiente ricerca
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles BtnDownProduct.MouseLeave, BtnDownCustomer.MouseLeave, BtnDownCategory.MouseLeave

        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowDX_normal

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse leave sul pulsante up
    '
    ' La sub viene eseguta a seguito dell'azione di mouse leave
    ' sul pulsante up del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante in ambiente ricerca
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles BtnUpProduct.MouseLeave, BtnUpCustomer.MouseLeave, BtnUpCategory.MouseLeave

        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowSX_normal

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse down sul pulsante down
    '
    ' La sub viene eseguta a seguito dell'azione di mouse down
    ' sul pulsante down del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante e passa al record
    ' successivo
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles BtnDownProduct.MouseDown, BtnDownCustomer.MouseDown, BtnDownCategory.MouseDown

        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowDX_down

        Select Case True
            Case Btn Is BtnDownProduct
                ' Azioni sul datarow modificato
                ProductsBindingSource.MoveNext()
            Case Btn Is BtnDownCustomer
                ' Azioni sul datarow modificato
                CustomersBindingSource.MoveNext()
            Case Btn Is BtnDownCategory
                ' Azioni sul datarow modificato
                CategoriesBindingSource.MoveNext()
        End Select

        ' Pulsante premuto
        downPressed = True

        ' Imposta il focus sul pulsante premuto
        Me.ActiveControl = Btn

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse down sul pulsante up
    '
    ' La sub viene eseguta a seguito dell'azione di mouse down
    ' sul pulsante up del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante e torna al record
    ' precedente
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles BtnUpProduct.MouseDown, BtnUpCustomer.MouseDown, BtnUpCategory.MouseDown

        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowSX_down

        Select Case True
            Case Btn Is BtnUpProduct
                ' Azioni sul datarow modificato
                ProductsBindingSource.MovePrevious()
            Case Btn Is BtnUpCustomer
                ' Azioni sul datarow modificato
                CustomersBindingSource.MovePrevious()
            Case Btn Is BtnUpCategory
                ' Azioni sul datarow modificato
                CategoriesBindingSource.MovePrevious()
        End Select

        ' Pulsante premuto
        upPressed = True

        ' Imposta il focus sul pulsante premuto
        Me.ActiveControl = Btn

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse up sul pulsante down
    '
    ' La sub viene eseguta a seguito dell'azione di mouse up
    ' sul pulsante down del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante in ambiente ricerca
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles BtnDownProduct.MouseUp, BtnDownCustomer.MouseUp, BtnDownCategory.MouseUp

        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowDX_enter

        ' Mouse UP 
        downPressed = False

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento mouse up sul pulsante up
    '
    ' La sub viene eseguta a seguito dell'azione di mouse up
    ' sul pulsante up del pannello di navigazione. Modifica
    ' l'immagine di sfondo del pulsante in ambiente ricerca
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub BtnUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles BtnUpProduct.MouseUp, BtnUpCustomer.MouseUp, BtnUpCategory.MouseUp

        Dim Btn As Panel = CType(sender, Panel)

        ' Imposta immagine pulsante specificato
        Btn.BackgroundImage = My.Resources.WhiteArrowSX_enter

        ' Mouse UP 
        upPressed = False

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento modifica contenuto Id record
    '
    ' La sub viene eseguta a seguito della modifica del testo
    ' contenuto nella casella di testo id record.
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub TxbId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles TxbIdProduct.TextChanged, TxbIdCustomer.TextChanged, TxbIdCategory.TextChanged

        ' Se la sub e chiamata da CONTROLLO CORRENTE
        If sender Is Me.ActiveControl Then

            ' Oggetto corrente
            Dim CurrentTxb As TextBox = CType(sender, TextBox)

            ' Impostazione numero di record attualmente visualizzato nei textbox
            Dim BndSrc As BindingSource

            ' This handler acts only on typing, since ScrollManagement writes this box only while
            ' it is not the active control. The number is 1-based: "5" selects position 4, "0" or
            ' a negative selects the first row, and a number past the end goes to the last row.
            ' MaxLength limits typing to 999 rows, or 99 for categories.
            Select Case True
                Case CurrentTxb Is TxbIdProduct
                    BndSrc = ProductsBindingSource
                Case CurrentTxb Is TxbIdCustomer
                    BndSrc = CustomersBindingSource
                ' Any table other than products or customers uses the category source, matching
                ' the other Case Else branches.
                Case Else
                    BndSrc = CategoriesBindingSource
            End Select

            ' -------------------------------------------------------- 
            ' Se il controllo non contiene testo sufficiente V3.0.0.7
            If CurrentTxb.Text = String.Empty Then

                ' Vai al primo record disponibile
                BndSrc.MoveFirst()

                ' -------------------------------------------------------- 
                ' Se il numero inserito e del tipo numerico valido
            ElseIf IsNumeric(CurrentTxb.Text) Then

                ' Imposta la posizione selezionata
                Dim CurrentRowPosition As Integer = CInt(CurrentTxb.Text) - 1

                ' Se l'elemento e inferiore al primo
                If CurrentRowPosition < 0 Then
                    ' Si posiziona al primo Item
                    CurrentRowPosition = 0
                Else
                    ' Se l'elemento e superiore all'ultimo posibile
                    If CurrentRowPosition > BndSrc.Count Then
                        ' Si posiziona all'ultimo Item
                        CurrentRowPosition = BndSrc.Count
                    End If
                    ' End if
                End If

                ' Imposta la posizione della tabella in base al contenuto del controllo
                ' che contiene la posizione in cui selezionare la tabella
                BndSrc.Position = CurrentRowPosition

                ' -------------------------------------------------------- 
                ' Se il numero inserito non e tipo numerico valido
            Else

                ' Se la casella contiene un testo che non e un numero
                ' -------------------------------------------------------- 
                Beep() ' Segnalazione acustica

                ' --------------------------------------------------------
                ' Reimposta la posizione del codice in visualizzazione
                ' --------------------------------------------------------
                CurrentTxb.Text = (BndSrc.Position + 1).ToString
                ' Selecting the restored number lets the next keystroke replace it. The Text
                ' assignment above reenters this handler, now with a valid number.
                CurrentTxb.SelectAll()
                ' --------------------------------------------------------

            End If
            ' Endif

        End If
        ' End If

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Gestione dello scrolling record con pressione prolungata
    '
    ' La sub viene eseguata ad ogni Tick del timer generale
    ' e provvede a scorrere il database record in maniera con-
    ' tinua in funzione di una eventuale pressione prolungata
    ' dei tasti up e down.
    ' ---------------------------------------------------------
    ' Parametri passati :
    ' 
    ' Nessuno
    ' ---------------------------------------------------------
    Private Sub ScrollManagement()

        ' Flag indicante l'effettivo passaggio al record successivo/precedente
        Dim changeRecord As Boolean = False

        ' In funzione della tabella corrente
        Dim BndSrc As BindingSource
        ' ScrollManagement is called on every TimerApplication tick (interval 10 ms). It also
        ' keeps the Id box and the found count up to date while nothing is pressed.
        Dim CurrentTxb As TextBox

        Select Case True
            ' Se la tabella e' quella degli articoli
            Case currentTable = PRODUCT
                ' Impostazione source dati pane corrente controllo Textbox Id corrente
                CurrentTxb = TxbIdProduct
                ' Impostazione bindingsource tab
                BndSrc = ProductsBindingSource
            ' Se la tabella e' quella dei clienti
            Case currentTable = CUSTOMER
                ' Impostazione source dati pane corrente controllo Textbox Id corrente
                CurrentTxb = TxbIdCustomer
                ' Impostazione bindingsource tab
                BndSrc = CustomersBindingSource
            Case Else
                ' Impostazione source dati pane corrente controllo Textbox Id corrente
                CurrentTxb = TxbIdCategory
                ' Impostazione bindingsource tab
                BndSrc = CategoriesBindingSource
        End Select

        ' Se nessuno dei pulsanti up o down e premuto
        If (Not upPressed And Not downPressed) Then
            ' Reimposta contatore scrolling
            countUpDownPressed = 0

        Else
            ' Incrementa contatore scrolling
            countUpDownPressed += 1

            ' Se il contatore di un pulsante premuto supera le 20 iterazioni

            If countUpDownPressed > 300 Then
                ' Imposta cambiamento immediato
                changeRecord = True
            ElseIf countUpDownPressed > 200 Then
                ' Imposta cambiamento intermittente
                If countUpDownPressed Mod 2 = 0 Then
                    ' While a button is held, MouseDown has already moved one record. Ticks 1 to
                    ' 20 add no move. Ticks 21 to 100 move on every 8th tick (24, 32, …), ticks
                    ' 101 to 200 on every 5th, ticks 201 to 300 on every 2nd, and after 300 on
                    ' every tick.
                    changeRecord = True
                End If
            ElseIf countUpDownPressed > 100 Then
                ' Imposta cambiamento sporadico
                If countUpDownPressed Mod 5 = 0 Then
                    changeRecord = True
                End If
            ElseIf countUpDownPressed > 20 Then
                ' Imposta cambiamento visibile
                If countUpDownPressed Mod 8 = 0 Then
                    ' First repeat lands on tick 24, the first multiple of 8 above 20.
                    changeRecord = True
                End If
            End If
            ' End if

            ' Se deve essere effettuato il cambio record
            If changeRecord Then
                ' Se e premuto il pulsante up
                If upPressed Then
                    ' Torna al record precedente
                    BndSrc.MovePrevious()
                Else
                    ' Passa al record successivo
                    BndSrc.MoveNext()
                End If ' End if
            End If ' End if

        End If
        ' End if

        ' -----------------------------------------------------------------
        ' Se il controllo corrente non e' oggetto di inserimento manuale
        If Me.ActiveControl IsNot CurrentTxb Then
            ' Aggiorna il contenuto della textbox che contiene l'id record corrente
            CurrentTxb.Text = (BndSrc.Position + 1).ToString
        End If
        ' End If

        ' Consente di evidenziare il numero di record trovati del binding source
        LblNumRecords.Text = (BndSrc.Count).ToString

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento click label links parametro di ricerca
    '
    ' La sub viene eseguta a seguito dell'attivazione dei label
    ' link all'interno del pannello di ricerca.
    ' Il click sui label attivi imposta il parametro di ricerca
    ' corrispondente e viene rieseguita la ricerca
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub LinkLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles LinkLabel0.Click, LinkLabel1.Click, LinkLabel2.Click, LinkLabel3.Click, LinkLabel4.Click, LinkLabel5.Click, _
        LinkLabel6.Click, LinkLabel7.Click, LinkLabel8.Click, LinkLabel9.Click

        ' Selezionato parametro di ricerca
        Select Case True

            ' Hidden labels cannot be clicked, so only the parameters valid for the current table
            ' reach SearchRecords.
            Case (sender Is LinkLabel0)
                ' Codice prodotto
                SearchRecords(0)

            Case (sender Is LinkLabel1)
                ' Nome prodotto
                SearchRecords(1)

            Case (sender Is LinkLabel2)
                ' Tara associata
                SearchRecords(2)

            Case (sender Is LinkLabel3)
                ' Prezzo associato
                SearchRecords(3)

            Case (sender Is LinkLabel4)
                ' Giorni validita prodotto
                SearchRecords(4)

            Case (sender Is LinkLabel5)
                ' Tipologia vendita articolo
                SearchRecords(5)

            Case (sender Is LinkLabel6)
                ' Peso nominale prodotto
                SearchRecords(6)

            Case (sender Is LinkLabel7)
                ' Codice EAN prodotto
                SearchRecords(7)

            Case (sender Is LinkLabel8)
                ' Categoria associata
                SearchRecords(8)

            Case (sender Is LinkLabel9)
                ' Cliente associato
                SearchRecords(9)

        End Select

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento cambio testo ricerca
    '
    ' La sub viene eseguta a seguito dell'inserimento del testo
    ' nella casella di testo di ricerca.
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub TxbSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxbSearchProduct.TextChanged, TxbSearchCustomer.TextChanged, TxbSearchCategory.TextChanged

        ' Se la sub e originata dal controllo correntemente attivo
        If sender Is Me.ActiveControl Then

            ' Selezionato parametro di ricerca
            Select Case True

                Case ((sender Is TxbSearchProduct) And (currentTable = PRODUCT))
                    ' Aggiorna ricerca articoli
                    SearchRecords(currentParameter)

                Case ((sender Is TxbSearchCustomer) And (currentTable = CUSTOMER))
                    ' Aggiorna ricerca clienti
                    SearchRecords(currentParameter)

                ' 2 is the value of CATEGORY.
                Case ((sender Is TxbSearchCategory) And (currentTable = 2))
                    ' Aggiorna ricerca categorie
                    SearchRecords(currentParameter)

            End Select

        End If
        ' End if

    End Sub
    ' ---------------------------------------------------------

    ' ---------------------------------------------------------
    ' Evento doppio click su griglia di ricerca
    '
    ' La sub viene eseguata al doppio click su una riga delle
    ' griglie di ricerca. La tabella viene posizionata sul
    ' record corrispondente alla riga selezionata e la
    ' finestra viene chiusa
    ' ---------------------------------------------------------
    ' Parametri passati :
    '
    ' sender            - Oggetto generante l'evento
    ' e                 - Parametri dell'evento
    ' ---------------------------------------------------------
    Private Sub DataGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
            Handles DataGridProducts.CellDoubleClick, DataGridCustomers.CellDoubleClick, DataGridCategories.CellDoubleClick

        ' In funzione della datagrid interessata
        Select Case True

            ' The columns are NotSortable, so a grid row index equals the binding source position.
            ' Double-clicking a header gives RowIndex -1, which the position setter clamps to the
            ' first row before the window closes.
            Case (sender Is DataGridProducts)
                ' Articoli
                ProductsBindingSource.Position = e.RowIndex

            Case (sender Is DataGridCustomers)
                ' Clienti
                CustomersBindingSource.Position = e.RowIndex

            Case (sender Is DataGridCategories)
                ' Categorie
                CategoriesBindingSource.Position = e.RowIndex

        End Select

        ' Chiude la finestra corrente
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub
    ' ---------------------------------------------------------

#End Region

End Class
