' Keeps a table of batch slots, each with a description and an existence flag, and stores it in a
' binary file beside the executable. LoadBatch reads a count and then one string and one boolean
' per slot. If the file is missing, it fills in placeholder descriptions and calls SaveBatch to
' create the file. SaveBatch writes the same layout, so the two methods must stay in step field by
' field.
Imports System.IO
Public Class ClassBatch
    Private mFileName As String = Application.StartupPath & "\batch.dat"
    Private mBatchCount As Integer = 20
    Public Description() As String
    Public HasExist() As Boolean
    ''' <summary>
    ''' Setting the count re-dims both arrays and discards their contents. ReDim takes an upper
    ''' bound, so a count of 20 gives indices 0..20, but only 0..19 are saved and loaded.
    ''' </summary>
    Public Property BatchCount() As Integer
        Get
            Return mBatchCount
        End Get
        Set(ByVal Value As Integer)
            mBatchCount = Value
            ReDim Description(mBatchCount)
            ReDim HasExist(mBatchCount)
        End Set
    End Property
    Public Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal Value As String)
            mFileName = Value
        End Set
    End Property
    Public Sub New()
        ReDim Description(mBatchCount)
        ReDim HasExist(mBatchCount)
    End Sub
    Public Function SaveBatch() As Boolean
        Dim i As Integer
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        wr.Write(mBatchCount)
        For i = 0 To mBatchCount - 1
            wr.Write(Description(i))
            wr.Write((HasExist(i)))
        Next
        wr.Close()
        Return True
    End Function


    Public Function LoadBatch() As Boolean
        Dim i As Integer
        If File.Exists(mFileName) Then
            Dim br As BinaryReader = New BinaryReader(File.Open(mFileName, FileMode.Open))
            ' The count stored in the file replaces the current BatchCount before the arrays are
            ' sized.
            mBatchCount = br.ReadInt32
            ReDim Description(mBatchCount)
            ReDim HasExist(mBatchCount)
            For i = 0 To mBatchCount - 1
                Description(i) = br.ReadString
                HasExist(i) = br.ReadBoolean
            Next
            br.Close()
        Else
            ReDim Description(mBatchCount)
            For i = 0 To mBatchCount - 1
                Description(i) = "未定义"
                HasExist(i) = False
            Next
            SaveBatch()
        End If
        Return True
    End Function
End Class
