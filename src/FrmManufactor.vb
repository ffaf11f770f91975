' Runs a production test against a device over a serial port from a Windows Forms window. Start
' copies the checked signal menu items into flags, writes a header row into TxtResult and launches
' ProcessTest on a worker thread, which loops while mTestStart is nonzero. The worker talks to the
' device through ReadDC806 and ReadDC806Wait, which both build a six-byte command with
' ProcessDC806TestCmd and read six-byte replies into the same shared buffer, bDataSend1. Progress
' reaches the log box as integer codes that SetMessage handles on the UI thread through
' BeginInvoke. Stop and form closing clear mTestStart and abort the worker.
Partial Public Class FrmManufactor
    ''' <summary>
    ''' Hides the base BeginInvoke so every call in this class first passes its arguments through
    ''' EventHandlerArgs. The base call then runs the delegate on the form's UI thread, which lets
    ''' the worker thread post SetMessage codes without touching controls directly.
    ''' </summary>
    Public Shadows Function BeginInvoke(ByVal method As [Delegate], ByVal ParamArray args() As Object) As IAsyncResult
        Return MyBase.BeginInvoke(method, EventHandlerArgs(method, args))
    End Function
    ''' <summary>
    ''' Worker running ProcessTest. It is created on each Start and aborted by Stop or by closing
    ''' the form.
    ''' </summary>
    Dim m_TestThread As System.Threading.Thread
    Dim strLine As String
    ''' <summary>
    ''' Run flag shared between threads. 1 while a run is active, 0 once stopped. ReadDC806Wait,
    ''' ProcessTest and SetMessage all check it to stop waiting or drop queued messages.
    ''' </summary>
    Dim mTestStart As Integer
    Dim mErrMsgIndex As Integer
    ''' <summary>
    ''' Count of units finished. ProcessTest increments it each time a unit's pass ends.
    ''' </summary>
    Dim mTestSN As Integer
    ''' <summary>
    ''' The seven signal flags are taken from the menu check marks at Start and decide which signal
    ''' checks ProcessTest runs for each unit.
    ''' </summary>
    Dim mAV1Signal As Boolean
    Dim mAV2Signal As Boolean
    Dim mYPbPrSignal As Boolean
    Dim mVGASignal As Boolean
    Dim mHDMI1Signal As Boolean
    Dim mHDMI2Signal As Boolean
    Dim mSVideoSignal As Boolean
    ''' <summary>
    ''' Set when a handshake, ID read or DIP-switch read fails. While set, ProcessTest waits for the
    ''' device to report idle before the next unit.
    ''' </summary>
    Dim CurSetNG As Boolean

    Private Sub FrmManufactor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The thread is aborted before mTestStart is cleared, so the worker does not get to notice
        ' the flag first.
        If (m_TestThread IsNot Nothing) Then
            m_TestThread.Abort()
            mTestStart = 0
        End If
    End Sub

    Private Sub FrmManufactor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolPause.Enabled = False
        ToolStop.Enabled = False
        ToolNG.Enabled = False
        ToolStart.Enabled = True
        TxtLog.Clear()
        TxtResult.Clear()
        mTestSN = 0
        mAV1Signal = Not (mAV2Signal = mVGASignal = mYPbPrSignal = mHDMI1Signal = mHDMI2Signal = mSVideoSignal = CurSetNG)
    End Sub

    Private Sub FrmManufactor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the result box filling the right and bottom of the form. For example, a form 800
        ' wide with TxtResult.Left at 200 gives a width of 800 - 24 - 200 = 576.
        TxtResult.Width = Me.Width - 24 - TxtResult.Left
        TxtResult.Height = Me.Height - TxtResult.Top - 5
        TxtLog.Height = Me.Height - TxtLog.Top - 5
    End Sub

    Private Sub ToolStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStart.Click
        ToolPause.Enabled = True
        ToolStop.Enabled = True
        ToolNG.Enabled = True
        ToolStart.Enabled = False
        ' The menu states are copied once here, so toggling a menu item during a run only takes
        ' effect at the next Start.
        mAV1Signal = SubMenuCAV1.Checked
        mAV2Signal = SubMenuCAV2.Checked
        mYPbPrSignal = SubMenuCYPbPr.Checked
        mVGASignal = SubMenuCVGA.Checked
        mHDMI1Signal = SubMenuCHDMI1.Checked
        mHDMI2Signal = SubMenuCHDMI2.Checked
        mSVideoSignal = SubMenuSSVideo.Checked

        ' Header row: a leading label, two tabs per checked signal in the same order ProcessTest
        ' tests them, and a closing DIP-switch column. Assigning Text replaces any earlier run's
        ' output.
        strLine = "序号" + vbTab + vbTab
        If mAV1Signal Then
            strLine = strLine + "AV1" + vbTab + vbTab
        End If
        If mAV2Signal Then
            strLine = strLine + "AV2" + vbTab + vbTab
        End If
        If mYPbPrSignal Then
            strLine = strLine + "YPbPr" + vbTab + vbTab
        End If
        If mVGASignal Then
            strLine = strLine + "VGA" + vbTab + vbTab
        End If
        If mHDMI1Signal Then
            strLine = strLine + "HDMI1" + vbTab + vbTab
        End If
        If mHDMI2Signal Then
            strLine = strLine + "HDMI2" + vbTab + vbTab
        End If
        If mSVideoSignal Then
            strLine = strLine + "SVIDEO" + vbTab + vbTab
        End If
        strLine = strLine + "拨码开关" + vbCrLf
        TxtResult.Text = strLine

        strLine = "-----------------------------------------------------------------------------------------------------------------------------------------------" + vbCrLf
        TxtResult.AppendText(strLine)

        ' The flag must be set before the thread starts, otherwise ProcessTest's loop would exit
        ' at once.
        mTestStart = 1
        m_TestThread = New System.Threading.Thread(AddressOf ProcessTest)
        m_TestThread.Start()

    End Sub

    ''' <summary>
    ''' Fills bDataSend1 with a frame of D5, Cmd, 01, FF, Para and a check byte, then sends six
    ''' bytes. Send errors are swallowed, so a failed write shows up only as a missing or wrong
    ''' reply.
    ''' </summary>
    Private Sub ProcessDC806TestCmd(ByVal Cmd As Byte, ByVal Para As Byte)
        bDataSend1(0) = &HD5
        bDataSend1(1) = Cmd
        bDataSend1(2) = &H1
        bDataSend1(3) = &HFF
        bDataSend1(4) = Para

        Dim sum As Integer = 0
        Dim j As Integer

        For j = 0 To 4
            sum += bDataSend1(j)
        Next
        ' The check byte is 255 minus the low byte of the sum of the first five bytes. For Cmd 22h
        ' and Para 02h the sum is 213+34+1+255+2 = 505, its low byte is 249, and the check byte is
        ' 6, so all six bytes add to FFh modulo 256.
        sum = sum And &HFF
        sum = 255 - sum
        bDataSend1(5) = CByte(sum)
        mDataLength1 = 6

        Try
            WritePortByte(0, bDataSend1, 0, mDataLength1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Handles one unit per outer pass. It needs a handshake of five matching replies equal to 1,
    ''' an ID read for 0x11, each selected signal check, and an ID read for 0xFF. After that the
    ''' unit counts as done, or, if anything failed, it waits for idle first.
    ''' </summary>
    Private Sub ProcessTest()
        Dim i, j As Integer
        Dim react, mFirstTestPass As Boolean
        Dim val As Integer

        BeginInvoke(New EventHandler(AddressOf SetMessage), 0)

        mFirstTestPass = False
        react = False

        While mTestStart <> 0
            If Not mFirstTestPass Then
                ' Handshake with command F2h and parameter AAh. It needs five identical replies
                ' whose byte 2 is 1. A result of -1 (a stable but different value) posts nothing
                ' and simply retries on the next pass.
                val = ReadDC806(&HF2, &HAA, &H1, 5, 5)
                If val = 1 Then
                    BeginInvoke(New EventHandler(AddressOf SetMessage), 0)
                    BeginInvoke(New EventHandler(AddressOf SetMessage), 1)
                    mFirstTestPass = True

                    If val = 1 Then
                        val = ReadDC806(&H1, &H1, &H11, 1, 1)
                        If val = 1 Then
                            BeginInvoke(New EventHandler(AddressOf SetMessage), 3)
                            BeginInvoke(New EventHandler(AddressOf SetMessage), 12)
                            If mAV1Signal Then
                                ' Each signal check sends command 22h with its own parameter and
                                ' waits for a reply whose byte 2 echoes that parameter. The wait
                                ' has no time limit, so an unconnected signal stalls here until
                                ' Stop.
                                If (ReadDC806Wait(&H22, &H2, &H2)) Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 5)
                                End If
                            End If

                            If mAV2Signal Then
                                If (ReadDC806Wait(&H22, &H3, &H3)) Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 6)
                                End If
                            End If

                            If mYPbPrSignal Then
                                If (ReadDC806Wait(&H22, &H4, &H4)) Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 7)
                                End If
                            End If

                            If mVGASignal Then
                                If (ReadDC806Wait(&H22, &H0, &H0)) Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 8)
                                End If
                            End If

                            If mHDMI1Signal Then
                                If (ReadDC806Wait(&H22, &H1, &H1)) Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 9)
                                End If
                            End If

                            If mHDMI2Signal Then
                                If (ReadDC806Wait(&H22, &H5, &H5)) Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 10)
                                End If
                            End If

                            If mSVideoSignal Then
                                If (ReadDC806Wait(&H22, &H6, &H6)) Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 11)
                                End If
                            End If
                            ' The second ID read expects byte 2 to be FFh. Message 13 tells the
                            ' operator to flip the DIP switches back up.
                            val = ReadDC806(&H1, &H1, &HFF, 1, 1)
                            If (val = 1) Then
                                BeginInvoke(New EventHandler(AddressOf SetMessage), 13)
                            Else
                                BeginInvoke(New EventHandler(AddressOf SetMessage), 14)
                                CurSetNG = True
                            End If
                        Else
                            BeginInvoke(New EventHandler(AddressOf SetMessage), 4)
                            CurSetNG = True
                        End If
                    End If

                    ' After a failure, this loop polls command F2h until five replies with byte 2
                    ' equal to 0 have been counted. Failed polls don't reset the count, and every
                    ' 20 failed polls post message 15.
                    If CurSetNG Then
                        i = 0
                        While i < 5
                            val = ReadDC806(&HF2, &H0, &H0)
                            If val = 1 Then
                                i = i + 1
                                If (i = 5) Then
                                    CurSetNG = False
                                    mFirstTestPass = False
                                    mTestSN = mTestSN + 1
                                End If
                            Else
                                ' j is never reset between units, so the count of 20 can carry
                                ' over from an earlier wait.
                                j = j + 1
                                If j = 20 Then
                                    BeginInvoke(New EventHandler(AddressOf SetMessage), 15)
                                    j = 0
                                End If
                            End If
                        End While
                    Else
                        mFirstTestPass = False
                        mTestSN = mTestSN + 1
                    End If
                ElseIf (val = 0) Then
                    BeginInvoke(New EventHandler(AddressOf SetMessage), 2)
                    ' CurSetNG stays set across retries. The next unit that passes the handshake
                    ' therefore goes through the idle wait even if all of its own checks pass.
                    CurSetNG = True
                End If
            End If
        End While
    End Sub


    ''' <summary>
    ''' Sends the command once, waits 100 ms and clears the input buffer, then polls until exactly
    ''' six bytes are waiting and byte 2 of that reply equals Result. It returns True both on a
    ''' match and when mTestStart drops to 0. After a stop, the caller's message is posted anyway
    ''' but SetMessage discards it.
    ''' </summary>
    Private Function ReadDC806Wait(ByVal Cmd As Byte, ByVal Para As Byte, ByVal Result As Byte) As Boolean
        Dim fin As Boolean = False
        ProcessDC806TestCmd(Cmd, Para)

        Threading.Thread.Sleep(100)
        mSerial1.DiscardInBuffer()

        While Not fin
            If (mTestStart <> 0) Then
                Try
                    If (mSerial1.BytesToRead = 6) Then
                        mSerial1.Read(bDataSend1, 0, 6)
                        Threading.Thread.Sleep(100)
                        If (Result = bDataSend1(2)) Then
                            fin = True
                        End If
                    End If
                Catch ex As Exception
                End Try
            Else
                fin = True
            End If
        End While

        Return True
    End Function
    ''' <summary>
    ''' Resends the command and reads a six-byte reply until byte 2 has come back the same
    ''' CorrectTime times in a row. Returns 1 when that stable value equals Result, otherwise the
    ''' value -1, and 0 once ErrTime read errors have piled up. The reply overwrites the
    ''' send frame in bDataSend1.
    ''' </summary>
    Private Function ReadDC806(ByVal Cmd As Byte, ByVal Para As Byte, ByVal Result As Byte, Optional ByVal CorrectTime As Integer = 1, Optional ByVal ErrTime As Integer = 1) As Integer
        Dim n As Integer
        Dim byResult As Byte
        Dim m As Integer = 0
        n = -1
        While (n < CorrectTime)
            mSerial1.DiscardInBuffer()
            ProcessDC806TestCmd(Cmd, Para)
            Threading.Thread.Sleep(100)
            Try
                ' The reply overwrites the command frame in bDataSend1. Any read exception is
                ' counted in m and restarts the run of matches.
                mSerial1.Read(bDataSend1, 0, 6)
                Threading.Thread.Sleep(100)
                If (n = -1) Then
                    byResult = bDataSend1(2)
                    n = 0
                End If
                If (bDataSend1(2) = byResult) Then
                    n = n + 1
                    m = 0
                Else
                    byResult = bDataSend1(2)
                    n = 0
                End If
            Catch ex As Exception
                m = m + 1
                n = 0
            End Try
            If (n = CorrectTime) Then
                If (byResult = Result) Then
                    Return 1
                Else
                    Return -1
                End If
            End If
            If (m = ErrTime) Then
                Return 0
            End If
        End While
        Return 0
    End Function


    ''' <summary>
    ''' Runs on the UI thread. It parses the message code from sender and appends the matching log
    ''' line. Code 0 clears the log at the start of each unit, and codes 5 to 11 follow the same
    ''' signal order as ProcessTest.
    ''' </summary>
    Private Sub SetMessage(ByVal sender As Object, ByVal e As EventArgs)
        Dim val As Integer
        val = CInt(sender.ToString)
        ' Messages queued before a stop arrive after mTestStart is cleared and are dropped here.
        If (mTestStart = 0) Then
            Return
        End If
        Select Case (val)
            Case 0
                TxtLog.Text = ""
            Case 1
                TxtLog.AppendText("建立通信成功" & vbCrLf)
            Case 2
                TxtLog.AppendText("建立通信失败,可能是电源没有打开" & vbCrLf)
            Case 3
                TxtLog.AppendText("读取编号(0x11)成功,在信号测试完成前，需要将拨码开关全部拨向下方向" & vbCrLf)
            Case 4
                TxtLog.AppendText("读取编号失败" & vbCrLf)
            Case 5
                TxtLog.AppendText("........AV1信号测试通过" & vbCrLf)
            Case 6
                TxtLog.AppendText("........AV2信号测试通过" & vbCrLf)
            Case 7
                TxtLog.AppendText("........YPbPr信号测试通过" & vbCrLf)
            Case 8
                TxtLog.AppendText("........VGA信号测试通过" & vbCrLf)
            Case 9
                TxtLog.AppendText("........HDMI1信号测试通过" & vbCrLf)
            Case 10
                TxtLog.AppendText("........HDMI2信号测试通过" & vbCrLf)
            Case 11
                TxtLog.AppendText("........SVIDEO信号测试通过" & vbCrLf)
            Case 12
                TxtLog.AppendText("正在进行信号测试..." & vbCrLf)
            Case 13
                TxtLog.AppendText("读取编号(0xff)成功,现在可以将拨码开关全部拨向上方向" & vbCrLf)
            Case 14
                TxtLog.AppendText("读取编号(0xff)失败,需要检查拨码开关" & vbCrLf)
            Case 15
                TxtLog.AppendText("测试失败，请换下一个测试" & vbCrLf)
        End Select

    End Sub

    Private Sub SetMessage2(ByVal sender As Object, ByVal e As EventArgs)
        Dim val As Integer
        val = CInt(sender.ToString)
        If (mTestStart = 0) Then
            Return
        End If
        Select Case (val)
            Case 6
            Case 7
            Case 0
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
        End Select
    End Sub
    ''' <summary>
    ''' Each signal menu item just toggles its own check mark. The run reads these only at Start.
    ''' </summary>
    Private Sub SubMenuCAV1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubMenuCAV1.Click
        SubMenuCAV1.Checked = Not SubMenuCAV1.Checked
    End Sub

    Private Sub SubMenuCVGA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubMenuCVGA.Click
        SubMenuCVGA.Checked = Not SubMenuCVGA.Checked
    End Sub

    Private Sub SubMenuCAV2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubMenuCAV2.Click
        SubMenuCAV2.Checked = Not SubMenuCAV2.Checked
    End Sub

    Private Sub SubMenuCYPbPr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubMenuCYPbPr.Click
        SubMenuCYPbPr.Checked = Not SubMenuCYPbPr.Checked
    End Sub

    Private Sub SubMenuCHDMI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubMenuCHDMI1.Click
        SubMenuCHDMI1.Checked = Not SubMenuCHDMI1.Checked
    End Sub

    Private Sub SubMenuCHDMI2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubMenuCHDMI2.Click
        SubMenuCHDMI2.Checked = Not SubMenuCHDMI2.Checked
    End Sub

    Private Sub SubMenuSSVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubMenuSSVideo.Click
        SubMenuSSVideo.Checked = Not SubMenuSSVideo.Checked
    End Sub

    ''' <summary>
    ''' Changes only the toolbar button states. mTestStart and the worker thread are left as they
    ''' are, so testing continues.
    ''' </summary>
    Private Sub ToolPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolPause.Click
        ToolStart.Enabled = True
        ToolPause.Enabled = False
        ToolStop.Enabled = True
        ToolNG.Enabled = False
    End Sub

    Private Sub ToolStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStop.Click
        ' The flag is cleared before the abort, so any SetMessage calls still queued on the UI
        ' thread return without writing.
        mTestStart = 0
        If (m_TestThread IsNot Nothing) Then
            m_TestThread.Abort()
        End If
        ToolStart.Enabled = True
        ToolPause.Enabled = False
        ToolStop.Enabled = False
        ToolNG.Enabled = False
    End Sub

    Private Sub ToolNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolNG.Click

    End Sub
End Class
