' Holds a list of scene commands and plays them on a background thread. LoadScene and SaveScene
' move the list to and from a binary file as a count followed by six Int32 fields per command.
' ExecuteScene reads a file into a fresh array, swaps it into CmdArray and starts SwitchScene if
' no worker is running. SwitchScene sends device commands as checksummed six-byte frames and array
' commands through CurArray. It sleeps each command's delay in milliseconds between them.
Imports System.IO
Imports System.Threading

Public Class classScene
    Public CmdArray() As strScene
    Private mCmdCount As Integer
    Private mThread As Thread
    Private mRecycleTime As Integer


    Public Property CommandCount() As Integer
        Get
            Return mCmdCount
        End Get
        Set(ByVal Value As Integer)
            mCmdCount = Value
            ReDim CmdArray(mCmdCount)
        End Set
    End Property
    Public Function LoadScene(ByVal FileName As String) As Boolean
        If File.Exists(FileName) Then
            Dim br As BinaryReader = New BinaryReader(File.Open(FileName, FileMode.Open))
            Dim i As Integer
            mCmdCount = br.ReadInt32
            ReDim CmdArray(mCmdCount)
            For i = 0 To mCmdCount - 1
                With CmdArray(i)
                    .CmdType = br.ReadInt32
                    .CmdCode = br.ReadInt32
                    .StartPos = br.ReadInt32
                    .EndPos = br.ReadInt32
                    .CmdPara = br.ReadInt32
                    .CmdDelay = br.ReadInt32
                End With
            Next
            br.Close()
            Return True
        End If
        Return False

    End Function

    Public Function SaveScene(ByVal FileName As String) As Boolean
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(FileName, FileMode.OpenOrCreate))
        Dim i As Integer
        wr.Write(mCmdCount)
        For i = 0 To mCmdCount - 1
            With CmdArray(i)
                wr.Write(CInt(.CmdType))
                wr.Write(.CmdCode)
                wr.Write(.StartPos)
                wr.Write(.EndPos)
                wr.Write(.CmdPara)
                wr.Write(.CmdDelay)
            End With
        Next
        wr.Close()
        Return True
    End Function

    ''' <summary>
    ''' The list is built in a local array and assigned in one step, so a pass already running keeps
    ''' its own snapshot. Setting the pass count back to 1 makes a worker that is still busy run one
    ''' more pass with the new list.
    ''' </summary>
    Public Function ExecuteScene(ByVal FileName As String) As Boolean
        If File.Exists(FileName) Then
            Dim br As BinaryReader = New BinaryReader(File.Open(FileName, FileMode.Open))
            Dim i As Integer
            mCmdCount = br.ReadInt32
            Dim Cmds(mCmdCount) As strScene
            For i = 0 To mCmdCount - 1
                With Cmds(i)
                    .CmdType = br.ReadInt32
                    .CmdCode = br.ReadInt32
                    .StartPos = br.ReadInt32
                    .EndPos = br.ReadInt32
                    .CmdPara = br.ReadInt32
                    .CmdDelay = br.ReadInt32
                End With
            Next
            br.Close()
            CmdArray = Cmds
            mRecycleTime = 1
            ' A stopped thread cannot be restarted, so a new Thread object is created. In any
            ' other state, no new thread is started.
            If mThread Is Nothing Then
                mThread = New Thread(AddressOf SwitchScene)
                mThread.Start()
            ElseIf mThread.ThreadState = ThreadState.Stopped Then
                mThread = New Thread(AddressOf SwitchScene)
                mThread.Start()
            End If
            Return True
        End If
        Return False

    End Function
    Private Sub SwitchScene()
        Dim ForeverExec As Boolean
        Dim para() As Byte
        Dim i, idx, j, temp As Integer
        ReDim para(50)
        ' A pass count of -1 repeats without end. Any other value gives that many passes, and zero
        ' or less gives none.
        If mRecycleTime = -1 Then
            ForeverExec = True
        Else
            ForeverExec = False
        End If
        While mRecycleTime > 0 Or ForeverExec
            mRecycleTime = mRecycleTime - 1
            ' Each pass works on the command list as it was when the pass began.
            Dim CmdArray() As strScene = Me.CmdArray
            ' UBound equals the count used in ReDim, so j stops at count-1 and the spare last
            ' element is skipped.
            For j = 0 To UBound(CmdArray) - 1
                If CmdArray(j).CmdType = enumSceneCmdType.DC806Command Then
                    bDataSend1(0) = &HD5
                    bDataSend1(1) = CmdArray(j).CmdCode
                    bDataSend1(2) = CmdArray(j).StartPos
                    bDataSend1(3) = CmdArray(j).EndPos
                    bDataSend1(4) = CmdArray(j).CmdPara
                    temp = 0
                    For i = 0 To 4
                        temp = temp + bDataSend1(i)
                    Next
                    ' The five bytes are summed and masked, and the result is subtracted from
                    ' &HFF. Example: D5+01+02+03+04 = &HDF, giving a check byte of &H20.
                    temp = temp And &HFF
                    temp = &HFF - temp
                    bDataSend1(5) = temp
                    mDataLength1 = 6
                    ' A failed write is ignored, so the remaining commands still run.
                    Try
                        WritePortByte(0, bDataSend1, 0, mDataLength1)
                    Catch
                    End Try
                Else
                    ' CmdPara goes out low byte first, then the next byte, followed by positions
                    ' StartPos..EndPos. idx ends as the total length. Example: parameter &H0105
                    ' with positions 1 to 3 gives 05 01 01 02 03 and a length of 5. para holds 51
                    ' bytes, so at most 49 positions fit.
                    para(0) = CmdArray(j).CmdPara And 255
                    para(1) = CmdArray(j).CmdPara >> 8

                    idx = 2
                    For i = CmdArray(j).StartPos To CmdArray(j).EndPos
                        para(idx) = CByte(i)
                        idx = idx + 1
                    Next
                    If CmdArray(j).CmdType = enumSceneCmdType.AVArrayCommand Then
                        CurArray.ExecuteArrayCommand(para, idx, enumArrayType.AVArray)
                    ElseIf CmdArray(j).CmdType = enumSceneCmdType.VGAArrayCommand Then
                        CurArray.ExecuteArrayCommand(para, idx, enumArrayType.VGAArray)
                    ElseIf CmdArray(j).CmdType = enumSceneCmdType.DVIArrayCommand Then
                        CurArray.ExecuteArrayCommand(para, idx, enumArrayType.DVIArray)
                    End If
                End If
                Threading.Thread.Sleep(CmdArray(j).CmdDelay)

            Next
        End While
    End Sub
End Class
