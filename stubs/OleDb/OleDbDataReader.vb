' Stand-in for System.Data.OleDb / the Jet engine: reads SQLite rows (Mono.Data.Sqlite) and gives integers back as Jet's 32-bit Long.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Private ReadOnly mCommand As SqliteCommand
        Private ReadOnly mReader As SqliteDataReader

        Friend Sub New(ByVal command As SqliteCommand)
            mCommand = command
            mReader = command.ExecuteReader()
        End Sub

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        Public Sub Close()
            mReader.Close()
            mCommand.Dispose()
        End Sub

        ''' <summary>
        ''' SQLite integers are 64-bit; Jet's Long, AutoNumber and Count(*) are Integer.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return JetValue(mReader.GetValue(mReader.GetOrdinal(name)))
            End Get
        End Property

        Public Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(mReader.GetValue(ordinal))
        End Function

        Private Shared Function JetValue(ByVal value As Object) As Object
            If TypeOf value Is Long Then Return CInt(value)
            Return value
        End Function
    End Class

End Namespace
