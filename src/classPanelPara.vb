' Holds per-panel parameters, scene numbers for several command groups, and AV, VGA and DVI
' integer arrays, all stored in one binary file. Each panel has a source value and two corner
' values. LoadPara and SavePara mirror each other: version, four scene numbers, panel count with
' three integers per panel, then each array preceded by its count. SaveScene writes to the same
' FileName in the scene-command layout that classScene reads, so FileName must point at the
' intended target before either save. The count properties re-dim their arrays, so set a count
' before filling its array.
Imports System.IO
Public Class classPanelPara
    Public mPanelPara() As strPanelParameter
    Private mPanelCount As Integer
    Private mVersion As Integer
    Private mFileName As String
    Public mAVArray() As Integer
    Public mVGAArray() As Integer
    Public mDVIArray() As Integer
    Private mAVCount As Integer
    Private mVGACount As Integer
    Private mDVICount As Integer
    Private mDC806SceneNo As Integer
    Private mAVArraySceneNo As Integer
    Private mVGAArraySceneNo As Integer
    Private mDVIArraySceneNo As Integer


    Public Property DC806SceneNo() As Integer
        Get
            Return mDC806SceneNo
        End Get
        Set(ByVal value As Integer)
            mDC806SceneNo = value
        End Set
    End Property

    Public Property AVArraySceneNo() As Integer
        Get
            Return mAVArraySceneNo
        End Get
        Set(ByVal Value As Integer)
            mAVArraySceneNo = Value
        End Set
    End Property
    Public Property VGAaArraySceneNo() As Integer
        Get
            Return mVGAArraySceneNo
        End Get
        Set(ByVal Value As Integer)
            mVGAArraySceneNo = Value
        End Set
    End Property
    Public Property DVIaArraySceneNo() As Integer
        Get
            Return mDVIArraySceneNo
        End Get
        Set(ByVal Value As Integer)
            mDVIArraySceneNo = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting AVCount discards the existing AV values. The array gets value+1 slots, and only
    ''' indices 0..value-1 are saved.
    ''' </summary>
    Public Property AVCount() As Integer
        Get
            Return mAVCount
        End Get
        Set(ByVal value As Integer)
            mAVCount = value
            ReDim mAVArray(value)
        End Set
    End Property
    Public Property VGACount() As Integer
        Get
            Return mVGACount
        End Get
        Set(ByVal value As Integer)
            mVGACount = value
            ReDim mVGAArray(value)
        End Set
    End Property
    Public Property DVICount() As Integer
        Get
            Return mDVICount
        End Get
        Set(ByVal value As Integer)
            mDVICount = value
            ReDim mDVIArray(value)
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

    ''' <summary>
    ''' Setting PanelCount re-dims mPanelPara and clears every panel entry.
    ''' </summary>
    Public Property PanelCount() As Integer
        Get
            Return mPanelCount
        End Get
        Set(ByVal Value As Integer)
            mPanelCount = Value
            ReDim mPanelPara(mPanelCount)
        End Set
    End Property

    Public Property Version() As Integer
        Get
            Return mVersion
        End Get
        Set(ByVal Value As Integer)
            mVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns False and leaves all state untouched when the file is missing. Reads follow the
    ''' exact order SavePara writes.
    ''' </summary>
    Public Function LoadPara() As Boolean
        Dim i As Integer
        If File.Exists(mFileName) Then
            Dim br As BinaryReader = New BinaryReader(File.Open(mFileName, FileMode.Open))
            Try
                mVersion = br.ReadInt32
                mDC806SceneNo = br.ReadInt32
                mAVArraySceneNo = br.ReadInt32
                mVGAArraySceneNo = br.ReadInt32
                mDVIArraySceneNo = br.ReadInt32
                mPanelCount = br.ReadInt32
                ReDim mPanelPara(mPanelCount)
                For i = 0 To mPanelCount - 1
                    With mPanelPara(i)
                        .mCurSource = br.ReadInt32
                        .mLeftTop = br.ReadInt32
                        .mRightBottom = br.ReadInt32
                    End With
                Next
                ' Each array count is followed by that many Int32 values. A count of zero reads no
                ' values but still leaves a one-element array.
                mAVCount = br.ReadInt32
                ReDim mAVArray(mAVCount)
                For i = 0 To mAVCount - 1
                    mAVArray(i) = br.ReadInt32
                Next
                mVGACount = br.ReadInt32
                ReDim mVGAArray(mVGACount)
                For i = 0 To mVGACount - 1
                    mVGAArray(i) = br.ReadInt32
                Next
                mDVICount = br.ReadInt32
                ReDim mDVIArray(mDVICount)
                For i = 0 To mDVICount - 1
                    mDVIArray(i) = br.ReadInt32
                Next
            Finally
                br.Close()
            End Try
            Return True
        End If
        Return False
    End Function
    Public Function ExecPara() As Boolean
        If mAVCount > 0 Then

        End If
    End Function
    ''' <summary>
    ''' Turns the three arrays into scene command records in the classScene file layout: a total
    ''' count, then six integers per record (type, code, start, end, parameter, delay). Each array
    ''' element becomes one command that addresses the single position i+1, with the element as its
    ''' parameter and a 30 ms delay. For example, mAVCount = 2 and mAVArray = {7, 9} give two AV
    ''' records: start = end = 1 with parameter 7, and start = end = 2 with parameter 9.
    ''' </summary>
    Public Function SaveScene() As Boolean
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        Dim i As Integer
        Dim temp As Integer
        temp = 0
        ' The header holds the sum of the three counts. It matches the records below because each
        ' loop writes exactly one record per element.
        temp = mAVCount + mVGACount + mDVICount
        wr.Write(temp)
        Dim strinfo As strScene
        ' A group with a zero count adds no records and nothing to the header count.
        If mAVCount > 0 Then
            strinfo.CmdType = enumSceneCmdType.AVArrayCommand
            strinfo.CmdDelay = 30
            strinfo.CmdCode = 0
            For i = 0 To mAVCount - 1
                strinfo.StartPos = i + 1
                strinfo.EndPos = i + 1
                strinfo.CmdPara = mAVArray(i)
                wr.Write(CInt(strinfo.CmdType))
                wr.Write(strinfo.CmdCode)
                wr.Write(strinfo.StartPos)
                wr.Write(strinfo.EndPos)
                wr.Write(strinfo.CmdPara)
                wr.Write(strinfo.CmdDelay)
            Next
        End If
        If mVGACount > 0 Then

            strinfo.CmdType = enumSceneCmdType.VGAArrayCommand
            strinfo.CmdDelay = 30
            strinfo.CmdCode = 0
            For i = 0 To mVGACount - 1
                strinfo.StartPos = i + 1
                strinfo.EndPos = i + 1
                strinfo.CmdPara = mVGAArray(i)
                wr.Write(CInt(strinfo.CmdType))
                wr.Write(strinfo.CmdCode)
                wr.Write(strinfo.StartPos)
                wr.Write(strinfo.EndPos)
                wr.Write(strinfo.CmdPara)
                wr.Write(strinfo.CmdDelay)
            Next
        End If
        If mDVICount > 0 Then
            strinfo.CmdType = enumSceneCmdType.DVIArrayCommand
            strinfo.CmdDelay = 30
            strinfo.CmdCode = 0
            For i = 0 To mDVICount - 1
                strinfo.StartPos = i + 1
                strinfo.EndPos = i + 1
                strinfo.CmdPara = mDVIArray(i)
                wr.Write(CInt(strinfo.CmdType))
                wr.Write(strinfo.CmdCode)
                wr.Write(strinfo.StartPos)
                wr.Write(strinfo.EndPos)
                wr.Write(strinfo.CmdPara)
                wr.Write(strinfo.CmdDelay)
            Next
        End If
        strinfo.CmdType = enumSceneCmdType.DC806Command
        strinfo.CmdDelay = 50
        For i = 0 To mPanelCount - 1
        Next
        wr.Close()
        Return True
    End Function

    ''' <summary>
    ''' Field order must match LoadPara exactly. mCurSource is converted to Integer so it takes four
    ''' bytes, matching ReadInt32 on load.
    ''' </summary>
    Public Function SavePara() As Boolean
        Dim wr As BinaryWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        Dim i As Integer
        wr.Write(mVersion)
        wr.Write(mDC806SceneNo)
        wr.Write(mAVArraySceneNo)
        wr.Write(mVGAArraySceneNo)
        wr.Write(mDVIArraySceneNo)
        wr.Write(mPanelCount)
        For i = 0 To mPanelCount - 1
            With mPanelPara(i)
                wr.Write(CInt(.mCurSource))
                wr.Write(.mLeftTop)
                wr.Write(.mRightBottom)
            End With
        Next
        wr.Write(mAVCount)
        For i = 0 To mAVCount - 1
            wr.Write(mAVArray(i))
        Next
        wr.Write(mVGACount)
        For i = 0 To mVGACount - 1
            wr.Write(mVGAArray(i))
        Next
        wr.Write(mDVICount)
        For i = 0 To mDVICount - 1
            wr.Write(mDVIArray(i))
        Next
        wr.Close()
        Return True
    End Function

End Class
