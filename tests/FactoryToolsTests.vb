Imports System.Threading
Imports MagicTunning

''' <summary>
''' The factory ribbon (debug console, driver board, authorisation, production test) and the
''' about box, on the program as it starts (FrmMain_Load with both ports on pseudo-terminals).
''' Where the code waits for the board's reply, the test answers on the device end of port 1.
''' </summary>
Public Class FactoryToolsTests
    Private ReadOnly Main As FrmMain = Started()

    ''' <summary>A D5 reply as the board sends it: D5 cmd value 0 0 checksum (all six sum to FF).</summary>
    Private Shared Function Reply(ByVal Cmd As Byte, ByVal Value As Byte) As Byte()
        Dim r As Byte() = {&HD5, Cmd, Value, 0, 0, 0}
        r(5) = CByte(255 - ((&HD5 + Cmd + Value) And &HFF))
        Return r
    End Function

    ''' <summary>
    ''' Answers the D5 frames that reach port 1 on a thread of its own until disposed; Answer gives
    ''' the reply to a frame and how long the board takes, or Nothing for no reply.
    ''' </summary>
    Private Class Board
        Implements IDisposable
        Private Running As Boolean = True
        Private ReadOnly Worker As Thread

        Public Sub New(ByVal Answer As Func(Of Byte(), Tuple(Of Byte(), Integer)))
            Splicer.Device.DiscardInBuffer()
            Worker = New Thread(Sub()
                                    While Running
                                        Try
                                            ' A frame starts with D5; anything before it is skipped.
                                            If Splicer.Receive(1)(0) <> &HD5 Then Continue While
                                            Dim r = Answer(New Byte() {&HD5}.Concat(Splicer.Receive(5)).ToArray())
                                            If r Is Nothing Then Continue While
                                            Thread.Sleep(r.Item2)
                                            Splicer.Device.Write(r.Item1, 0, 6)
                                        Catch ex As TimeoutException
                                        End Try
                                    End While
                                End Sub) With {.IsBackground = True}
            Worker.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Running = False
            Worker.Join()
        End Sub
    End Class

    <Fact>
    Public Sub DebugConsoleSendsHexAndShowsWhatComesBack()
        Part(Of DevComponents.DotNetBar.ButtonItem)(Main, "BtnDebug").PerformClick()
        Dim f = Global.MagicTunning.My.MyProject.Forms.FrmDebug
        Try
            Splicer.Device.DiscardInBuffer()
            f.RadBinary.Checked = True
            f.RadBinSend.Checked = True
            f.TxtSend.Text = "D5 01 01 FF 01 28"
            f.BtnSend.PerformClick()
            Assert.Equal(New Byte() {&HD5, 1, 1, &HFF, 1, &H28}, Splicer.Receive(6))
            f.TxtSend.Text = "D5 01  01 FF 01 28" ' two spaces between two bytes
            f.BtnSend.PerformClick()
            Assert.Equal(New Byte() {&HD5, 1, 1, &HFF, 1, &H28}, Splicer.Receive(6))

            Splicer.Device.Write(Reply(1, &H11), 0, 6)
            Assert.True(WaitFor(Function() f.TxtMessage.Text.EndsWith("D5 01 11 00 00 18 ")), f.TxtMessage.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DebugConsoleListsAFrameSentToTheBoard()
        Part(Of DevComponents.DotNetBar.ButtonItem)(Main, "BtnDebug").PerformClick()
        Dim f = Global.MagicTunning.My.MyProject.Forms.FrmDebug
        Try
            ' A 3A window frame as the PIP thread sends it: listed once when sent and once more
            ' when FrmDebug takes the WM_SENDDATA message.
            Dim Frame As Byte() = {&H3A, &HB, 1, &HD0, &H11, &H22, 0, 0, 100, 100, 0}
            Splicer.Device.DiscardInBuffer()
            Frame.CopyTo(ModuleGlobal.mPIPData, 0)
            ModuleGlobal.SendDC806MoreData(False)
            Assert.True(WaitFor(Function() f.ListReceive.Items.Count = 2))
            Assert.Equal("3A 0B 01 D0 11 22 00 00 64 64 00 ", f.ListReceive.Items(1))
            Assert.Equal(Frame, Splicer.Receive(11))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DebugConsoleRegisterReadTakesTheByteTheBoardAnswers()
        Part(Of DevComponents.DotNetBar.ButtonItem)(Main, "BtnDebug").PerformClick()
        Dim f = Global.MagicTunning.My.MyProject.Forms.FrmDebug
        Try
            Matrix.Device.DiscardInBuffer()
            f.TabControl1.SelectedTab = f.TabPage3 ' 串口发送
            f.ComboBox1.SelectedIndex = 1
            f.NumPort.Value = 5
            f.BtnRead.PerformClick()
            ' The microcontroller read goes out on the matrix port; the reply comes on port 1.
            Assert.Equal(New Byte() {&HFF, 6, &H10, 5, 5, &HE1}, Matrix.Receive(6))
            Splicer.Device.Write(New Byte() {&H5A}, 0, 1)
            Assert.True(WaitFor(Function() f.NumValue.Value = &H5A))
            Assert.True(f.CheBit6.Checked)
            Assert.False(f.CheBit0.Checked)
            ' 阵列复位: a fixed frame whose bytes sum to 0 mod 256, as the others.
            Splicer.Device.DiscardInBuffer()
            f.TabControl1.SelectedTab = f.TabPage4
            f.BtnArrayReset.PerformClick()
            Assert.Equal(0, Splicer.Receive(5).Sum(Function(b) CInt(b)) Mod 256)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DriverBoardWritesTheIdAndReadsItBack()
        Dim Id As Byte = 0
        Using Board As New Board(Function(d)
                                     If d(1) = 0 Then Id = d(4)
                                     Return If(d(1) = 1, Tuple.Create(Reply(1, Id), 0), Nothing)
                                 End Function),
              f As New FrmDriver
            f.Show()
            f.NumBoardID.Value = 23
            ' The write asks twice: a Yes/No box, then the word yes typed in an input box.
            Using AnswerBoxes({Nothing, "Yes"}, {"yes", "OK"})
                f.BtmWriteID.PerformClick()
            End Using
            Assert.Equal("写入编号成功", f.LabStatus.Text)
            f.NumBoardID.Value = 1
            f.BtnReadID.PerformClick()
            Assert.Equal("读取编号成功", f.LabStatus.Text)
            Assert.Equal(23, f.NumBoardID.Value)
        End Using
    End Sub

    <Fact>
    Public Sub DriverBoardReadWithoutAnswerSaysSo()
        Using f As New FrmDriver
            f.Show()
            Splicer.Device.DiscardInBuffer()
            f.NumBoardID.Value = 9
            f.BtnReadID.PerformClick()
            Assert.Equal("没有数据，失败!", f.LabStatus.Text)
            Assert.Equal(9, f.NumBoardID.Value)
        End Using
    End Sub

    <Fact>
    Public Sub WrongAuthorisationCodeSendsNothing()
        Using f As New FrmDecrption
            f.Show()
            For Each Box In {f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5}
                Box.Text = "00000"
            Next
            Splicer.Device.DiscardInBuffer()
            f.BtnStart.PerformClick()
            Thread.Sleep(300)
            Assert.Equal(0, Splicer.Device.BytesToRead)
        End Using
    End Sub

    <Fact>
    Public Sub ProductionTestRunsItsStepsAgainstTheBoard()
        ' The board: handshake F2 answers 1 for AA, the ID reads 11 until the signal test, then FF
        ' (DIP switches down); an input test 22 n is echoed once the signal is seen, later than
        ' the 100 ms after which ReadDC806Wait drops what came before.
        Dim SignalTested As Boolean = False
        Using Board As New Board(Function(d)
                                     Select Case d(1)
                                         Case &HF2
                                             Return Tuple.Create(Reply(&HF2, If(d(4) = &HAA, 1, 0)), 0)
                                         Case 1
                                             Return Tuple.Create(Reply(1, If(SignalTested, &HFF, &H11)), 0)
                                         Case &H22
                                             SignalTested = True
                                             Return Tuple.Create(Reply(&H22, d(4)), 300)
                                     End Select
                                     Return Nothing
                                 End Function),
              f As New FrmManufactor
            f.Show()
            For Each Item In {f.SubMenuCAV2, f.SubMenuCVGA, f.SubMenuCYPbPr, f.SubMenuCHDMI1, f.SubMenuCHDMI2, f.SubMenuSSVideo}
                Item.Checked = False
            Next
            f.SubMenuCAV1.Checked = True
            f.ToolStart.PerformClick()
            Dim Done = WaitFor(Function() f.TxtLog.Text.Contains("读取编号(0xff)成功"), 60)
            f.Close()
            Assert.True(Done, f.TxtLog.Text)
            Assert.Equal({"建立通信成功", "读取编号(0x11)成功,在信号测试完成前，需要将拨码开关全部拨向下方向",
                          "正在进行信号测试...", "........AV1信号测试通过", "读取编号(0xff)成功,现在可以将拨码开关全部拨向上方向"},
                         f.TxtLog.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
        End Using

        ' A board whose ID reads 1, as the success code does, fails the ID step.
        Using Board As New Board(Function(d) If(d(1) = &HF2, Tuple.Create(Reply(&HF2, If(d(4) = &HAA, 1, 0)), 0),
                                                If(d(1) = 1, Tuple.Create(Reply(1, 1), 0), Nothing))),
              f As New FrmManufactor
            f.Show()
            f.ToolStart.PerformClick()
            WaitFor(Function() f.TxtLog.Text.Contains("读取编号"), 20)
            f.Close()
            Assert.Equal({"建立通信成功", "读取编号失败"}, f.TxtLog.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheWelcomePicture()
        ' An exception in Load would go to the application's error box; it is taken here instead.
        Dim Failure As Exception = Nothing
        Dim Take As New ThreadExceptionEventHandler(Sub(s, e) Failure = e.Exception)
        AddHandler Application.ThreadException, Take
        Try
            Using f As New FrmAbout
                f.Show()
                Assert.Null(Failure)
                Assert.Equal(New Drawing.Size(526, 347), f.BackgroundImage.Size)
                Assert.Equal(526, f.Width)
            End Using
        Finally
            RemoveHandler Application.ThreadException, Take
        End Try
    End Sub
End Class

''' <summary>
''' Answers the modal boxes that the code under test opens, in order: each step puts its text (when
''' not Nothing) into the box's text field and presses the button with that caption.
''' </summary>
Friend Module BoxAnswers
    Public Function AnswerBoxes(ByVal ParamArray Steps As String()()) As IDisposable
        Dim Next_ As Integer = 0
        Dim Clock As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Clock.Tick, Sub()
                                   If Next_ >= Steps.Length Then Return
                                   For Each Box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If Box.GetType().Assembly Is GetType(FrmMain).Assembly Then Continue For
                                       Dim All = Controls(Box).ToList()
                                       If Steps(Next_)(0) IsNot Nothing Then All.OfType(Of TextBox).First().Text = Steps(Next_)(0)
                                       Dim Press = All.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = Steps(Next_)(1))
                                       Next_ += 1
                                       Press.PerformClick()
                                       Return
                                   Next
                               End Sub
        Clock.Start()
        Return Clock
    End Function

    Private Iterator Function Controls(ByVal Parent As Control) As IEnumerable(Of Control)
        For Each c As Control In Parent.Controls
            Yield c
            For Each d In Controls(c)
                Yield d
            Next
        Next
    End Function
End Module
