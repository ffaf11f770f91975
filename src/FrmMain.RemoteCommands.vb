Imports System.Net.Sockets
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Data.OleDb
Imports System.Management
#Disable Warning BC42016 ' 从“Double”到“Integer”的转换可能会失败。
#Disable Warning BC42016 ' 从“Double”到“Integer”的转换可能会失败。
#Disable Warning BC42016 ' 从“Double”到“Integer”的转换可能会失败。
#Disable Warning BC42016 ' 从“Double”到“Integer”的转换可能会失败。

Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


    Private Sub AddSceneByName(ByVal strName As String, ByVal WindowCount As Byte)
        Dim Wday As Integer
        Dim mInputType As enumInputType
        Dim mAssign As Byte
        Dim Win_LeftTopX As Integer, Win_LeftTopY As Integer, Win_RightBottomX As Integer, Win_RightBottomY As Integer
        Dim strFile As String
        Dim nn As Integer, SelectCardID As Byte, mRightBottom As Byte
        Dim mLeftTop As Integer, mYcont As Byte, SourceSel As Byte, AuxiliaryID1 As Integer, AuxiliaryID2 As Byte, AuxiliaryID3 As Byte
        Dim mSceneFile As System.IO.BinaryWriter
        Dim nNode As Node
        Dim CaptionX As Integer, CaptionY As Integer, CaptionWidth As Integer, CaptionHeight As Integer

        strFile = strName & ".dat"
        strFile = System.Windows.Forms.Application.StartupPath & "\Scene\" & strFile
        If Not System.IO.File.Exists(strFile) Then
            nNode = New Node
            nNode.Text = AdvTreeBatch.Nodes.Count + 1
            nNode.Cells.Add(New Cell(strName & ".dat"))
            nNode.CheckBoxVisible = True
            AdvTreeBatch.Nodes.Add(nNode)
        End If
        mSceneFile = New System.IO.BinaryWriter(System.IO.File.Open(strFile, System.IO.FileMode.OpenOrCreate))
        Wday = WindowCount
        mInputType = enumInputType.AsAV
        mAssign = 0
        mSceneFile.Write(CurGroup.GroupCount)
        mSceneFile.Write(Wday)

        For nn = 0 To WindowCount - 1
            SourceSel = PackageBytes(nn * 12 + 2)
            mLeftTop = PackageBytes(nn * 12 + 4)
            mYcont = PackageBytes(nn * 12 + 5)
            mRightBottom = PackageBytes(nn * 12 + 6)
            AuxiliaryID1 = PackageBytes(nn * 12 + 7)
            AuxiliaryID2 = PackageBytes(nn * 12 + 8)
            AuxiliaryID3 = PackageBytes(nn * 12 + 9)
            SelectCardID = PackageBytes(nn * 12 + 10) - 1

            Win_LeftTopX = (mLeftTop And 15) - 1
            Win_LeftTopY = (mLeftTop >> 4) - 1

            Win_RightBottomX = (AuxiliaryID1 And 15) - 1
            Win_RightBottomY = (AuxiliaryID1 >> 4) - 1
            Win_LeftTopX = Win_LeftTopX * mPanelBack(0).StepX + mYcont * mPanelBack(0).StepX / 100
            Win_LeftTopY = Win_LeftTopY * mPanelBack(0).StepY + mRightBottom * mPanelBack(0).StepY / 100
            Win_RightBottomX = Win_RightBottomX * mPanelBack(0).StepX + AuxiliaryID2 * mPanelBack(0).StepX / 100
            Win_RightBottomY = Win_RightBottomY * mPanelBack(0).StepY + AuxiliaryID3 * mPanelBack(0).StepY / 100
            Win_RightBottomX = Win_RightBottomX - Win_LeftTopX
            Win_RightBottomY = Win_RightBottomY - Win_LeftTopY

            CaptionX = 0
            CaptionY = 0
            CaptionWidth = 100
            CaptionHeight = 100

            mSceneFile.Write(mInputType)
            mSceneFile.Write(SourceSel)
            mSceneFile.Write(Win_LeftTopX)
            mSceneFile.Write(Win_LeftTopY)
            mSceneFile.Write(Win_RightBottomX)
            mSceneFile.Write(Win_RightBottomY)
            mSceneFile.Write(SelectCardID)
            mSceneFile.Write(mAssign)
            mSceneFile.Write(mAssign)
            mSceneFile.Write(mAssign)
            mSceneFile.Write(CaptionX)
            mSceneFile.Write(CaptionY)
            mSceneFile.Write(CaptionWidth)
            mSceneFile.Write(CaptionHeight)
            mSceneFile.Write(mLeftTop)
            mSceneFile.Write(AuxiliaryID1)
            mSceneFile.Write(Color.Coral.ToArgb)
        Next
        mSceneFile.Close()
    End Sub

    Private Sub AddScene(ByVal Para() As Byte)
        MergePackage(Receivedbytes)
    End Sub

    Private Function GetWindowID(ByVal ActiveIndex As Integer) As Integer
        Dim UWin As UserWindow
        For Each objCtrl As Object In mPanelBack(0).Controls
            If TypeOf objCtrl Is UserWindow Then
                UWin = CType(objCtrl, UserWindow)
                If ActiveIndex = 0 Then
                    If UWin.LeftTop = 17 And UWin.RightBottom = 50 Then Return UWin.WindowID
                ElseIf ActiveIndex = 1 Then
                    If UWin.LeftTop = 17 And UWin.RightBottom = 49 Then Return UWin.WindowID
                ElseIf ActiveIndex = 2 Then
                    If UWin.LeftTop = 18 Then Return UWin.WindowID
                End If
            End If
        Next
        Return -1
    End Function
    Private Sub ExecuteRemoteCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        mExecuteFromRemote = True
        Try
            Dim strSource As String = ""

            If FrmDebug.Visible Then
                For i As Integer = 0 To Math.Min(CInt(Receivedbytes(1)), Receivedbytes.Length) - 1
                    If Receivedbytes(i) < 16 Then
                        strSource = strSource & "0" & Hex(Receivedbytes(i)) & " "
                    Else
                        strSource = strSource & Hex(Receivedbytes(i)) & " "
                    End If
                Next
            End If
            If FrmDebug.Visible Then
                FrmDebug.TextUDP.AppendText("<-  " & strSource & vbCrLf)
            End If

            Select Case Receivedbytes(0)
                Case &H7
                    Dim CurWinID As Integer
                    If Receivedbytes(3) = 0 Then
                        CurWinID = GetWindowID(1)
                        bDataSend1(5) = 49
                    Else
                        CurWinID = GetWindowID(0)
                        bDataSend1(5) = 50
                    End If
                    If CurWinID >= 0 Then
                        bDataSend1(0) = &H3A
                        bDataSend1(1) = &HB
                        bDataSend1(2) = CByte(CurWinID And &HFF)
                        bDataSend1(3) = &HD0
                        bDataSend1(4) = &H11
                        bDataSend1(6) = 0
                        bDataSend1(7) = 0
                        bDataSend1(8) = 100
                        bDataSend1(9) = 100
                        bDataSend1(10) = 0
                        WritePortByte(0, bDataSend1, 0, 11)
                    End If
                Case &H8
                    bDataSend1(0) = &HD5
                    bDataSend1(1) = &HF5
                    bDataSend1(2) = &H11
                    bDataSend1(3) = &HFF
                    If Receivedbytes(3) = 0 Then
                        bDataSend1(4) = 1
                    Else
                        bDataSend1(4) = 0
                    End If
                    Dim i As Integer, SumNum As Integer
                    SumNum = 0
                    For i = 0 To 4
                        SumNum = SumNum + bDataSend1(i)
                    Next
                    SumNum = SumNum And &HFF
                    If SumNum > 0 Then
                        SumNum = 255 - SumNum
                    End If
                    bDataSend1(5) = SumNum
                    Dim CurWinID As Integer
                    If Receivedbytes(3) = 0 Then
                        CurWinID = GetWindowID(2)
                    Else
                        CurWinID = GetWindowID(0)
                    End If
                    If CurWinID >= 0 Then
                        bDataSend1(0) = &H3A
                        bDataSend1(1) = &HB
                        bDataSend1(2) = CByte(CurWinID And &HFF)
                        bDataSend1(3) = &HD0
                        If Receivedbytes(3) = 0 Then bDataSend1(4) = 18 Else bDataSend1(4) = 17
                        bDataSend1(5) = 50
                        bDataSend1(6) = 0
                        bDataSend1(7) = 0
                        bDataSend1(8) = 100
                        bDataSend1(9) = 100
                        bDataSend1(10) = 0
                    End If
                    WritePortByte(0, bDataSend1, 0, 11)
                Case &H11
                    Dim RecvLen As Integer
                    RecvLen = Receivedbytes(1)
                    If RecvLen < 3 OrElse RecvLen > Receivedbytes.Length Then Exit Sub
                    If Receivedbytes(2) = 2 Then
                        mSendInputIndex = Receivedbytes(7)
                        mReceiveInputIndex = Receivedbytes(7)
                        For InputTick = 0 To CurExternal.InputCount - 1
                            If CurExternal.ExternalData(InputTick).Input = mSendInputIndex Then
                                mSendInputIndex = InputTick
                                Exit For
                            End If
                        Next
                        If mConnected = True Then WritePortByte(2, Receivedbytes, 3, RecvLen - 3)
                    ElseIf Receivedbytes(2) = 1 Then
                        If Receivedbytes(1) = 8 AndAlso Receivedbytes(3) = &H3B AndAlso Receivedbytes(4) = &H5 AndAlso Receivedbytes(5) = &H0 AndAlso Receivedbytes(6) = &H0 AndAlso Receivedbytes(7) = &HC0 Then
                            If mConnected = True Then CloseAll()
                            If mClient = True Then
                                For k As Integer = 0 To CurGroup.GroupCount - 1
                                    mPanelBack(k).CloseAll()
                                    mPanelBack(k).PIPOn = False
                                Next
                            End If
                            Exit Sub
                        End If
                        If mConnected = True Then WritePortByte(3, Receivedbytes, 3, RecvLen - 3)
                        If Receivedbytes(1) = &HE And Receivedbytes(3) = &H3A Then 							'仅转发调节窗口指令
                            Dim win_Point As Point
                            win_Point = New Point(Receivedbytes(7), Receivedbytes(8))
                            Dim Win_LeftTopX As Integer, Win_LeftTopY As Integer, Win_RightBottomX As Integer, Win_RightBottomY As Integer
                            If CurSystem.Hor_Address_5 = False Then 'start_code=10h表示4*4矩阵，（18,17）表示图中的第2行第5列，实际为（1，4）
                                Win_LeftTopX = ((win_Point.X And &HF) - (mPanelBack(0).StartCode And &HF)) * mPanelBack(0).StepX
                                Win_LeftTopY = ((win_Point.X >> 4) - (mPanelBack(0).StartCode >> 4)) * mPanelBack(0).StepY
                                Win_RightBottomX = ((win_Point.Y And &HF) - (win_Point.X And &HF) + 1) * mPanelBack(0).StepX
                                Win_RightBottomY = ((win_Point.Y >> 4) - (win_Point.X >> 4) + 1) * mPanelBack(0).StepY
                            Else 'start_code=10h表示4*4矩阵，（00000000，00010000）表示图中的第2行第5列，实际为（2，5）
                                Win_LeftTopX = ((win_Point.X And &H1F) - (mPanelBack(0).StartCode And &H1F)) * mPanelBack(0).StepX
                                Win_LeftTopY = ((win_Point.X >> 5) - (mPanelBack(0).StartCode >> 5)) * mPanelBack(0).StepY
                                Win_RightBottomX = ((win_Point.Y And &H1F) - (win_Point.X And &H1F) + 1) * mPanelBack(0).StepX
                                Win_RightBottomY = ((win_Point.Y >> 5) - (win_Point.X >> 5) + 1) * mPanelBack(0).StepY
                            End If
                            Dim CurRect As Rectangle
                            CurRect.Width = Receivedbytes(11) * Win_RightBottomX / 100
                            CurRect.Height = Receivedbytes(12) * Win_RightBottomY / 100
                            CurRect.X = Receivedbytes(9) * (Win_RightBottomX - CurRect.Width) / 100 + Win_LeftTopX
                            CurRect.Y = Receivedbytes(10) * (Win_RightBottomY - CurRect.Height) / 100 + Win_LeftTopY

                            Dim UWin As UserWindow = Nothing
                            For Each objCtrl In mPanelBack(0).Controls
                                If TypeOf objCtrl Is UserWindow Then
                                    Dim tCurCtrl As UserWindow
                                    tCurCtrl = CType(objCtrl, UserWindow)
                                    If tCurCtrl.WindowID = Receivedbytes(5) Then
                                        UWin = tCurCtrl
                                    End If
                                End If
                            Next
                            If Receivedbytes(6) = &HD0 Then
                                mSendInputType = 0
                                mSendInputIndex = mSendInputIndex
                            Else
                                mSendInputType = 3
                                If InputTick <> -1 Then
                                    mSendInputIndex = mSendInputIndex + Receivedbytes(6) - 48
                                    InputTick = -1
                                End If
                            End If
                            If Not UWin Is Nothing Then
                                Dim OldClientRectangle As Point, NewClientRectangle As Point
                                OldClientRectangle.X = UWin.LeftTop
                                OldClientRectangle.Y = UWin.RightBottom
                                UWin.SetBounds(CurRect.X, CurRect.Y, CurRect.Width, CurRect.Height)
                                UWin.PosX = Receivedbytes(9)
                                UWin.PosY = Receivedbytes(10)
                                UWin.SizeX = Receivedbytes(11)
                                UWin.SizeY = Receivedbytes(12)
                                UWin.LeftTop = Receivedbytes(7)
                                UWin.RightBottom = Receivedbytes(8)
                                UWin.InputType = mSendInputType
                                NewClientRectangle.X = UWin.LeftTop
                                NewClientRectangle.Y = UWin.RightBottom
                                If CurRect.Width = CurRect.Height And CurRect.Width = 0 Then
                                    OldClientRectangle.X = -1
                                    OldClientRectangle.Y = -1
                                    mPanelBack(0).UpdateWindowSerdes(UWin, OldClientRectangle, NewClientRectangle)
                                    UpdateMotherBoardNotSend(mPanelBack(0), UWin, UWin.WindowID, OldClientRectangle, NewClientRectangle, True)
                                    Me.ComboActiveWindow.Items.Remove(UWin.SourceText & "(" & UWin.WindowID & ")")
                                    mPanelBack(0).Controls.Remove(UWin)
                                    mPanelBack(0).SetWindowID(Receivedbytes(5), Receivedbytes(5))
                                    mPanelBack(0).SubWindowCount = mPanelBack(0).SubWindowCount - 1
                                    mPanelBack(0).ColorTick = mPanelBack(0).ColorTick - 1
                                    UWin = Nothing
                                End If
                                If Not UWin Is Nothing Then
                                    mPanelBack(0).UpdateWindowSerdes(UWin, OldClientRectangle, NewClientRectangle)
                                    UpdateMotherBoardNotSend(mPanelBack(0), UWin, UWin.WindowID, OldClientRectangle, NewClientRectangle, True)
                                    mPanelBack(0).GetActiveWindow.CaptionBackColor = System.Drawing.Color.DarkBlue
                                    mPanelBack(0).GetActiveWindow.DeactiveWindow()
                                    mPanelBack(0).SetActiveWindow(UWin)
                                    UWin.Refresh()
                                    UWin.CaptionBackColor = System.Drawing.Color.DarkGreen
                                    UWin.BringToFront()
                                End If
                            Else
                                Dim OldClientRectangle As Point, NewClientRectangle As Point
                                OldClientRectangle.X = 0
                                OldClientRectangle.Y = 0
                                UWin = mPanelBack(0).CreateWindow(CurRect)
                                UWin.WindowStyle = enumWindowStyle.MultiWindow
                                UWin.WindowID = Receivedbytes(5)
                                UWin.InputIndex = mReceiveInputIndex
                                If mSendInputIndex >= 0 AndAlso mSendInputIndex < CurExternal.InputCount Then
                                    UWin.IPSubInput = CurExternal.ExternalData(mSendInputIndex).SourceInput
                                End If
                                mPanelBack(0).SetWindowID(Receivedbytes(5), &HFF)
                                UWin.SourceText = "输入：" & (mSendInputIndex + 1)
                                UWin.Caption = "外置漫游窗口"
                                ComboActiveWindow.Items.Add("输入：" & (mSendInputIndex + 1) & "(" & UWin.WindowID & ")")
                                UWin.PosX = Receivedbytes(9)
                                UWin.PosY = Receivedbytes(10)
                                UWin.SizeX = Receivedbytes(11)
                                UWin.SizeY = Receivedbytes(12)
                                UWin.LeftTop = Receivedbytes(7)
                                UWin.RightBottom = Receivedbytes(8)
                                UWin.BackColor = mPanelBack(0).GetColor
                                mPanelBack(0).ColorTick = mPanelBack(0).ColorTick + 1
                                UWin.InputType = mSendInputType
                                NewClientRectangle.X = UWin.LeftTop
                                NewClientRectangle.Y = UWin.RightBottom
                                mPanelBack(0).UpdateWindowSerdes(UWin, OldClientRectangle, NewClientRectangle)
                                UpdateMotherBoardNotSend(mPanelBack(0), UWin, UWin.WindowID, OldClientRectangle, NewClientRectangle, True)
                                If Not UWin Is Nothing Then
                                    mPanelBack(0).SetActiveWindow(UWin)
                                    UWin.Refresh()
                                End If
                            End If
                        Else
                            Exit Sub
                        End If
                    Else
                        If mConnected = True Then WritePortByte(1, Receivedbytes, 3, RecvLen - 3)
                    End If
                Case &H12
                    If Receivedbytes(2) = 0 Then '读预案
                        Dim mNode As DevComponents.AdvTree.Node
                        Dim strBatchName As String
                        mNode = Nothing
                        If Receivedbytes(3) < AdvTreeBatch.Nodes.Count Then mNode = Me.AdvTreeBatch.Nodes(Receivedbytes(3))
                        If mNode IsNot Nothing Then
                            strBatchName = mNode.Cells(1).Text
                            If Not CurIPPort Is Nothing Then CurIPPort.InitmDecodeChannel()
                            LoadBatchFile(strBatchName)
                        End If

                    ElseIf Receivedbytes(2) = 1 Then '写情景
                        Dim nodeX As Node
                        Dim nSeq As Integer
                        nodeX = Nothing
                        If Receivedbytes(3) < AdvTreeScene.Nodes.Count Then nodeX = AdvTreeScene.Nodes(CInt(Receivedbytes(3)))
                        If Not nodeX Is Nothing Then
                            nSeq = CType(nodeX.Tag, Integer)
                            If CurBatch.HasExist(nSeq) = False Then Exit Sub
                            ProcessBatch(True, nSeq + 1)
                        End If

                    ElseIf Receivedbytes(2) = 2 Then
                        If Receivedbytes(3) = 0 Then
                            If mPortOpened = False Then Exit Sub
                            BtnPowerOnAll_Click(Me.BtnPowerOffAll, e)
                            If RibbonTabExternal.Visible Then
                                Thread.Sleep(500)
                                If mPortOpened = True Then
                                    bDataSend1(0) = &H3B
                                    bDataSend1(1) = &H3
                                    bDataSend1(2) = &HC2
                                    If mConnected = True Then WritePortByte(0, bDataSend1, 0, 3)
                                    Thread.Sleep(100)
                                End If
                                bDataSend2(0) = &HFF
                                bDataSend2(1) = &H6
                                bDataSend2(2) = &H0
                                bDataSend2(3) = &HC
                                bDataSend2(4) = &H0
                                Dim SumNum As Integer, k As Integer
                                SumNum = 0
                                For k = 0 To 4
                                    SumNum = SumNum + bDataSend2(k)
                                Next
                                SumNum = SumNum And &HFF
                                If SumNum > 0 Then
                                    SumNum = 256 - SumNum
                                End If
                                bDataSend2(5) = SumNum
                                If mConnected = True Then WritePortByte(0, bDataSend2, 0, 6)
                            End If
                        ElseIf Receivedbytes(3) = 1 Then
                            If mPortOpened = False Then Exit Sub
                            BtnPowerOnAll_Click(Me.BtnPowerOnAll, e)
                            bDataSend2(0) = &HFF
                            bDataSend2(1) = &H6
                            bDataSend2(2) = &H0
                            bDataSend2(3) = &HC
                            bDataSend2(4) = &H1
                            Thread.Sleep(1000)
                            Dim sum_byte As Integer, k As Integer
                            sum_byte = 0
                            For k = 0 To 4
                                sum_byte = sum_byte + bDataSend2(k)
                            Next
                            sum_byte = sum_byte And &HFF
                            If sum_byte > 0 Then
                                sum_byte = 256 - sum_byte
                            End If
                            bDataSend2(5) = sum_byte
                            If mConnected = True Then WritePortByte(0, bDataSend2, 0, 6)
                        End If
                    ElseIf Receivedbytes(2) = 3 Then
                        bDataSend1(0) = &H3B
                        bDataSend1(1) = &H5
                        bDataSend1(2) = &H0
                        bDataSend1(3) = &H0
                        bDataSend1(4) = &HC0
                        If mPortOpened = True And mConnected = True Then WritePortByte(0, bDataSend1, 0, 5)
                        CloseAll()
                    ElseIf Receivedbytes(2) = 4 Then
                        ChangeWindowSource(Receivedbytes(3), Receivedbytes(4))
                    End If
            End Select
        Finally
            mExecuteFromRemote = False
        End Try
    End Sub
    Private Function SetVisible() As Boolean
        Dim classD As classDisplay
        classD = New classDisplay
        If classD.LoadDisplay Then
            BtnMainSourceAV1.Visible = classD.CmdDisplay(0)
            BtnMainSourceAV2.Visible = classD.CmdDisplay(1)
            BtnMainSourceVGA.Visible = classD.CmdDisplay(2)
            BtnMainSourceHDMI1.Visible = classD.CmdDisplay(3)
            BtnMainSourceHDMI2.Visible = classD.CmdDisplay(4)
            BtnMainSourceYPbPr.Visible = classD.CmdDisplay(5)
            BtnMainSourceSVIDEO.Visible = classD.CmdDisplay(6)
            BtnSwitch4Window.Visible = classD.CmdDisplay(6)
            Btn4WindowEffect.Visible = classD.CmdDisplay(6)
            BtnSubSourceAV1.Visible = classD.CmdDisplay(0)
            BtnSubSourceAV2.Visible = classD.CmdDisplay(1)
            BtnSubSourceVGA.Visible = classD.CmdDisplay(2)
            BtnSubSourceHDMI1.Visible = classD.CmdDisplay(3)
            BtnSubSourceHDMI2.Visible = classD.CmdDisplay(4)
            BtnSubSourceYPbPr.Visible = classD.CmdDisplay(5)
            BtnSubSourceSVideo.Visible = classD.CmdDisplay(6)
            BtnVGAColorAuto.Visible = classD.CmdDisplay(7)
            ItemConVGAAuto.Visible = classD.CmdDisplay(7)
            ItemCon43.Visible = classD.CmdDisplay(9)
            ItemConMargin.Visible = classD.CmdDisplay(8)
            BtnMarginOff.Visible = classD.CmdDisplay(8)
            BtnMarginON.Visible = classD.CmdDisplay(8)
            Btn43On.Visible = classD.CmdDisplay(9)
            Btn43Off.Visible = classD.CmdDisplay(9)
            BtnSubSource.Visible = classD.CmdDisplay(11)
            BtnNewInternal.Visible = classD.CmdDisplay(11)
            BtnAdjustWindow.Visible = classD.CmdDisplay(13)
            BtnNewExternal.Visible = classD.CmdDisplay(14)
            BtnNavExternal.Visible = classD.CmdDisplay(14)
            RibbonTabExternal.Visible = classD.CmdDisplay(14)
            RibbonBarExternal.Visible = classD.CmdDisplay(14)
            BtnExternal.Visible = classD.CmdDisplay(14)
            BtnIPCamera.Visible = classD.CmdDisplay(14)
            RibbonTabSystem.Visible = classD.CmdDisplay(15)
            BtnNavArray.Visible = classD.CmdDisplay(15)
            If CurSystem.WorkMode = enumWorkMode.AsClient Then
                RibConnect.Visible = True
            Else
                RibConnect.Visible = False
            End If
        End If
        Return True
    End Function
    Private Sub FillCombox(ByVal CurCombox As ComboBox, ByVal mFileName As String, ByVal ArrayType As Integer)
        Dim k As Integer
        CurCombox.Items.Clear()
        mFileName = System.Windows.Forms.Application.StartupPath & "\Array\" & mFileName
        If CurArray.LoadArray(mFileName) Then
            CurArray.ArrayInfo(ArrayType) = CurArray.ArrayInfo(3)
            Dim strFile As String, mLineText As String
            strFile = Mid(mFileName, 1, Len(mFileName) - 3) & "des"
            Dim stream As New System.IO.StreamReader(strFile)
            Do
                mLineText = stream.ReadLine
                If mLineText IsNot Nothing Then CurCombox.Items.Add(mLineText)
                k = k + 1
            Loop While k < CurArray.ArrayInfo(3).ArrayInput AndAlso mLineText IsNot Nothing
            stream.Close()
            CurCombox.SelectedIndex = 0
        End If
    End Sub


    Private Function SetArrayDes() As Boolean
        Return True
    End Function



End Class
