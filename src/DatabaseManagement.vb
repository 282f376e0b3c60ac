' Keeps a SQL Server database's schema in line with six tables and their columns as fixed in this
' code. CreateTables tries a CREATE TABLE for each table and ignores every failure, so tables that
' already exist are left as they are. VerifyDatabase then reads each table's live column metadata
' and sends ALTER TABLE ... ADD or ALTER COLUMN only for columns that are absent or differ in
' type, size or nullability. Both methods open their own connection from
' My.Settings.DatabaseConnectionString, so that setting must point at the target database first.
' SQLServerList and CreateDatabase do not use that setting: one lists named instances seen on the
' network, the other creates a database file through the master catalog.
Option Strict On
Option Explicit On
''' <summary>
''' Holds no state: each method opens, uses and closes its own connection, so the methods can be
''' called in any order, but VerifyDatabase needs every listed table to exist already.
''' </summary>
Public Class DatabaseManagement

    ' SINTASSE ALTER COLUMN:  
    '   ALTER TABLE [tablename] ALTER COLUMN [name] datatype[(size)]

    Public Sub VerifyDatabase()

        ' The outer Try catches failures of the connection itself, such as a bad connection string
        ' or an unreachable server, and shows the message.
        Try
            Dim sqlCon As New SqlClient.SqlConnection
            Dim sqlCmd As New SqlClient.SqlCommand

            ' The target database comes only from application settings; VerifyDatabase takes no
            ' parameter that could point elsewhere.
            sqlCon.ConnectionString = My.Settings.DatabaseConnectionString
            sqlCon.Open()

            ' Anything that escapes the per-column and per-statement handlers below lands here and
            ' shows a message box. The remaining tables are then skipped, but the connection is
            ' still closed afterwards.
            Try

                Dim InnerList As List(Of String)() = _
                    New List(Of String)() {New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)()}

                ' Dizionario di liste
                ' Primo campo: tabella
                ' Secondo  campo: lista
                Dim IL_Tables As Dictionary(Of String, List(Of String)()) = _
                    New Dictionary(Of String, List(Of String)())

                ' Each table maps to five parallel lists, and position i in all five describes one
                ' column: 0 is the action (it starts as "ADD"), 1 the column name, 2 the SQL type,
                ' 3 the size text placed in parentheses, and 4 the nullability words. Every new
                ' column must be added to all five lists in the same order, or the indexes no
                ' longer line up and statements mix up names, types and sizes.
                IL_Tables.Add("Categories", New List(Of String)() {New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)()})
                IL_Tables("Categories")(0).Add("ADD")
                IL_Tables("Categories")(1).Add("Name")
                IL_Tables("Categories")(2).Add("NVARCHAR")
                ' A size of "36" with type NVARCHAR becomes "NVARCHAR (36)" in the generated
                ' statement and is compared with the reported ColumnSize of the live column.
                IL_Tables("Categories")(3).Add("36")
                IL_Tables("Categories")(4).Add("NULL")

                ' Customers gets five column entries, and the ID primary key is not among them.
                ' The verification never touches columns that are missing from these lists, so ID
                ' is neither added nor altered, and no column is ever dropped.
                IL_Tables.Add("Customers", New List(Of String)() {New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)()})
                IL_Tables("Customers")(0).Add("ADD")
                IL_Tables("Customers")(1).Add("Code")
                IL_Tables("Customers")(2).Add("NVARCHAR")
                IL_Tables("Customers")(3).Add("12")
                IL_Tables("Customers")(4).Add("NULL")

                IL_Tables("Customers")(0).Add("ADD")
                IL_Tables("Customers")(1).Add("Name")
                IL_Tables("Customers")(2).Add("NVARCHAR")
                IL_Tables("Customers")(3).Add("36")
                IL_Tables("Customers")(4).Add("NULL")

                IL_Tables("Customers")(0).Add("ADD")
                IL_Tables("Customers")(1).Add("Address")
                IL_Tables("Customers")(2).Add("NVARCHAR")
                IL_Tables("Customers")(3).Add("36")
                IL_Tables("Customers")(4).Add("NULL")

                IL_Tables("Customers")(0).Add("ADD")
                IL_Tables("Customers")(1).Add("City")
                IL_Tables("Customers")(2).Add("NVARCHAR")
                IL_Tables("Customers")(3).Add("24")
                IL_Tables("Customers")(4).Add("NULL")

                IL_Tables("Customers")(0).Add("ADD")
                IL_Tables("Customers")(1).Add("Iva")
                IL_Tables("Customers")(2).Add("NVARCHAR")
                IL_Tables("Customers")(3).Add("16")
                IL_Tables("Customers")(4).Add("NULL")

                IL_Tables.Add("Freetext", New List(Of String)() {New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)()})
                IL_Tables("Freetext")(0).Add("ADD")
                IL_Tables("Freetext")(1).Add("Head")
                IL_Tables("Freetext")(2).Add("NVARCHAR")
                IL_Tables("Freetext")(3).Add("16")
                IL_Tables("Freetext")(4).Add("NULL")

                IL_Tables("Freetext")(0).Add("ADD")
                IL_Tables("Freetext")(1).Add("Text")
                IL_Tables("Freetext")(2).Add("NVARCHAR")
                IL_Tables("Freetext")(3).Add("24")
                IL_Tables("Freetext")(4).Add("NULL")

                IL_Tables.Add("Products", New List(Of String)() {New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)()})
                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Code")
                IL_Tables("Products")(2).Add("NVARCHAR")
                IL_Tables("Products")(3).Add("12")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Name")
                IL_Tables("Products")(2).Add("NVARCHAR")
                IL_Tables("Products")(3).Add("36")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Tare")
                IL_Tables("Products")(2).Add("REAL")
                ' An empty size means no parentheses are written, and the size comparison below is
                ' treated as a match, so REAL, INT, BIT and DATETIME columns are checked only on
                ' type and nullability.
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Price")
                IL_Tables("Products")(2).Add("REAL")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Expiry")
                IL_Tables("Products")(2).Add("REAL")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Mode")
                IL_Tables("Products")(2).Add("INT")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("UnitWeight")
                IL_Tables("Products")(2).Add("REAL")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Ean")
                IL_Tables("Products")(2).Add("INT")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("PrintFormat")
                IL_Tables("Products")(2).Add("NVARCHAR")
                IL_Tables("Products")(3).Add("3")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("CategoryId")
                IL_Tables("Products")(2).Add("INT")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("CustomerId")
                IL_Tables("Products")(2).Add("INT")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("Descriptions")
                IL_Tables("Products")(2).Add("NVARCHAR")
                IL_Tables("Products")(3).Add("1707")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables("Products")(0).Add("ADD")
                IL_Tables("Products")(1).Add("HideInStock")
                IL_Tables("Products")(2).Add("BIT")
                IL_Tables("Products")(3).Add("")
                IL_Tables("Products")(4).Add("NULL")

                IL_Tables.Add("Devices", New List(Of String)() {New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)()})
                IL_Tables("Devices")(0).Add("ADD")
                IL_Tables("Devices")(1).Add("Name")
                IL_Tables("Devices")(2).Add("NVARCHAR")
                IL_Tables("Devices")(3).Add("20")
                IL_Tables("Devices")(4).Add("NULL")

                IL_Tables("Devices")(0).Add("ADD")
                IL_Tables("Devices")(1).Add("Serial")
                IL_Tables("Devices")(2).Add("NVARCHAR")
                IL_Tables("Devices")(3).Add("5")
                IL_Tables("Devices")(4).Add("NULL")

                IL_Tables("Devices")(0).Add("ADD")
                IL_Tables("Devices")(1).Add("Network")
                IL_Tables("Devices")(2).Add("NVARCHAR")
                IL_Tables("Devices")(3).Add("15")
                IL_Tables("Devices")(4).Add("NULL")

                IL_Tables("Devices")(0).Add("ADD")
                IL_Tables("Devices")(1).Add("Mode")
                IL_Tables("Devices")(2).Add("NVARCHAR")
                IL_Tables("Devices")(3).Add("24")
                IL_Tables("Devices")(4).Add("NULL")

                IL_Tables("Devices")(0).Add("ADD")
                IL_Tables("Devices")(1).Add("Status")
                IL_Tables("Devices")(2).Add("NVARCHAR")
                IL_Tables("Devices")(3).Add("3")
                IL_Tables("Devices")(4).Add("NULL")

                IL_Tables("Devices")(0).Add("ADD")
                IL_Tables("Devices")(1).Add("User")
                IL_Tables("Devices")(2).Add("NVARCHAR")
                IL_Tables("Devices")(3).Add("50")
                IL_Tables("Devices")(4).Add("NULL")

                IL_Tables("Devices")(0).Add("ADD")
                IL_Tables("Devices")(1).Add("Connection")
                IL_Tables("Devices")(2).Add("INT")
                IL_Tables("Devices")(3).Add("")
                IL_Tables("Devices")(4).Add("NULL")

                IL_Tables.Add("Transactions", New List(Of String)() {New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)(), New List(Of String)()})
                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("DateTime")
                IL_Tables("Transactions")(2).Add("DATETIME")
                IL_Tables("Transactions")(3).Add("")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Mode")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("IdScale")
                IL_Tables("Transactions")(2).Add("INT")
                IL_Tables("Transactions")(3).Add("")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("PerUnit")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("5")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Quantity")
                IL_Tables("Transactions")(2).Add("INT")
                IL_Tables("Transactions")(3).Add("")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Net")
                IL_Tables("Transactions")(2).Add("REAL")
                IL_Tables("Transactions")(3).Add("")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Tare")
                IL_Tables("Transactions")(2).Add("REAL")
                IL_Tables("Transactions")(3).Add("")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Price")
                IL_Tables("Transactions")(2).Add("DECIMAL")
                ' Precision and scale are kept as one string and written as they stand between the
                ' parentheses, giving "DECIMAL (12, 6)".
                IL_Tables("Transactions")(3).Add("12, 6")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Amount")
                IL_Tables("Transactions")(2).Add("DECIMAL")
                IL_Tables("Transactions")(3).Add("16, 2")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("CategoryName")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("36")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("ProductCode")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("12")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("ProductName")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("36")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext01")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext02")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext03")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext04")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext05")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext06")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext07")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext08")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext09")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Freetext10")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("24")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("CustomerCode")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("12")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("CustomerName")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("36")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("ScaleUser")
                IL_Tables("Transactions")(2).Add("NVARCHAR")
                IL_Tables("Transactions")(3).Add("50")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Progressive")
                IL_Tables("Transactions")(2).Add("INT")
                IL_Tables("Transactions")(3).Add("")
                IL_Tables("Transactions")(4).Add("NULL")

                IL_Tables("Transactions")(0).Add("ADD")
                IL_Tables("Transactions")(1).Add("Managed")
                IL_Tables("Transactions")(2).Add("BIT")
                IL_Tables("Transactions")(3).Add("")
                IL_Tables("Transactions")(4).Add("NULL")

                ' Holds the current table name, used both in the SELECT that reads the schema and
                ' in every ALTER TABLE statement built for that table.
                Dim IL_Key As String

                '--------------------------------------------------------------------------------
                sqlCmd.Connection = sqlCon

                ' Each table goes through two phases: first every live column is matched against
                ' the lists and its action is set, then one statement is run for each entry whose
                ' action is not empty.
                For Each e As KeyValuePair(Of String, List(Of String)()) In IL_Tables

                    IL_Key = e.Key

                    ' Aggiustamento colonne
                    sqlCmd.CommandText = "SELECT * FROM [" & IL_Key & "]"
                    ' CommandBehavior.KeyInfo makes the reader return full column metadata. The
                    ' reader stays open until the schema loop ends, and it has to be closed before
                    ' the ALTER statements can run on the same connection.
                    Dim sdr As SqlClient.SqlDataReader = sqlCmd.ExecuteReader(CommandBehavior.KeyInfo)
                    ' The schema table has one row per column of the live table, with fields such
                    ' as ColumnName, DataTypeName, ColumnSize and AllowDBNull, which the checks
                    ' below read by name.
                    Dim dt As DataTable = sdr.GetSchemaTable

                    ' Verifico la corrispondenza con DM e DB
                    For Each row As DataRow In dt.Rows
                        ' Each column row is checked inside its own Try. A lookup that fails keeps
                        ' whatever action was set so far and moves on to the next row.
                        Try
                            Dim columnName As DataColumn
                            columnName = dt.Columns("ColumnName")
                            Dim SqlString As String
                            ' List.Contains and IndexOf below compare this name exactly, including
                            ' letter case. A live column spelled with different case counts as
                            ' absent, so its entry keeps the "ADD" action.
                            SqlString = row.Item(columnName).ToString

                            ' Se la colonna è presente verifico i parametri
                            ' altrimenti lascio ADD e passo avanti
                            If e.Value(1).Contains(SqlString) Then
                                Dim Idx As Integer
                                ' IndexOf gives the first matching position, so if a name were
                                ' listed twice only the first entry would ever be marked as
                                ' present.
                                Idx = e.Value(1).IndexOf(SqlString)
                                If Idx >= 0 And
                                   Idx < e.Value(1).Count Then
                                    ' Qui la colonna è presente in Datamanager, quindi di default ALTER
                                    e.Value(0)(Idx) = "ALTER COLUMN"
                                    ' A column found in the database switches from ADD to ALTER
                                    ' COLUMN. It is cleared only when type, size and nullability
                                    ' all match, so any failed lookup in these nested blocks
                                    ' leaves the ALTER in place.
                                    Try
                                        columnName = dt.Columns("DataTypeName")
                                        ' SQL Server reports type names in lower case, such as
                                        ' "nvarchar", so both sides are upper-cased before the
                                        ' comparison.
                                        SqlString = row.Item(columnName).ToString
                                        '------------------------------------------------------
                                        ' verifico lo stesso datatype
                                        If e.Value(2)(Idx).ToUpper = SqlString.ToUpper Then
                                            ' stesso datatype
                                            Try
                                                columnName = dt.Columns("ColumnSize")
                                                ' Example: Customers.City is listed with size "24".
                                                ' If the live column reports ColumnSize 36, the
                                                ' strings differ, the action stays ALTER COLUMN, and
                                                ' the column is changed to NVARCHAR (24).
                                                SqlString = row.Item(columnName).ToString
                                                '------------------------------------------
                                                ' se la grandezza è la stessa, non è necessario cambiare
                                                ' solo se la grandezza è una stringa(!?!?)
                                                ' Questo vuol dire che non è il caso di un datatype numerico
                                                If e.Value(3)(Idx) = String.Empty OrElse
                                                   e.Value(3)(Idx) = SqlString Then
                                                    ' stessa grandezza colonna
                                                    Try
                                                        columnName = dt.Columns("AllowDBNull")
                                                        SqlString = row.Item(columnName).ToString
                                                        ' AllowDBNull is a Boolean whose text is "True" or
                                                        ' "False". It is turned into the same "NULL" or "NOT
                                                        ' NULL" words that the lists hold in position 4, so
                                                        ' the two can be compared directly.
                                                        If SqlString.ToUpper = "TRUE" Then
                                                            SqlString = "NULL"
                                                        Else
                                                            SqlString = "NOT NULL"
                                                        End If

                                                        ' All four properties match, so the empty action
                                                        ' makes the second phase skip this column.
                                                        If e.Value(4)(Idx).ToUpper = SqlString Then
                                                            ' stessa colonna, non faccio niente
                                                            e.Value(0)(Idx) = String.Empty
                                                        End If
                                                    Catch
                                                    End Try
                                                End If
                                            Catch
                                            End Try
                                        End If
                                    Catch
                                    End Try
                                End If
                            End If
                        Catch
                        End Try
                    Next

                    ' Closing the reader frees the connection for the ExecuteNonQuery calls below;
                    ' one open reader blocks further commands on the same connection.
                    sdr.Close()

                    ' Builds one statement for each entry that still has an action. For example, a
                    ' missing Products.HideInStock gives "ALTER TABLE [Products] ADD [HideInStock]
                    ' BIT NULL", and a changed Customers.City gives "ALTER TABLE [Customers] ALTER
                    ' COLUMN [City] NVARCHAR (24) NULL".
                    For i = 0 To e.Value(0).Count - 1
                        ' Each statement has its own Try, so a change the server refuses, such as
                        ' one that would truncate existing data, is skipped without notice and
                        ' does not stop the other columns.
                        Try
                            If e.Value(0)(i) <> String.Empty Then
                                sqlCmd.CommandText =
                                    "ALTER TABLE [" & IL_Key & "] " & e.Value(0)(i) & " [" & e.Value(1)(i) & "] " & e.Value(2)(i) & " "
                                ' Only entries with a size get a parenthesised part. Types like
                                ' REAL or INT end with just the type name and the nullability
                                ' words.
                                If e.Value(3)(i) <> String.Empty Then
                                    sqlCmd.CommandText &=
                                        "(" & e.Value(3)(i) & ") "
                                End If
                                sqlCmd.CommandText &= e.Value(4)(i)

                                ' The command object is reused for every statement of every table.
                                ' Only its text changes, and it stays bound to the connection set
                                ' before the loop.
                                sqlCmd.ExecuteNonQuery()
                            End If
                        Catch
                        End Try
                    Next

                Next

            Catch ex As Exception
                ' Reached mainly when a table's SELECT fails, for example because the table does
                ' not exist. The message is shown and the remaining tables are not verified.
                MsgBox(ex.Message)
            End Try
            ' Reached after both the success path and the inner handler, so the connection is
            ' closed in either case once it has opened.
            sqlCon.Close()

        Catch ex As Exception
            ' Catches failures that occur before or during opening, so no verification runs at
            ' all.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the six tables with fixed definitions. There is no existence check: a CREATE for a
    ''' table that already exists fails on the server, and that failure is swallowed. The columns
    ''' here are also listed in VerifyDatabase, which checks against its own lists, so a definition
    ''' changed only here is altered again on the next verification of an existing table.
    ''' </summary>
    Public Sub CreateTables()

        Try
            Dim sqlCon As New SqlClient.SqlConnection
            Dim sqlCmd As New SqlClient.SqlCommand

            sqlCon.ConnectionString = My.Settings.DatabaseConnectionString
            ' If opening fails, control jumps to the handler at the end, and none of the CREATE
            ' statements run.
            sqlCon.Open()

            Dim stCmd As String

            ' Each table is created in its own Try, so an already existing or failing table does
            ' not stop the next ones from being created.
            Try
                ' This ID and the ones in the next four tables are plain NOT NULL keys with no
                ' IDENTITY, so every insert into these tables must supply the ID value itself.
                stCmd =
                    "CREATE TABLE [dbo].[Categories] (" &
                    "[ID]   INT           NOT NULL," &
                    "[Name] NVARCHAR (36) NULL," &
                    "CONSTRAINT [PK_Categories] PRIMARY KEY CLUSTERED ([ID] ASC))"

                sqlCmd = New SqlClient.SqlCommand(stCmd, sqlCon)
                ' The DDL runs through ExecuteReader, and the reader is closed at once so that the
                ' connection is free for the next command.
                sqlCmd.ExecuteReader(CommandBehavior.KeyInfo).Close()
            Catch
            End Try

            Try
                stCmd =
                    "CREATE TABLE [dbo].[Customers] (" &
                    "[ID]      INT           NOT NULL," &
                    "[Code]    NVARCHAR (12) NULL," &
                    "[Name]    NVARCHAR (36) NULL," &
                    "[Address] NVARCHAR (36) NULL," &
                    "[City]    NVARCHAR (24) NULL," &
                    "[Iva]     NVARCHAR (16) NULL," &
                    "CONSTRAINT [PK_Customers] PRIMARY KEY CLUSTERED ([ID] ASC))"

                sqlCmd = New SqlClient.SqlCommand(stCmd, sqlCon)
                sqlCmd.ExecuteReader(CommandBehavior.KeyInfo).Close()
            Catch

            End Try

            Try
                stCmd =
                    "CREATE TABLE [dbo].[Freetext] (" &
                    "[ID]   INT           NOT NULL," &
                    "[Head] NVARCHAR (16) NULL," &
                    "[Text] NVARCHAR (24) NULL," &
                    "CONSTRAINT [PK_Freetext] PRIMARY KEY CLUSTERED ([ID] ASC))"

                sqlCmd = New SqlClient.SqlCommand(stCmd, sqlCon)
                sqlCmd.ExecuteReader(CommandBehavior.KeyInfo).Close()
            Catch

            End Try

            ' Products holds prices, weights and codes together with the category and customer
            ' identifiers as plain INT columns. No foreign key constraint ties them to the
            ' Categories or Customers tables.
            Try
                stCmd =
                    "CREATE TABLE [dbo].[Products] (" &
                    "[ID]           INT            NOT NULL," &
                    "[Code]         NVARCHAR (12)  NULL," &
                    "[Name]         NVARCHAR (36)  NULL," &
                    "[Tare]         REAL           NULL," &
                    "[Price]        REAL           NULL," &
                    "[Expiry]       REAL           NULL," &
                    "[Mode]         INT            NULL," &
                    "[UnitWeight]   REAL           NULL," &
                    "[Ean]          INT            NULL," &
                    "[PrintFormat]  NVARCHAR (3)   NULL," &
                    "[CategoryId]   INT            NULL," &
                    "[CustomerId]   INT            NULL," &
                    "[Descriptions] NVARCHAR (750) NULL," &
                    "[HideInStock]  BIT            NULL," &
                    "CONSTRAINT [PK_Products] PRIMARY KEY CLUSTERED ([ID] ASC))"

                sqlCmd = New SqlClient.SqlCommand(stCmd, sqlCon)
                sqlCmd.ExecuteReader(CommandBehavior.KeyInfo).Close()
            Catch

            End Try

            Try
                stCmd =
                "CREATE TABLE [dbo].[Devices] (" &
                "[ID]         INT           NOT NULL," &
                "[Name]       NVARCHAR (20) NULL," &
                "[Serial]     NVARCHAR (5)  NULL," &
                "[Network]    NVARCHAR (15) NULL," &
                "[Mode]       NVARCHAR (24) NULL," &
                "[Status]     NVARCHAR (3)  NULL," &
                "[User]       NVARCHAR (50) NULL," &
                "[Connection] INT           NULL," &
                "CONSTRAINT [PK_Devices] PRIMARY KEY CLUSTERED ([ID] ASC))"

                sqlCmd = New SqlClient.SqlCommand(stCmd, sqlCon)
                sqlCmd.ExecuteReader(CommandBehavior.KeyInfo).Close()
            Catch

            End Try

            Try
                ' Transactions is the only table whose ID is IDENTITY (1, 1), so the server
                ' numbers its rows 1, 2, 3 and so on, and inserts must leave ID out.
                stCmd =
                "CREATE TABLE [dbo].[Transactions] (" &
                "[ID]            INT            IDENTITY (1, 1) NOT NULL," &
                "[DateTime]      DATETIME       NULL," &
                "[Mode]          NVARCHAR (24)  NULL," &
                "[IdScale]       INT            NULL," &
                "[PerUnit]       NVARCHAR (5)   NULL," &
                "[Quantity]      INT            NULL," &
                "[Net]           REAL           NULL," &
                "[Tare]          REAL           NULL," &
                "[Price]         DECIMAL (12,6) NULL," &
                "[Amount]        DECIMAL (16,2) NULL," &
                "[CategoryName]  NVARCHAR (36)  NULL," &
                "[ProductCode]   NVARCHAR (12)  NULL," &
                "[ProductName]   NVARCHAR (36)  NULL," &
                "[Freetext01]    NVARCHAR (24)  NULL," &
                "[Freetext02]    NVARCHAR (24)  NULL," &
                "[Freetext03]    NVARCHAR (24)  NULL," &
                "[Freetext04]    NVARCHAR (24)  NULL," &
                "[Freetext05]    NVARCHAR (24)  NULL," &
                "[Freetext06]    NVARCHAR (24)  NULL," &
                "[Freetext07]    NVARCHAR (24)  NULL," &
                "[Freetext08]    NVARCHAR (24)  NULL," &
                "[Freetext09]    NVARCHAR (24)  NULL," &
                "[Freetext10]    NVARCHAR (24)  NULL," &
                "[CustomerCode]  NVARCHAR (12)  NULL," &
                "[CustomerName]  NVARCHAR (36)  NULL," &
                "[ScaleUser]     NVARCHAR (50)  NULL," &
                "[Progressive]   INT            NULL," &
                "[Managed]       BIT            NULL," &
                "CONSTRAINT [PK_Transactions] PRIMARY KEY CLUSTERED ([ID] ASC))"

                sqlCmd = New SqlClient.SqlCommand(stCmd, sqlCon)
                sqlCmd.ExecuteReader(CommandBehavior.KeyInfo).Close()
            Catch

            End Try

            ' Checks the state before closing, because the connection may not be open when this
            ' line is reached.
            If sqlCon.State = ConnectionState.Open Then
                sqlCon.Close()
            End If
        Catch ex As Exception
            ' Shows errors from opening the connection. Errors from the individual CREATE
            ' statements never reach this handler.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the named SQL Server instances found on the network as "server\instance" strings.
    ''' Default instances, which have no instance name, are left out. Any failure during enumeration
    ''' is swallowed and returns whatever was collected, which may be an empty array.
    ''' </summary>
    Public Function SQLServerList() As String()

        Dim Server As New List(Of String)

        Try
            ' SqlDataSourceEnumerator queries the local network for visible instances. The call
            ' can take several seconds and may miss servers that do not answer.
            Dim instances As DataTable = Sql.SqlDataSourceEnumerator.Instance.GetDataSources

            For Each e As DataRow In instances.Rows
                Dim serverName As String = e("ServerName").ToString
                Dim instanceName As String = e("InstanceName").ToString
                ' Example: ServerName "PC1" with InstanceName "SQLEXPRESS" adds "PC1\SQLEXPRESS",
                ' while a row with an empty InstanceName is dropped.
                If instanceName <> String.Empty Then
                    Server.Add(serverName & "\" & instanceName)
                End If
            Next

        Catch
        End Try

        Return Server.ToArray

    End Function

    ''' <summary>
    ''' The server argument is put at the front of a connection string as it stands, so it must
    ''' already be a connection-string fragment that names the data source. The database is created
    ''' only when no file exists yet at filePath.
    ''' </summary>
    Public Sub CreateDatabase(ByVal server As String,
                              ByVal filePath As String)

        Try
            ' An existing file at the path ends the method without touching the server, so calling
            ' it again for the same path does nothing.
            If My.Computer.FileSystem.FileExists(filePath) = True Then
                Exit Sub
            Else
                Dim conStr As String
                Dim sqlCommand As New SqlClient.SqlCommand
                ' Connects to master with Windows authentication, because the new database does
                ' not exist yet and cannot be used as the initial catalog.
                conStr = server & ";Initial Catalog=master;Integrated Security=True"
                ' Any connection string containing "SQLEXPRESS", typically through the instance
                ' name, also gets User Instance=True.
                If conStr.Contains("SQLEXPRESS") Then
                    conStr &= ";User Instance=True"
                End If
                Dim sqlconn As New SqlClient.SqlConnection(conStr)
                sqlconn.Open()

                Dim sqlQuery As String
                ' The whole path, upper-cased, becomes the database name inside a double-quoted
                ' identifier, so embedded double quotes are doubled. Single quotes are doubled for
                ' the string literals. Example: C:\Data\Scale.mdf gives database
                ' "C:\DATA\SCALE.MDF", with the logical name and file name both set to the
                ' original path.
                Dim dbName As String = filePath.ToUpper.Replace("""", """""")
                Dim fileLiteral As String = filePath.Replace("'", "''")

                ' Crea il database
                sqlQuery = "CREATE DATABASE """ & dbName & """ ON PRIMARY " &
                             "(NAME = '" & fileLiteral & "', " &
                             "FILENAME = '" & fileLiteral & "')"

                Try

                    sqlCommand = New SqlClient.SqlCommand(sqlQuery, sqlconn)
                    ' A failed CREATE DATABASE, such as an unwritable folder or a name already in
                    ' use, shows its message. The connection is still closed below.
                    sqlCommand.ExecuteReader(CommandBehavior.KeyInfo).Close()

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

                ' Only an open connection is closed. This point is reached only after a successful
                ' Open, so the check always passes here.
                If sqlconn.State = ConnectionState.Open Then
                    sqlconn.Close()
                End If

            End If

        Catch ex As Exception
            ' Catches failures in the file check or while opening the master connection, and shows
            ' the message.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
