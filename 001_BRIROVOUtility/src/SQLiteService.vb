Imports System
Imports System.Data
Imports Mono.Data.Sqlite

Namespace Global.BRIROVO.Db
    ''' <summary>
    ''' One connection to the SQLite file DbFile.
    ''' </summary>
    Public Class SQLiteService
        Private _conn As SqliteConnection

        Public Property DbFile As String

        Public Sub Connect()
            ' SQLite opens the file itself, so backslashes are turned into this system's separator.
            _conn = New SqliteConnection("Data Source=" & DbFile.Replace("\"c, IO.Path.DirectorySeparatorChar))
            _conn.Open()
        End Sub

        Public Sub Disconnect()
            If _conn Is Nothing Then Return
            _conn.Close()
            _conn = Nothing
        End Sub

        Public Function RetrieveSet(ByVal sql As String) As DataTable
            Dim dt As New DataTable()
            Using cmd As New SqliteCommand(sql, _conn)
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    dt.Load(reader)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' First column of the first row; "" when there is none.
        ''' </summary>
        Public Function Retrieve1V(ByVal sql As String) As String
            Using cmd As New SqliteCommand(sql, _conn)
                Dim value As Object = cmd.ExecuteScalar()
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                Return value.ToString()
            End Using
        End Function

        Public Function Count(ByVal table As String, ByVal where As String) As Integer
            Return CInt(Retrieve1V("SELECT COUNT(*) FROM " & table & " WHERE " & where))
        End Function

        ''' <summary>
        ''' Runs a statement with values(i) bound to @p&lt;i&gt;.
        ''' </summary>
        Public Sub Modify(ByVal sql As String, ByVal ParamArray values() As Object)
            Using cmd As New SqliteCommand(sql, _conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class
End Namespace
