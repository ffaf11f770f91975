' Stand-in for System.Data.OleDb / the Jet engine: opens the Jet connection string's Data Source file as an SQLite database (Mono.Data.Sqlite).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Opens the file named by Data Source in a Jet connection string. The backslash that the
    ''' program puts before Configure.mdb is read as a path separator.
    ''' </summary>
    Public Class OleDbConnection
        Private ReadOnly mConnectionString As String
        Friend Sqlite As SqliteConnection
        ' Jet closes a reader that is still open along with its connection.
        Friend Reader As OleDbDataReader

        Public Sub New(ByVal connectionString As String)
            mConnectionString = connectionString
        End Sub

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim Path As String = ""
            For Each Part As String In mConnectionString.Split(";"c)
                Dim Pair() As String = Part.Split(New Char() {"="c}, 2)
                If Pair.Length = 2 AndAlso String.Equals(Pair(0).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Path = Pair(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            ' Jet does not make a missing database; SQLite would create an empty one.
            If Not IO.File.Exists(Path) Then Throw New IO.FileNotFoundException("Could not find file '" & Path & "'.", Path)
            Sqlite = New SqliteConnection("Data Source=" & Path)
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Reader IsNot Nothing Then Reader.Close()
            Reader = Nothing
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

End Namespace
