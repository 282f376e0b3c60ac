''' <summary>
''' Brings tables of the database back to the state of a new installation (FormMain.12.vb
''' InitializeDatabase): Reset empties the flagged tables and Initialize writes into them the rows
''' the program works with, the same rows ResolveAllRecords pads a new database with: 13 devices
''' (9 scales, 4 scanners), 10000 products, 10 free texts, 1000 customers and 100 categories, the
''' first row of each list (and of each product page) being the NESSUNO placeholder. The
''' weighings are only emptied.
''' </summary>
Public Class SetEmptyDatabase

    Private Const DEVICE_OFF As String = "OFF"

    Public Sub Reset(ByVal rCategories As Boolean, ByVal rCustomers As Boolean, ByVal rFreetext As Boolean, ByVal rProducts As Boolean, ByVal rScales As Boolean, ByVal rTransactions As Boolean)

        Dim tables As New List(Of String)
        If rCategories Then tables.Add("Categories")
        If rCustomers Then tables.Add("Customers")
        If rFreetext Then tables.Add("Freetext")
        If rProducts Then tables.Add("Products")
        If rScales Then tables.Add("Devices")
        If rTransactions Then tables.Add("Transactions")

        Try
            Using sqlCon As New SqlClient.SqlConnection(My.Settings.DatabaseConnectionString)
                sqlCon.Open()
                For Each table As String In tables
                    Using sqlCmd As New SqlClient.SqlCommand("DELETE FROM [" & table & "]", sqlCon)
                        sqlCmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The tables are expected empty (see Reset). IDs follow the list positions the program uses:
    ''' 0 up for categories, customers and products, 1 up for free texts (the scale slot) and
    ''' devices (the IdScale of the weighings).
    ''' </summary>
    Public Sub Initialize(ByVal rCategories As Boolean, ByVal rCustomers As Boolean, ByVal rFreetext As Boolean, ByVal rProducts As Boolean, ByVal rScales As Boolean, ByVal rTransactions As Boolean)

        Dim dataSetEmpty As New DataSetMain

        Try
            If rCategories Then
                For id As Integer = 0 To 99
                    Dim row As DataRow = dataSetEmpty.Categories.NewRow
                    row("ID") = id
                    row("Name") = If(id = 0, UtilityFunctions.NESSUNO, String.Empty)
                    dataSetEmpty.Categories.Rows.Add(row)
                Next
                Dim adapter As New DataSetMainTableAdapters.CategoriesTableAdapter
                adapter.Update(dataSetEmpty.Categories)
            End If

            If rCustomers Then
                For id As Integer = 0 To 999
                    Dim row As DataRow = dataSetEmpty.Customers.NewRow
                    row("ID") = id
                    row("Code") = If(id = 0, UtilityFunctions.NESSUNO, String.Empty)
                    row("Name") = row("Code")
                    row("Address") = String.Empty
                    row("City") = String.Empty
                    row("Iva") = String.Empty
                    dataSetEmpty.Customers.Rows.Add(row)
                Next
                Dim adapter As New DataSetMainTableAdapters.CustomersTableAdapter
                adapter.Update(dataSetEmpty.Customers)
            End If

            If rFreetext Then
                For id As Integer = 1 To 10
                    Dim row As DataRow = dataSetEmpty.Freetext.NewRow
                    row("ID") = id
                    row("Head") = String.Empty
                    row("Text") = String.Empty
                    dataSetEmpty.Freetext.Rows.Add(row)
                Next
                Dim adapter As New DataSetMainTableAdapters.FreetextTableAdapter
                adapter.Update(dataSetEmpty.Freetext)
            End If

            If rProducts Then
                For id As Integer = 0 To 9999
                    Dim row As DataRow = dataSetEmpty.Products.NewRow
                    row("ID") = id
                    ' The first row of every 1000-product page is the placeholder of that page.
                    row("Code") = If(id Mod 1000 = 0, UtilityFunctions.NESSUNO, String.Empty)
                    row("Name") = row("Code")
                    row("Tare") = 0
                    row("Price") = 0
                    row("Expiry") = 0
                    row("Mode") = 0
                    row("UnitWeight") = 0
                    row("Ean") = 0
                    row("PrintFormat") = "Std"
                    row("CategoryId") = 0
                    row("CustomerId") = 0
                    row("Descriptions") = String.Empty
                    dataSetEmpty.Products.Rows.Add(row)
                Next
                Dim adapter As New DataSetMainTableAdapters.ProductsTableAdapter
                adapter.Update(dataSetEmpty.Products)
            End If

            If rScales Then
                ' Devices 1 to 9 are the scales and 10 to 13 the scanners, all switched off and
                ' owned by nobody, on COMn and on the address 100 + n of the code's default network.
                For id As Integer = 1 To 13
                    Dim row As DataRow = dataSetEmpty.Devices.NewRow
                    row("ID") = id
                    If id <= 9 Then
                        row("Name") = MyTranslationManager.tr("Bilancia") & " " & id
                    Else
                        row("Name") = "Lettore " & (id - 9)
                    End If
                    row("Serial") = "COM" & id
                    row("Network") = "192.168.1." & (100 + id)
                    row("Mode") = UtilityFunctions.NESSUNO
                    row("Status") = DEVICE_OFF
                    row("User") = UtilityFunctions.NESSUNO
                    row("Connection") = 1
                    dataSetEmpty.Devices.Rows.Add(row)
                Next
                Dim adapter As New DataSetMainTableAdapters.DevicesTableAdapter
                adapter.Update(dataSetEmpty.Devices)
            End If

            ' The weighings have no default rows: Reset leaves their table empty.

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
