' Stand-in for System.Data.OleDb / the Jet engine: hands the program's Jet SQL and its positional ? parameters to SQLite (Mono.Data.Sqlite).
Imports Mono.Data.Sqlite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using Cmd As SqliteCommand = ToSqlite()
                Return Cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Connection.Reader = New OleDbDataReader(ToSqlite())
            Return Connection.Reader
        End Function

        ''' <summary>
        ''' Jet's "Delete * From" loses its star. The ? marks take the values in the order they
        ''' were added, as Jet ignores the names.
        ''' </summary>
        Private Function ToSqlite() As SqliteCommand
            Dim Sql As String = Regex.Replace(CommandText, "^\s*Delete\s+\*\s+From\b", "Delete From", RegexOptions.IgnoreCase)
            Dim Cmd As New SqliteCommand(Sql, Connection.Sqlite)
            For Each Value As Object In Parameters.Values
                Cmd.Parameters.Add(New SqliteParameter With {.Value = Value})
            Next
            Return Cmd
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

End Namespace
