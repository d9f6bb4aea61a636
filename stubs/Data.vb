' Stand-in for the framework's data layer: reads a table's columns from PostgreSQL and saves rows to it through Npgsql.
Namespace MicroFour.StrataFrame.Data

    Public Enum SaveUndoResult
        Success
        Failed
    End Enum

    Public NotInheritable Class DataLayer

        ' Handed on by the program's Sub Main.
        Public Shared Property ConnectionString As String

        ' An empty table with the columns of the database's table.
        Friend Shared Function LoadSchema(tableName As String) As DataTable
            Dim table As New DataTable(tableName)
            Using adapter As New NpgsqlDataAdapter("SELECT * FROM """ & tableName & """", ConnectionString)
                adapter.FillSchema(table, SchemaType.Source)
            End Using
            For Each column As DataColumn In table.Columns
                ' The database judges the lengths, and a key that waits for the database's stays below all of its keys.
                column.MaxLength = -1
                If column.AutoIncrement Then
                    column.AutoIncrementSeed = -1
                    column.AutoIncrementStep = -1
                End If
            Next
            Return table
        End Function

        ' Writes the added and changed rows in one transaction; then gives them back what the database set.
        ' When the database refuses one, nothing is written and the rows stay as they are.
        Friend Shared Function Save(table As DataTable) As SaveUndoResult
            Dim rows = table.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
            Dim saved As New List(Of Object())
            Try
                Using connection As New NpgsqlConnection(ConnectionString)
                    connection.Open()
                    Using transaction = connection.BeginTransaction()
                        For Each row In rows
                            Using command = SaveCommand(row, connection), reader = command.ExecuteReader()
                                reader.Read()
                                Dim values(reader.FieldCount - 1) As Object
                                reader.GetValues(values)
                                saved.Add(values)
                            End Using
                        Next
                        transaction.Commit()
                    End Using
                End Using
            Catch ex As Common.DbException
                Return SaveUndoResult.Failed
            End Try
            For i = 0 To rows.Length - 1
                rows(i).ItemArray = saved(i)
                rows(i).AcceptChanges()
            Next
            Return SaveUndoResult.Success
        End Function

        Private Shared Function SaveCommand(row As DataRow, connection As NpgsqlConnection) As NpgsqlCommand
            Dim command As New NpgsqlCommand() With {.Connection = connection}
            Dim names As New List(Of String), values As New List(Of String)
            For Each column As DataColumn In row.Table.Columns
                names.Add("""" & column.ColumnName & """")
                If row.RowState = DataRowState.Added AndAlso (column.AutoIncrement OrElse row.IsNull(column)) Then
                    values.Add("DEFAULT")
                Else
                    values.Add("@p" & command.Parameters.Count)
                    command.Parameters.AddWithValue("p" & command.Parameters.Count, row(column))
                End If
            Next
            Dim table = """" & row.Table.TableName & """"
            If row.RowState = DataRowState.Added Then
                command.CommandText = $"INSERT INTO {table} ({String.Join(", ", names)}) VALUES ({String.Join(", ", values)}) RETURNING *"
            Else
                Dim key = row.Table.PrimaryKey(0)
                command.Parameters.AddWithValue("key", row(key, DataRowVersion.Original))
                command.CommandText = $"UPDATE {table} SET ({String.Join(", ", names)}) = ROW({String.Join(", ", values)}) WHERE ""{key.ColumnName}"" = @key RETURNING *"
            End If
            Return command
        End Function
    End Class
End Namespace
