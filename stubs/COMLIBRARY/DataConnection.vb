' Stand-in for the maker's data library (COMLIBRARY): one database connection, here to PostgreSQL
' through Npgsql, with an optional transaction. A call made while the connection is closed opens it
' for that call and closes it again.
Imports Npgsql

Public Class DataConnection

    Private ReadOnly m_Connection As NpgsqlConnection
    Private m_Transaction As NpgsqlTransaction

    Public Sub New(ByVal connectionString As String)
        m_Connection = New NpgsqlConnection(connectionString)
    End Sub

    Public Sub Open()
        m_Connection.Open()
    End Sub

    Public Sub Close()
        m_Transaction = Nothing
        m_Connection.Close()
    End Sub

    Public Sub BeginTransaction()
        m_Transaction = m_Connection.BeginTransaction()
    End Sub

    Public Sub CommitTransaction()
        m_Transaction.Commit()
        m_Transaction = Nothing
    End Sub

    ''' <summary>Rolls the open transaction back; with none open it does nothing.</summary>
    Public Sub RollbackTransaction()
        If m_Transaction Is Nothing Then
            Return
        End If
        m_Transaction.Rollback()
        m_Transaction = Nothing
    End Sub

    ''' <summary>The rows that the query returns.</summary>
    Public Function GetDataTable(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using adapter As NpgsqlDataAdapter = CreateAdapter(sql)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
    Public Function ExecuteScaler(ByVal sql As String) As Object
        Dim wasClosed As Boolean = m_Connection.State = ConnectionState.Closed
        If wasClosed Then
            m_Connection.Open()
        End If
        Try
            Using command As New NpgsqlCommand(sql, m_Connection, m_Transaction)
                Return command.ExecuteScalar()
            End Using
        Finally
            If wasClosed Then
                m_Connection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' The query's columns with the table's primary key, and its rows when withRows is True.
    ''' </summary>
    Public Function GetTableSchema(ByVal sql As String, ByVal withRows As Boolean) As DataTable
        Dim table As New DataTable
        Using adapter As NpgsqlDataAdapter = CreateAdapter(sql)
            adapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If withRows Then
                adapter.Fill(table)
            Else
                adapter.FillSchema(table, SchemaType.Source)
            End If
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Writes the table's added, changed and deleted rows back to the table that the query reads,
    ''' inside the open transaction when there is one.
    ''' </summary>
    Public Function UpdateDataTable(ByVal sql As String, ByVal table As DataTable) As Integer
        Using adapter As NpgsqlDataAdapter = CreateAdapter(sql)
            Using builder As New NpgsqlCommandBuilder(adapter)
                builder.ConflictOption = ConflictOption.OverwriteChanges
                Return adapter.Update(table)
            End Using
        End Using
    End Function

    ''' <summary>An adapter whose query runs on this connection, in its open transaction.</summary>
    Private Function CreateAdapter(ByVal sql As String) As NpgsqlDataAdapter
        Return New NpgsqlDataAdapter(New NpgsqlCommand(sql, m_Connection, m_Transaction))
    End Function

End Class
