Imports System.Reflection
Imports System.Text
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports MagicTunning

''' <summary>
''' The internal splicer board, power and the video matrix through FrmMain as the program
''' starts it: board frames are read on the splicer port's pseudo-terminal, matrix frames on the
''' matrix port's, and the dialogs' files are saved and opened again through their file dialogs.
''' </summary>
Public Class BoardMatrixTests
    Implements IDisposable
    Private ReadOnly Main As FrmMain = OnCleanWall()
    Private ReadOnly Folder As String = Application.StartupPath & "/Array/"

    ''' <summary>Configure.mdb outlives the class: the group gets its matrix-less seed back.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If CurGroup.mGroup(0).AVName <> "" Then CurGroup.mGroup(0).AVName = "" : CurGroup.SaveGroup()
    End Sub

    Private Function Btn(ByVal Name As String) As ButtonItem
        Return Part(Of ButtonItem)(Main, Name)
    End Function

    Private Shared Function C(ByVal Owner As Object, ByVal Name As String) As Object
        Return Part(Of Object)(Owner, Name)
    End Function

    ''' <summary>A click on one screen of the first wall (its left-top pixel X, Y).</summary>
    Private Sub Pick(ByVal X As Integer, ByVal Y As Integer)
        Mouse(Main.mPanelBack(0), "MouseDown", X, Y)
        Mouse(Main.mPanelBack(0), "MouseMove", X, Y)
        Mouse(Main.mPanelBack(0), "MouseUp", X, Y)
    End Sub

    ''' <summary>
    ''' An AV matrix protocol file bm.ary (ID 5, 4 inputs, switch frame FF len ID 03 input output
    ''' sum-to-zero) with its labels, named in GroupInfo AVName and loaded into the 通用 tree as
    ''' FrmMain_Load does; screen 1 takes AV input 2 of the wall, without split.
    ''' </summary>
    Private Function UseMatrix() As AdvTree
        CurArray = New ClassArray
        With CurArray.ArrayInfo(enumArrayType.ArrayLighting)
            .ArrayType = enumArrayType.AVArray : .ArrayName = "BM" : .ArrayInput = 4 : .ArrayOutput = 4
            .ArrayInputAnd = 255 : .ArrayOutputAnd = 255 : .ArrayID = 5 : .ArrayCommandType = enumArrayCommandType.ByteCommand
            .ArraySwitchCmd = "FF %L %D 03 %I %O %C" : .ArraySwitchCmd2 = "" : .ArraySplitCmd = "" : .ArraySplitCmd2 = ""
            .ArraySaveScene = "" : .ArrayLoadScene = "" : .ArrayCSStartBit = 1 : .ArrayCSEndBit = 1 : .ArrayCSCalValue = 255
            .ArrayFixCSSum = True : .ArrayLengthStart = 1 : .ArrayLengthEnd = 1
        End With
        File.Delete(Folder & "bm.ary")
        CurArray.SaveArray(Folder & "bm.ary")
        File.WriteAllLines(Folder & "bm.des", {"1", "2", "会议室", "4"})
        CurArray = New ClassArray
        CurGroup.mGroup(0).AVName = "bm.ary"
        CurGroup.SaveGroup()
        CurGroup.LoadGroup()
        C(Main, "AdvTreeExternal").Nodes.Clear() : C(Main, "ComExternalInput").Items.Clear() : C(Main, "AdvTreeScene").Nodes.Clear()
        Main.InitalizeTree()
        CurPanel.mPanels(0).AVInput = 2 : CurPanel.mPanels(0).AVSplit = 1
        Pick(10, 10)
        Return Part(Of AdvTree)(Main, "AdvTreeArray")
    End Function

    <Fact>
    Public Sub FirstPipAsksItsSizeThenTheSourceButtonSwitchesIt()
        Dim Prop = Global.MagicTunning.My.MyProject.Forms.FrmProperty
        Using Press As New Timer With {.Interval = 100}
            AddHandler Press.Tick, Sub()
                                       If Not Prop.Visible Then Return
                                       Press.Stop()
                                       Prop.NumSizeX.Value = 40
                                       Prop.BtnOK.PerformClick()
                                   End Sub
            Press.Start()
            Btn("BtnNewInternal").Checked = False
            Btn("BtnNewInternal").PerformClick()
            Mouse(Main.mPanelBack(0), "MouseDown", 330, 200)
            Mouse(Main.mPanelBack(0), "MouseMove", 500, 300)
            Mouse(Main.mPanelBack(0), "MouseUp", 500, 300)
        End Using
        Dim Pip = Main.mPanelBack(0).GetActiveWindow()
        Assert.True(Main.mPanelBack(0).PIPOn)
        Assert.Equal(40, Pip.SizeX)
        Drain()
        Btn("BtnSubSourceVGA").PerformClick()
        Assert.Equal(New Byte() {&HE0, 8, &HE0, &HD1, &H22, &H22, 2, &H20}, Splicer.Receive(8))
        Main.mPanelBack(0).PIPOn = False
    End Sub

    <Fact>
    Public Sub BoardKeysGoToTheSelectedScreenFromRibbonAndSplitMenu()
        Pick(330, 200)
        Btn("BtnMainSourceVGA").PerformClick()
        Assert.Equal(New Byte() {&HD5, &H22, &H22, &H22, 0, &HC4}, Splicer.Receive(6))
        Main.ButtonItem9.PerformClick()
        Assert.Equal(New Byte() {&HD5, &HD4, &H22, &H22, 2, &H10}, Splicer.Receive(6))
        Btn("BtnPowerOnAll").PerformClick()
        Assert.Equal(New Byte() {&HD5, &H10, 1, &HFF, 1, &H19}, Splicer.Receive(6))
    End Sub

    <Fact>
    Public Sub PictureSettingsFromBothEntriesSendFourRegisters()
        Btn("BtnPictureSet").PerformClick()
        Dim f = Global.MagicTunning.My.MyProject.Forms.FrmPicture
        Assert.True(f.Visible)
        f.Close()
        Using Press As New Timer With {.Interval = 100}
            AddHandler Press.Tick, Sub()
                                       f = Global.MagicTunning.My.MyProject.Forms.FrmPicture
                                       If Not f.Visible Then Return
                                       Press.Stop()
                                       C(f, "numDPMSTimer").Value = 3
                                       C(f, "cheInput").Checked = True : C(f, "cheBlue").Checked = True : C(f, "cheAutoMargin").Checked = True
                                       C(f, "cheHorizontal").Checked = False : C(f, "CheAutoSignal").Checked = False : C(f, "CheShowLogo").Checked = False
                                       C(f, "CheFreedomSplit").Checked = True
                                       C(f, "btnCalculate").PerformClick() ' 7.3 mm on a 46" 1366x768 screen is 10 pixels
                                       C(f, "btnOK").PerformClick()
                                   End Sub
            Press.Start()
            Main.BtnPicture.PerformClick()
        End Using
        Assert.Equal(New Byte() {&HD5, &H29, 1, &HFF, 3, &HFE}, Splicer.Receive(6))
        Assert.Equal(New Byte() {&HD5, &H23, 1, &HFF, &H25, &HE2}, Splicer.Receive(6))
        Assert.Equal(New Byte() {&HD5, &HEC, 1, &HFF, 1, &H3D}, Splicer.Receive(6))
        Assert.Equal(New Byte() {&HD5, &HD3, 1, &HFF, 10, &H4D}, Splicer.Receive(6))
    End Sub

    <Fact>
    Public Sub AdjustmentForAllAndNumberedScreensAndSizeWithItsHighPart()
        Btn("BtnAdjustWindow").PerformClick()
        Dim f = Global.MagicTunning.My.MyProject.Forms.frmAdjustment
        f.RadAll.Checked = True
        f.BtnBackLightP.PerformClick()
        Assert.Equal(New Byte() {&HD5, &H32, 1, &HFF, 1, &HF7}, Splicer.Receive(6))
        f.TabAdjustment.SelectedTab = f.TabPageAV
        f.Button8.PerformClick() ' AV contrast down
        Assert.Equal(New Byte() {&HD5, &H48, 1, &HFF, 0, &HE2}, Splicer.Receive(6))
        f.TabAdjustment.SelectedTab = f.TabPage1
        f.NumHorSize.Value = &H20 : f.NumHorSizeH.Value = 2 ' 32 + 2 << 12 goes out as 20 20
        f.BtnHorSize.PerformClick()
        Assert.Equal(New Byte() {&HE0, 9, &HE0, &HC2, 1, &HFF, &H20, &H20, &H34}, Splicer.Receive(9))
        f.RadSelf.Checked = True : f.NumStart.Value = 2 : f.NumEnd.Value = 3
        f.TabAdjustment.SelectedTab = f.TabPageGeneral
        f.BtnBackLightP.PerformClick()
        Assert.Equal(New Byte() {&HD5, &H32, &H12, &H21, 1, &HC4}, Splicer.Receive(6))
        f.Close()
    End Sub

    <Fact>
    Public Sub DlpPatternLeftwardPositionAndRotation()
        Pick(330, 200)
        Main.BtnDLP.PerformClick()
        Dim f = Global.MagicTunning.My.MyProject.Forms.FrmDLPAdjust
        f.ComSelImage.SelectedIndex = 3
        f.BtnSetPattern.PerformClick()
        Assert.Equal(New Byte() {&HE0, 8, &HE0, 4, &H22, &H22, 3, &HEC}, Splicer.Receive(8))
        f.NumHPos.Value = 300 : f.CheOriH.Checked = True
        f.BtnSetHPos.PerformClick()
        Assert.Equal(New Byte() {&HE0, 9, &HE0, 0, &H22, &H22, &H81, &H2C, &H45}, Splicer.Receive(9))
        f.CheRotH.Checked = True : f.CheRotV.Checked = True
        f.BtnRotImage.PerformClick()
        Assert.Equal(New Byte() {&HE0, 8, &HE0, 5, &H22, &H22, 3, &HEB}, Splicer.Receive(8))
        f.Close()
    End Sub

    <Fact>
    Public Sub PowerAllDevicesOnAndOff()
        Main.AS_NEW = False
        Main.RibbonTabExternal.Visible = True
        Main.BtnPowerOnAllDevice.PerformClick()
        Assert.Equal(New Byte() {&HD5, &H10, 1, &HFF, 1, &H19, &HFF, 6, 0, &HC, 1, &HEE}, Splicer.Receive(12))
        Main.BtnPowerOffAllDevice.PerformClick()
        Assert.Equal(New Byte() {&HD5, &H10, 1, &HFF, 0, &H1A, &H3B, 3, &HC2, &HFF, 6, 0, &HC, 0, &HEF}, Splicer.Receive(15))
    End Sub

    <Fact>
    Public Sub WeeklyPowerOnIsSavedReopenedAndRunByTimer1()
        Dim Due = Now.AddSeconds(6) ' Timer1 ticks every 2 s and fires in the 3 s before the time
        Using f As New FrmAutoOnOff
            f.Show()
            C(f, "chePowerON1").Checked = True
            C(f, "comPowerON1").SelectedIndex = EnumWeek.Everyday
            C(f, "dTPowerON1").Value = Due
            C(f, "btnOK").PerformClick()
        End Using
        CurPower = New ClsCustomPowerOnOff
        CurPower.LoadCustom()
        Using f As New FrmAutoOnOff
            f.Show()
            Assert.True(C(f, "chePowerON1").Checked)
            Assert.Equal(Due.ToString("HH:mm:ss"), CDate(C(f, "dTPowerON1").Value).ToString("HH:mm:ss"))
        End Using
        Dim Until = Due.AddSeconds(2)
        While Splicer.Device.BytesToRead < 6 AndAlso Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        CurPower.mPowerOnOff(0).mPowerOn = False
        CurPower.SaveCustom()
        Assert.Equal(New Byte() {&HD5, &H10, 1, &HFF, 1, &H19}, Splicer.Receive(6))
    End Sub

    <Fact>
    Public Sub FrmArraySavesAndReopensItsFileAndWritesTheMatrixId()
        Dim Path = Folder & "j37.ary"
        File.Delete(Path)
        Using f As New FrmArray
            f.Show()
            C(f, "txtArrayName").Text = "Hall" : C(f, "numArrayInput").Value = 3 : C(f, "numArrayID").Value = 9
            C(f, "comCommandType").SelectedIndex = 1 : C(f, "txtSwitchCmd").Text = "FF %L %D 03 %I %O %C"
            Answer(Path)
            C(f, "BtnSave").PerformClick()
            C(f, "txtArrayName").Text = "" : C(f, "numArrayID").Value = 0 : C(f, "txtSwitchCmd").Text = ""
            Answer(Path)
            C(f, "BtnOpen").PerformClick()
            Assert.Equal("Hall", C(f, "txtArrayName").Text)
            Assert.Equal("FF %L %D 03 %I %O %C", C(f, "txtSwitchCmd").Text)
            Assert.Equal(9D, C(f, "numArrayID").Value)
            C(f, "BtnWriteID").PerformClick()
        End Using
        Assert.Equal(New Byte() {&HFF, 7, 0, 1, 0, 9, &H10}, Matrix.Receive(7)) ' plain sum
        Assert.Equal({"1", "2", "3"}, File.ReadAllLines(Folder & "j37.des"))
        Using s As New FrmScreenSet ' offered as a group's AV matrix
            s.Show()
            Assert.True(C(s, "comAV").Items.Contains("j37.ary"))
        End Using
    End Sub

    <Fact>
    Public Sub MatrixInputGoesToTheSelectedScreenAndToADroppedWindow()
        Dim Tree = UseMatrix()
        Assert.Equal({"1", "2", "会议室", "4"}, Tree.Nodes(0).Nodes.Cast(Of Node).Select(Function(n) n.Cells(1).Text))
        Tree.SelectedNode = Tree.Nodes(0).Nodes(2)
        Btn("BtnSwitchSelect").PerformClick()
        Assert.Equal(New Byte() {&HFF, 7, 5, 3, 3, 2, &HED}, Matrix.Receive(7))
        Dim Window = Draw(330, 200, 600, 340)
        Window.SourceText = "输入：4"
        Drain()
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Window,
            {New DragEventArgs(New DataObject("ArrayNodeDrag"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Assert.Equal(New Byte() {&HFF, 7, 5, 3, 3, 4, &HEB}, Matrix.Receive(7))
    End Sub

    <Fact>
    Public Sub ChannelAndPresetCyclingOfTheSelectedScreen()
        Dim Tree = UseMatrix()
        Tree.SelectedNode = Tree.Nodes(0).Nodes(0)
        Main.BtnStartAVArrayCycle.PerformClick()
        Assert.Equal(New Byte() {&HFF, 7, 5, &HA, 1, 2, &HE8}, Matrix.Receive(7))
        Main.BtnStopCycle.PerformClick()
        Assert.Equal(New Byte() {&HFF, 7, 5, &HA, 0, 2, &HE9}, Matrix.Receive(7))
        ' 停止场景 on the array itself runs nothing, and the scene buttons still answer.
        Tree.SelectedNode = Tree.Nodes(0)
        Main.BtnStopScene.PerformClick()
        Tree.SelectedNode = Tree.Nodes(0).Nodes(0)
        Main.BtnStartScene.PerformClick()
        Assert.Equal(New Byte() {&HFF, 6, 5, 7, 1, &HEE}, Matrix.Receive(6))
    End Sub

    <Fact>
    Public Sub FrmArrayCycleSendsItsSettingsAndSavesAndReopensTheCycleTable()
        UseMatrix()
        Dim Path = Application.StartupPath & "/Cycle/j39.cye"
        File.Delete(Path)
        Using f As New FrmArrayCycle
            f.Show()
            f.CheAVArray.Checked = True : f.IntTimeInternal.Value = 5
            f.BtnSetTimeInternal.PerformClick()
            Assert.Equal(New Byte() {&HFF, 6, 5, &HB, 5, &HE6}, Matrix.Receive(6))
            f.DataGridViewX1.Rows.Add(1, 1, 4)
            f.BtnDownLoad.PerformClick()
            Assert.Equal(New Byte() {&HFF, 8, 5, 9, 1, 1, 4, &HE5}, Matrix.Receive(8))
            Answer(Path)
            f.BtnSave.PerformClick()
            f.DataGridViewX1.Rows.Clear()
            Answer(Path)
            f.BtnOpen.PerformClick()
            Assert.Equal({1, 1, 4}, f.DataGridViewX1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CInt(c.Value)))
            f.TabControl1.SelectedTab = f.TabItem2
            f.CheAVArray2.Checked = True : f.IntSceneGap.Value = 3 : f.IntMinScene.Value = 2 : f.IntMaxScene.Value = 6
            f.ButtonX1.PerformClick()
            Assert.Equal(New Byte() {&HFF, 6, 5, 8, 3, &HEB, &HFF, 7, 5, 6, 2, 6, &HE7}, Matrix.Receive(13))
        End Using
    End Sub

    <Fact>
    Public Sub ChineseChannelLabelGoesOutInGbkAndTheOsdKeys()
        Dim Tree = UseMatrix()
        Tree.SelectedNode = Tree.Nodes(0).Nodes(2)
        Main.BtnDownloadSelDes.PerformClick()
        Assert.Equal(New Byte() {&HFF, &HD, 5, &H23, 2, 3, &HBB, &HE1, &HD2, &HE9, &HCA, &HD2, &HD4}, Matrix.Receive(13))
        Using f As New FrmAVArrayFont
            f.Show()
            f.IntOSDHPos.Value = 5
            f.BtnOSDHPos.PerformClick()
            ' 叠加 previews the dots that GetFontDotArray reads from HZK16.GBK: 大's cross-stroke in row 5.
            Dim Dots(32) As Byte
            Assert.True(GetFontDotArray(Dots, "大"c))
            Assert.Equal(New Byte() {&HFF, &HFE}, Dots.Skip(10).Take(2))
            ' 转换 writes hz.txt afresh, two lines for each of the font's first 7000 glyphs: the left and
            ' the right eight columns, each byte one column of rows 0-7, then one of rows 8-15.
            File.WriteAllText(Application.StartupPath & "/hz.txt", "an earlier conversion")
            Using AnswerBoxes({Nothing, "OK"}) ' Finished
                f.BtnSwitch.PerformClick()
            End Using
            Dim Hz = File.ReadAllLines(Application.StartupPath & "/hz.txt")
            Assert.Equal(14000, Hz.Length)
            Dim Columns = Function(Half As Integer) String.Concat(Enumerable.Range(0, 16).Select(Function(c) "0x" & Hex(
                Enumerable.Range(0, 8).Sum(Function(k) ((Dots(2 * (k + 8 * (c \ 8)) + Half) >> 7 - c Mod 8) And 1) << k)).PadLeft(2, "0"c) & ","))
            Assert.Equal({Columns(0), Columns(1)}, Hz.Skip(2 * ((&HB4 - &HA1) * 94 + &HF3 - &HA1)).Take(2)) ' 大
        End Using
        Assert.Equal(New Byte() {&HFF, 7, 5, &H20, &HFF, 5, &HD1}, Matrix.Receive(7))
    End Sub

    <Fact>
    Public Sub JoystickSendsPtzTextWhileItIsHeld()
        Main.IntYunTai.Value = 45
        Dim Pad = Main.PictureBox1
        Mouse(Pad, "MouseMove", Pad.Width \ 2, Pad.Height \ 2 - 10) ' just above the centre: up
        Using Release As New Timer With {.Interval = 120}
            AddHandler Release.Tick, Sub()
                                         Release.Stop()
                                         Mouse(Pad, "MouseUp", 0, 0)
                                     End Sub
            Release.Start()
            Mouse(Pad, "MouseDown", Pad.Width \ 2, Pad.Height \ 2 - 10)
        End Using
        Assert.Equal("A010010045004100154B", Encoding.ASCII.GetString(Matrix.Receive(20)))
    End Sub

    ''' <summary>
    ''' Word input split by the divisor, devices counting from 0, and an XOR checksum, from a
    ''' switch template.
    ''' </summary>
    <Fact>
    Public Sub SwitchTemplateWithWordInputFromZeroAndXorChecksum()
        Dim m As New ClassArray
        With m.ArrayInfo(enumArrayType.AVArray)
            .ArrayType = enumArrayType.AVArray : .ArrayCommandType = enumArrayCommandType.ByteCommand
            .ArraySwitchCmd = "5A %IH %IL %O %C" : .ArraySwitchCmd2 = "" : .ArraySplitCmd = ""
            .ArrayInputOutputWordAnd = True : .ArrayInputAnd = 256 : .ArrayOutputAnd = 255
            .ArrayInputStart = True : .ArrayOutputStart = True : .ArrayCSMethod = 1 : .ArrayCSStartBit = 1 : .ArrayCSEndBit = 1
        End With
        m.ExecuteArrayCommand(New Byte() {&H2C, 1, 5, 9}, 4, enumArrayType.AVArray) ' input 300 to outputs 5 and 9
        Assert.Equal(New Byte() {&H5A, 1, &H2B, 4, &H74, &H5A, 1, &H2B, 8, &H78}, Matrix.Receive(10))
    End Sub

    ''' <summary>The group between two %R is repeated once per output in one frame, with length and fixed-sum checksum.</summary>
    <Fact>
    Public Sub SplitTemplateRepeatsItsGroupPerOutputInOneFrame()
        Dim m As New ClassArray
        With m.ArrayInfo(enumArrayType.VGAArray)
            .ArrayType = enumArrayType.VGAArray : .ArrayCommandType = enumArrayCommandType.ByteCommand
            .ArraySplitCmd = "AA %L %I %R %O 01 %R %C" : .ArrayInputAnd = 255 : .ArrayOutputAnd = 255
            .ArrayLengthStart = 1 : .ArrayLengthEnd = 1 : .ArrayCSStartBit = 1 : .ArrayCSEndBit = 1
            .ArrayCSCalValue = 255 : .ArrayFixCSSum = True
        End With
        m.ExecuteArrayCommand(New Byte() {7, 0, 3, 4}, 4, enumArrayType.VGAArray)
        Assert.Equal(New Byte() {&HAA, 8, 7, 3, 1, 4, 1, &H3E}, Matrix.Receive(8))
    End Sub

    ''' <summary>Text templates: parts joined by &amp;&amp;, numbers padded to two digits, %%13 a carriage return.</summary>
    <Fact>
    Public Sub TextTemplatePadsNumbersAndAppendsCharacters()
        Dim m As New ClassArray
        With m.ArrayInfo(enumArrayType.DVIArray)
            .ArrayType = enumArrayType.DVIArray : .ArrayCommandType = enumArrayCommandType.ASCIICommand
            .ArraySwitchCmd = "SW&&%I&&,&&%O&&%%13" : .ArraySplitCmd = "" : .ArrayFixSize = True
            .ArrayInputAnd = 255 : .ArrayOutputAnd = 255
        End With
        m.ExecuteArrayCommand(New Byte() {5, 0, 12, 3}, 4, enumArrayType.DVIArray)
        Assert.Equal("SW05,12" & vbCr & "SW05,03" & vbCr, Encoding.ASCII.GetString(Matrix.Receive(16)))
    End Sub
End Class
