' Stores the setup of external inputs and a list of screen-to-real output index pairs in one
' binary file. Each input has an input number, a source input, a connection flag, a source type
' and a description. LoadExternal reads the input records, then the output pairs, then one
' trailing boolean into FrmMain.AS_NEW. With no file, it builds ten default inputs and ten default
' outputs, clears AS_NEW and saves them. SaveExternal writes the same fields in the same order and
' widths, so both methods must change together.
Imports System.IO
Public Class classExternal
    Private mFileName As String = Application.StartupPath & "\ExternalSplit.dat"

    Private mDesFileName As String
    Public mInputCount, mOutCount As Integer

    Public ExternalData() As strExternalType
    Public ExternalOut() As outexternaltype
    Public Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal Value As String)
            mFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting InputCount re-dims ExternalData and drops existing entries. mOutCount and
    ''' ExternalOut change only through loading or the defaults.
    ''' </summary>
    Public Property InputCount() As Integer
        Get
            Return mInputCount
        End Get
        Set(ByVal Value As Integer)
            mInputCount = Value
            ReDim ExternalData(Value)
        End Set
    End Property


    Public Function LoadExternal() As Boolean
        Dim i As Integer
        If File.Exists(mFileName) Then
            Dim br As BinaryReader = New BinaryReader(File.Open(mFileName, FileMode.Open))
            ' Finally closes the reader even when a read throws on a short file; the exception
            ' still reaches the caller, and fields read before the error keep their new values.
            Try
                mInputCount = br.ReadInt32
                ReDim ExternalData(mInputCount)
                For i = 0 To mInputCount - 1
                    ExternalData(i).Input = br.ReadInt32
                    ExternalData(i).SourceInput = br.ReadInt32
                    ExternalData(i).Connected = br.ReadBoolean
                    ' The source type takes one byte, matching the CByte conversion in
                    ' SaveExternal.
                    ExternalData(i).SourceType = br.ReadByte
                    ExternalData(i).Description = br.ReadString
                Next
                mOutCount = br.ReadInt32
                ReDim ExternalOut(mOutCount)
                For i = 0 To mOutCount - 1
                    ExternalOut(i).screenindex = br.ReadInt32
                    ExternalOut(i).realindex = br.ReadInt32
                Next
                FrmMain.AS_NEW = br.ReadBoolean
            Finally
                br.Close()
            End Try
        Else
            mInputCount = 10
            ReDim ExternalData(mInputCount)
            For i = 0 To mInputCount - 1
                ExternalData(i).Input = i
                ExternalData(i).SourceInput = 0
                ExternalData(i).Connected = True
                ExternalData(i).SourceType = enumInputType.AsAV
                ExternalData(i).Description = "未设定"
            Next
            mOutCount = 10
            ' Default output slot i maps screen index i+1 to real index i+1, so slot 0 holds 1/1
            ' and slot 9 holds 10/10.
            ReDim ExternalOut(10)
            For i = 0 To mOutCount - 1
                ExternalOut(i).screenindex = i + 1
                ExternalOut(i).realindex = i + 1
            Next
            FrmMain.AS_NEW = False
            SaveExternal()
        End If
        Return True
    End Function

    Public Function SaveExternal() As Boolean
        Dim i As Integer
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        wr.Write(mInputCount)
        For i = 0 To mInputCount - 1
            wr.Write(ExternalData(i).Input)
            wr.Write(ExternalData(i).SourceInput)
            wr.Write(ExternalData(i).Connected)
            wr.Write(CByte(ExternalData(i).SourceType))
            wr.Write(ExternalData(i).Description)
        Next
        wr.Write(mOutCount)
        For i = 0 To mOutCount - 1
            wr.Write(ExternalOut(i).screenindex)
            wr.Write(ExternalOut(i).realindex)
        Next
        ' The flag is written last because LoadExternal reads it after the output pairs.
        If FrmMain.AS_NEW Then
            wr.Write(True)
        Else
            wr.Write(False)
        End If
        wr.Close()
        Return True
    End Function
End Class
