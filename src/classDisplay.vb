' Holds a table of per-command display flags and stores it as exactly 100 booleans in a binary
' file. The constructor switches on a fixed set of entries as defaults. LoadDisplay overwrites all
' of them when the file exists; otherwise it returns False and keeps the defaults.
Imports System.IO
Public Class classDisplay
    Private mFileName As String = Application.StartupPath & "\CmdDisplay.dis"
    ''' <summary>
    ''' A bound of 100 gives 101 elements, but only indices 0..99 are read or written.
    ''' </summary>
    Public CmdDisplay(100) As Boolean
    Public Sub New()
        CmdDisplay(0) = True
        CmdDisplay(2) = True
        CmdDisplay(3) = True
        CmdDisplay(8) = True
        CmdDisplay(9) = True
    End Sub
    Public Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal Value As String)
            mFileName = Value
        End Set
    End Property
    Public Function LoadDisplay() As Boolean
        Dim i As Integer
        If File.Exists(mFileName) Then
            Using br As BinaryReader = New BinaryReader(File.Open(mFileName, FileMode.Open))
                For i = 0 To 99
                    CmdDisplay(i) = br.ReadBoolean
                Next
            End Using
            Return True
        End If
        Return False
    End Function
    Public Function WriteDisplay() As Boolean
        Dim i As Integer
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        With wr
            For i = 0 To 99
                ' Entries are written in index order, the same order LoadDisplay reads them back.
                wr.Write(CmdDisplay(i))
            Next
        End With
        wr.Close()

        Return True
    End Function

End Class
