' Keeps twenty preset slots, each holding a name and a slot number, plus the index of the next
' slot to fill, and stores them in a binary file. A slot number of -1 marks the slot as unset.
' LoadPreset reads the index and twenty name/number pairs. When no file exists, it fills in
' placeholders and writes them through InitPreset. SavePreset either puts a name in the next slot
' or, after the user confirms, reuses the slot that has the same name. It then rewrites the file
' and calls ExecutePreset to store into that slot.
Imports System.IO
Public Class classPreset
    Private mFileName As String = Application.StartupPath & "\Batchall.dat"
    Private Const MAX_PRESET As Integer = 20
    ''' <summary>
    ''' Using MAX_PRESET as the bound gives 21 elements, but only indices 0..19 are loaded or saved.
    ''' </summary>
    Public mPreset(MAX_PRESET) As strPreset
    Private mPresetIndex As Integer = 0
    Public ReadOnly Property PresetIndex() As Integer
        Get
            Return mPresetIndex
        End Get
    End Property

    Public Function LoadPreset() As Boolean
        Dim i As Integer
        If File.Exists(mFileName) Then
            Dim br As BinaryReader = New BinaryReader(File.Open(mFileName, FileMode.Open))
            mPresetIndex = br.ReadInt32
            For i = 0 To MAX_PRESET - 1
                mPreset(i).mName = br.ReadString
                mPreset(i).SN = br.ReadInt32
            Next
            br.Close()
            Return True
        Else
            For i = 0 To MAX_PRESET - 1
                mPreset(i).mName = "NoSet"
                mPreset(i).SN = -1
            Next
            InitPreset()
            Return True
        End If
    End Function

    Private Function InitPreset() As Boolean
        Dim i As Integer
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        wr.Write(mPresetIndex)
        For i = 0 To MAX_PRESET - 1
            wr.Write(mPreset(i).mName)
            wr.Write(mPreset(i).SN)
        Next
        wr.Close()
        Return True
    End Function
    Public Function SavePreset(ByVal strName As String) As Boolean
        Dim boolAdd As Boolean
        ' The writer opens before the name check, so every exit path closes it. Cancel closes it
        ' and returns False with nothing changed.
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        ' Once twenty presets are stored, the index wraps to 0, so the next new name overwrites
        ' slot 0.
        If mPresetIndex >= MAX_PRESET Then
            mPresetIndex = 0
        End If
        'Check if there is a preset name already exit
        boolAdd = True
        Dim i As Integer
        Dim result As MsgBoxResult
        ' Only filled slots below mPresetIndex are searched. Yes leaves i on the matching slot for
        ' reuse; No adds the name as a new slot.
        For i = 0 To mPresetIndex - 1
            If mPreset(i).mName = strName Then
                result = MsgBox("名称：" & strName & "已经存在，要替换吗？", MsgBoxStyle.YesNoCancel, "替换")

                If result = MsgBoxResult.Yes Then
                    boolAdd = False
                    Exit For
                ElseIf result = MsgBoxResult.Cancel Then
                    wr.Close()
                    Return False
                Else
                    boolAdd = True
                    Exit For
                End If
            End If
        Next
        If boolAdd Then
            ' The stored index is one past the slot just filled, matching the increment after
            ' ExecutePreset.
            wr.Write(mPresetIndex + 1)
            mPreset(mPresetIndex).SN = mPresetIndex
            mPreset(mPresetIndex).mName = strName
            For i = 0 To 19
                wr.Write(mPreset(i).mName)
                wr.Write(mPreset(i).SN)
            Next
            wr.Close()
            ExecutePreset(False, mPresetIndex)
            mPresetIndex = mPresetIndex + 1
        Else
            wr.Write(mPresetIndex)
            mPreset(i).mName = strName
            ExecutePreset(False, mPreset(i).SN)
            For i = 0 To 19
                wr.Write(mPreset(i).mName)
                wr.Write(mPreset(i).SN)
            Next
            wr.Close()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends two commands. The first is a normal command built from &amp;HD9 (recall) or &amp;HD8
    ''' (store) plus SN, passed to ProcessDC806NormalCmd. After 100 ms comes a five-byte frame whose
    ''' last byte makes the low eight bits of the five-byte sum zero. Example: recall with SN 3
    ''' gives 255+5+3+6 = 269, low byte 13, check byte 256-13 = 243.
    ''' </summary>
    Public Function ExecutePreset(ByVal Recall As Boolean, ByVal SN As Integer) As Boolean
        If SN > MAX_PRESET Then Return False
        If mPreset(SN).SN = -1 Then Return False
        Dim CmdString As String
        Dim i, data As Integer
        If Recall Then
            CmdString = "&HD9," & CStr(SN)
            bDataSend1(2) = 1
            bDataSend1(3) = 255
            ProcessDC806NormalCmd(CmdString)
            data = 0
            bDataSend2(0) = 255
            bDataSend2(1) = 5
            bDataSend2(2) = SN
            bDataSend2(3) = 6
            For i = 0 To 3
                data = data + bDataSend2(i)
            Next
            data = data And &HFF
            ' A low byte of zero needs a check byte of zero, because the general formula would
            ' give 256.
            If data = 0 Then
                bDataSend2(4) = 0
            Else
                bDataSend2(4) = &H100 - data
            End If
            Threading.Thread.Sleep(100)
            ' And binds tighter than Or, so the frame is sent when mSerial2 is open, or when
            ' USRMode is 1 and USRSocket is connected.
            If mSerial2.IsOpen Or USRMode = 1 And USRSocket.Connected Then
                WritePortByte(1, bDataSend2, 0, 5)
            End If
        Else
            CmdString = "&HD8," & CStr(SN)
            bDataSend1(2) = 1
            bDataSend1(3) = 255
            ProcessDC806NormalCmd(CmdString)
            data = 0
            bDataSend2(0) = 255
            bDataSend2(1) = 5
            bDataSend2(2) = SN
            ' The fourth byte is the only difference from the recall frame: 5 here for store, 6
            ' for recall.
            bDataSend2(3) = 5
            For i = 0 To 3
                data = data + bDataSend2(i)
            Next
            data = data And &HFF
            If data = 0 Then
                bDataSend2(4) = 0
            Else
                bDataSend2(4) = &H100 - data
            End If
            Threading.Thread.Sleep(100)
            If mSerial2.IsOpen Or USRMode = 1 And USRSocket.Connected Then
                WritePortByte(1, bDataSend2, 0, 5)
            End If
        End If
    End Function
    Public Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal Value As String)
            mFileName = Value
        End Set
    End Property


End Class
