' DataSetMain and its TableAdapters against the SQL Server stand-in (SqlServerStandIn.vb).
Imports System.IO
Imports PC_Trace
Imports PC_Trace.DataSetMainTableAdapters

<Collection("SqlServer")>
Public Class DataLayerTests

    Public Sub New(server As SqlServerStandIn)
        server.UseNewDatabase("DataLayerTests")
    End Sub

    Private Shared Function NewAdapter(table As String) As Object
        Select Case table
            Case "Products" : Return New ProductsTableAdapter
            Case "Customers" : Return New CustomersTableAdapter
            Case "Categories" : Return New CategoriesTableAdapter
            Case "Freetext" : Return New FreetextTableAdapter
            Case "Devices" : Return New DevicesTableAdapter
            Case Else : Return New TransactionsTableAdapter
        End Select
    End Function

    ''' <summary>Fills the table into a new DataSetMain through a new adapter.</summary>
    Private Shared Function ReadBack(table As String) As DataTable
        Dim ds As New DataSetMain
        NewAdapter(table).Fill(ds.Tables(table))
        Return ds.Tables(table)
    End Function

    ''' <summary>Gives every column but ID a value of its type that differs with n.</summary>
    Private Shared Sub SetValues(row As DataRow, n As Integer)
        For Each column As DataColumn In row.Table.Columns
            If column.ColumnName = "ID" Then Continue For
            Select Case column.DataType
                Case GetType(String) : row(column) = Left(n & column.ColumnName, column.MaxLength)
                Case GetType(Integer) : row(column) = n * 100 + column.Ordinal
                Case GetType(Single) : row(column) = n + 0.25F
                Case GetType(Boolean) : row(column) = (n Mod 2 = 1)
            End Select
        Next
    End Sub

    Private Shared Sub AssertSameValues(expected As DataRow, actual As DataRow)
        For Each column As DataColumn In expected.Table.Columns
            Assert.Equal(expected(column), actual(column.ColumnName))
        Next
    End Sub

    <Theory>
    <InlineData("Products", 0)>
    <InlineData("Customers", 0)>
    <InlineData("Categories", 0)>
    <InlineData("Freetext", 1)>
    <InlineData("Devices", 1)>
    Public Sub ArchiveRowsAreAddedChangedAndDeletedWithTheirListPositionsAsIds(table As String, firstId As Integer)
        Dim ds As New DataSetMain
        Dim rows As DataTable = ds.Tables(table)
        Dim adapter As Object = NewAdapter(table)
        adapter.Fill(rows)
        Assert.Equal(0, rows.Rows.Count)

        ' Rows added to the empty table as ResolveAllRecords pads it: the DataSet numbers them.
        For n As Integer = 1 To 2
            Dim row As DataRow = rows.NewRow()
            SetValues(row, n)
            rows.Rows.Add(row)
        Next
        adapter.Update(rows)
        Dim back As DataTable = ReadBack(table)
        Assert.Equal(2, back.Rows.Count)
        Assert.Equal(firstId, back.Rows(0)("ID"))
        Assert.Equal(firstId + 1, back.Rows(1)("ID"))
        AssertSameValues(rows.Rows(0), back.Rows(0))
        AssertSameValues(rows.Rows(1), back.Rows(1))

        SetValues(rows.Rows(1), 3)
        adapter.Update(rows)
        AssertSameValues(rows.Rows(1), ReadBack(table).Rows(1))

        rows.Rows(0).Delete()
        adapter.Update(rows)
        back = ReadBack(table)
        Assert.Equal(1, back.Rows.Count)
        Assert.Equal(firstId + 1, back.Rows(0)("ID"))
    End Sub

    <Fact>
    Public Sub TransactionsTakeTheirIdFromTheServerAndGroupedResultsFillTheSameTable()
        Dim ds As New DataSetMain
        Dim adapter As New TransactionsTableAdapter
        For n As Integer = 1 To 2
            Dim row As DataRow = ds.Transactions.NewRow()
            row("DateTime") = New Date(2024, 5, 3, 10, n, 0)
            row("Mode") = "INGRESSO"
            row("ProductCode") = "A1"
            row("ProductName") = "Mele"
            row("CategoryName") = "Frutta"
            row("Quantity") = n
            row("Net") = n + 0.5F
            row("Amount") = 2.5D * n
            ds.Transactions.Rows.Add(row)
            ' Numbered up from the rows held, as the server numbers them: FormMain's scanner path takes it as the progressive.
            Assert.Equal(n, CInt(row("ID")))
        Next
        adapter.Update(ds.Transactions)
        Dim ids As Integer() = ds.Transactions.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID"))).ToArray()
        Assert.True(ids(0) > 0 AndAlso ids(1) > ids(0), String.Join(",", ids))

        ' A grouped query returns no ID: the rows are numbered by the table, and the totals land
        ' in the IN_ columns that FormGiacenze binds.
        Dim totals As New DataSetMain
        adapter.GroupByProducts(totals.Transactions, New Date(2024, 5, 3), New Date(2024, 5, 4))
        Dim total As DataRow = totals.Transactions.Rows.Cast(Of DataRow).Single()
        Assert.Equal(3, total("IN_Quantity"))
        Assert.Equal(4.0, CDbl(total("IN_Net")))
        Assert.Equal(7.5D, total("IN_Amount"))
        Assert.Equal("A1", total("ProductCode"))
    End Sub

    ''' <summary>Every column of a table as the server describes it: name, type, size, nulls.</summary>
    Private Shared Function Schema(table As String) As String()
        Using cn As New SqlClient.SqlConnection(PC_Trace.My.Settings.DatabaseConnectionString)
            cn.Open()
            Using reader = New SqlClient.SqlCommand("SELECT * FROM [" & table & "]", cn).ExecuteReader(CommandBehavior.SchemaOnly)
                Return reader.GetSchemaTable().Rows.Cast(Of DataRow).Select(Function(c) String.Join(" ", c("ColumnName"), c("DataTypeName"), c("ColumnSize"), c("AllowDBNull"))).ToArray()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub TheCheckWidensTheTablesMadeOnANewDatabaseAndASecondCheckChangesNothing()
        Dim tables As String() = {"Products", "Customers", "Categories", "Freetext", "Devices", "Transactions"}
        Dim database As New DatabaseManagement
        database.VerifyDatabase()
        Dim checkedOnce As String()() = tables.Select(Function(t) Schema(t)).ToArray()
        ' CreateTables makes Descriptions 750 long; the check brings it to the verified size.
        Assert.Contains("Descriptions nvarchar 1707 True", checkedOnce(0))
        database.VerifyDatabase()
        For i As Integer = 0 To tables.Length - 1
            Assert.Equal(checkedOnce(i), Schema(tables(i)))
        Next
    End Sub

End Class
