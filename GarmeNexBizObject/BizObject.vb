''' <summary>
''' What the business objects share: one table with an identity key named after it (Company:
''' CompanyId), read and written with plain T-SQL on the connection string of the login box.
''' </summary>
Public MustInherit Class BizObject
    Private ReadOnly TableName As String
    Private ReadOnly ListSql As String

    ''' <summary>The list shows listSql's rows, or every column of the table when it is left out.</summary>
    Protected Sub New(tableName As String, Optional listSql As String = Nothing)
        Me.TableName = tableName
        Me.ListSql = If(listSql, "SELECT * FROM " & tableName)
    End Sub

    Public ReadOnly Property PrimaryKeyName As String
        Get
            Return TableName & "Id"
        End Get
    End Property

    ''' <summary>The one row that an edit form binds to.</summary>
    Public Property PrimaryTableObj As DataTable

    Public Function FieldName(field As [Enum]) As String
        Return field.ToString()
    End Function

    ''' <summary>Every row of the list; all callers pass False, and the flag changes nothing.</summary>
    Public Function List(flag As Boolean) As DataTable
        Return GetDataTable(ListSql)
    End Function

    Public Sub CreateNew()
        PrimaryTableObj = GetDataTable("SELECT * FROM " & TableName & " WHERE 1 = 0")
        PrimaryTableObj.Rows.Add(PrimaryTableObj.NewRow())
    End Sub

    Public Sub Load(id As Integer)
        PrimaryTableObj = GetDataTable("SELECT * FROM " & TableName & " WHERE " & PrimaryKeyName & " = @Id", New SqlParameter("@Id", id))
    End Sub

    ''' <summary>Inserts the row when it has no key yet, and then keeps its new key; updates it otherwise.</summary>
    Public Sub Save()
        Dim row = PrimaryTableObj.Rows(0)
        Dim columns = (From column As DataColumn In PrimaryTableObj.Columns Where column.ColumnName <> PrimaryKeyName Select column.ColumnName).ToList()
        Using cmd As New SqlCommand
            For Each column In columns
                cmd.Parameters.AddWithValue("@" & column, row(column))
            Next
            If IsDBNull(row(PrimaryKeyName)) Then
                cmd.CommandText = "INSERT INTO " & TableName & " (" & String.Join(", ", columns) & ") VALUES (@" & String.Join(", @", columns) & "); SELECT SCOPE_IDENTITY()"
                row(PrimaryKeyName) = CInt(Execute(cmd))
            Else
                cmd.CommandText = "UPDATE " & TableName & " SET " & String.Join(", ", columns.Select(Function(column) column & " = @" & column)) & " WHERE " & PrimaryKeyName & " = @Id"
                cmd.Parameters.AddWithValue("@Id", row(PrimaryKeyName))
                Execute(cmd)
            End If
        End Using
        PrimaryTableObj.AcceptChanges()
    End Sub

    Public Sub Delete()
        Using cmd As New SqlCommand("DELETE FROM " & TableName & " WHERE " & PrimaryKeyName & " = @Id")
            cmd.Parameters.AddWithValue("@Id", PrimaryTableObj.Rows(0)(PrimaryKeyName))
            Execute(cmd)
        End Using
    End Sub

    Protected Function GetDataTable(sql As String, ParamArray parameters As SqlParameter()) As DataTable
        Dim dt As New DataTable
        Using conn As New SqlConnection(ConnectionString), cmd As New SqlCommand(sql, conn), adapter As New SqlDataAdapter(cmd)
            cmd.Parameters.AddRange(parameters)
            adapter.Fill(dt)
        End Using
        Return dt
    End Function

    Private Function Execute(cmd As SqlCommand) As Object
        Using conn As New SqlConnection(ConnectionString)
            conn.Open()
            cmd.Connection = conn
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Class
