''' <summary>
''' Provides a settings form that reads and writes device settings over the serial port mSerial1:
''' board number, customer ID, a trial flag, a splice state, a roaming choice, two time values and a
''' 12-character serial. Every handler follows the same pattern. It fills slots 2 and 3 of the
''' shared bDataSend1 buffer, passes a "code,value" string to ProcessDC806NormalCmd, and then sleeps
''' so the device has time to respond. Write handlers usually send the matching read code afterwards
''' and compare the reply with the controls, while read handlers copy the reply into the controls.
''' LabStatus shows the result in green or red. Nothing is sent while mSerial1 is closed, and
''' because bDataSend1 is shared, both slots must be set again before each command.
''' </summary>
Public Class FrmDriver
    Private Sub BtnWriteTry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes NumBoardID as the board number with code 0x00, then reads it back with code 0x01. Two
    ''' confirmations come first, and cancelling either one leaves the handler before anything is
    ''' sent.
    ''' </summary>
    Private Sub BtmWriteID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtmWriteID.Click
        ' Declaring aliData(6) gives indices 0 to 6, but each Read fills only the first six bytes,
        ' and the handlers use data from index 2 onward.
        Dim aliData(6) As Byte
        Dim Cmds As String

        If MsgBox("确定要写入吗？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        If InputBox("请输入yes来确定写入编号！") <> "yes" Then
            Exit Sub
        End If

        If mSerial1.IsOpen Then
            ' Discarding stale input ensures that the later Read returns only the reply to this
            ' exchange.
            mSerial1.DiscardInBuffer()

            ' The number goes both into slot 2 and into the command value, with 0xFF in slot 3.
            bDataSend1(2) = NumBoardID.Value
            bDataSend1(3) = &HFF
            Cmds = "&h00," & NumBoardID.Value  '写入编号
            ProcessDC806NormalCmd(Cmds)
            ' The pause lets the device finish the write before the read-back command is sent.
            System.Threading.Thread.Sleep(100)

            ' Read requests use 1 and 0xFF in the two slots, both here and in every other read.
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            Cmds = "&h01,1"   '读取编号
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                ' Only TimeoutException is caught, which happens when no bytes arrive within the
                ' port's ReadTimeout. The catch reports a failure and leaves the handler.
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，写入编号失败"
                Exit Sub
            End Try
            ' Success needs reply byte 2 to equal the entered number. For example, with 5 entered,
            ' a reply of {x, x, 5, …} turns the status green.
            If NumBoardID.Value = aliData(2) Then
                LabStatus.ForeColor = Color.Green
                LabStatus.Text = "写入编号成功"
            Else
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "写入编号失败"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the board number with code 0x01 and waits 500 ms instead of the usual 100 ms before
    ''' reading the reply.
    ''' </summary>
    Private Sub BtnReadID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadID.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        If mSerial1.IsOpen Then
            mSerial1.DiscardInBuffer()

            bDataSend1(2) = 1
            bDataSend1(3) = &HFF

            Cmds = "&h01,1"   '读取编号
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(500)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，失败!"
                Exit Sub
            End Try
            ' A reply of zero is rejected with a message box, and NumBoardID keeps its old value.
            If aliData(2) > 0 Then
                NumBoardID.Value = aliData(2)
                LabStatus.ForeColor = Color.Green
                LabStatus.Text = "读取编号成功"
            Else
                MsgBox("0被读到，编号不能为0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends the customer ID five times with code 0x04, then writes the trial flag with code 0xAE
    ''' and reads it back with code 0xAF. The status turns green only when reply byte 2 is 0.
    ''' </summary>
    Private Sub BtnWriteTry_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteTry.Click
        Dim aliData(6) As Byte
        Dim i As Integer
        Dim Cmds As String
        Dim RegTry As Byte
        If mSerial1.IsOpen Then
            For i = 0 To 4
                mSerial1.DiscardInBuffer()
                ' The 16-bit ID is split into a high byte in slot 2 and a low byte in slot 3. For
                ' example, 1000 (0x03E8) gives 3 and 232.
                bDataSend1(2) = NumCustomID.Value >> 8     '写入顾客id
                bDataSend1(3) = NumCustomID.Value And &HFF
                Cmds = "&h04,1"
                ProcessDC806NormalCmd(Cmds)
                System.Threading.Thread.Sleep(100)
            Next

            mSerial1.DiscardInBuffer()
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            ' A checked box writes 0, and an unchecked box writes 1.
            If CheTry.Checked = False Then
                RegTry = 1
            Else
                RegTry = 0
            End If
            Cmds = "&hAE," & RegTry  '写入试用
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            Cmds = "&hAF,1"   '读取试用
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，写入试用失败"
                Exit Sub
            End Try
            If 0 = aliData(2) Then
                LabStatus.ForeColor = Color.Green
                LabStatus.Text = "写入试用成功"
            Else
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "写入试用失败"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the splice state with code 0x1A and verifies it with code 0x1B by comparing reply
    ''' byte 2 with the value written.
    ''' </summary>
    Private Sub BtnWriteSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteSplit.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        Dim RegSplit As Byte
        If mSerial1.IsOpen Then
            mSerial1.DiscardInBuffer()
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            ' Index 0 writes 0xAA, and any other index writes 0.
            If ComSplit.SelectedIndex = 0 Then   '0支持，其他不支持
                RegSplit = &HAA
            Else
                RegSplit = 0
            End If
            Cmds = "&h1A," & RegSplit  '写入拼接状态
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            Cmds = "&h1B,1"   '读取拼接状态
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，写入拼接状态失败"
                Exit Sub
            End Try
            If RegSplit = aliData(2) Then
                LabStatus.ForeColor = Color.Green
                LabStatus.Text = "写入拼接状态成功"
            Else
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "写入拼接状态失败"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the splice state with code 0x1B. A reply byte of 0xAA selects index 0, and any other
    ''' byte selects index 1. Both cases count as a successful read.
    ''' </summary>
    Private Sub BtnReadSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadSplit.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        If mSerial1.IsOpen Then

            mSerial1.DiscardInBuffer()
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF

            Cmds = "&h1B,1"   '读取拼接状态
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，读取拼接状态失败"
                Exit Sub
            End Try
            LabStatus.ForeColor = Color.Green
            If &HAA = aliData(2) Then
                ComSplit.SelectedIndex = 0
                LabStatus.Text = "读取拼接状态成功"
            Else
                ComSplit.SelectedIndex = 1
                LabStatus.Text = "读取拼接状态成功"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends code 0xD7 with 0 for index 0 and 1 for any other index. There is no pause, read-back
    ''' or status update afterwards.
    ''' </summary>
    Private Sub BtnWriteCruise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteCruise.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        If mSerial1.IsOpen Then
            mSerial1.DiscardInBuffer()
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            Cmds = "&hD7,"  '写入漫游
            If ComCruise.SelectedIndex = 0 Then
                Cmds = Cmds & "0"
            Else
                Cmds = Cmds & "1"
            End If
            ProcessDC806NormalCmd(Cmds)
        End If
    End Sub

    ''' <summary>
    ''' Writes NumCustomID with code 0x02, with the high byte in slot 2 and the low byte in slot 3,
    ''' then reads it with code 0x03 and rebuilds the 16-bit value to compare.
    ''' </summary>
    Private Sub BtnWriteCustomID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteCustomID.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        If mSerial1.IsOpen Then
            mSerial1.DiscardInBuffer()

            bDataSend1(2) = NumCustomID.Value >> 8
            bDataSend1(3) = NumCustomID.Value And &HFF
            Cmds = "&h02,1" '写入顾客ID
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            bDataSend1(2) = 1
            bDataSend1(3) = &HFF

            Cmds = "&h03,1"  '读取顾客ID
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，写入顾客编号失败"
                Exit Sub
            End Try
            Dim idcode As Integer
            idcode = aliData(2)
            ' The reply's bytes 2 and 3 are combined high byte first. For example, 3 and 232 give
            ' (3 << 8) + 232 = 1000.
            idcode = (idcode << 8) + aliData(3)
            If NumCustomID.Value = idcode Then
                LabStatus.ForeColor = Color.Green
                LabStatus.Text = "写入顾客编号成功"
            Else
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "写入顾客编号失败"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads the customer ID with code 0x03 and rebuilds it from reply bytes 2 and 3. Setting
    ''' NumericUpDown.Value throws ArgumentOutOfRangeException when the result lies outside the
    ''' control's Minimum to Maximum range.
    ''' </summary>
    Private Sub BtnReadCustomID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadCustomID.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        If mSerial1.IsOpen Then
            Cmds = "&h03,1"  '读取顾客ID
            mSerial1.DiscardInBuffer()
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，读出顾客编号失败"
                Exit Sub
            End Try
            Dim idcode As Integer
            idcode = aliData(2)
            idcode = (idcode << 8) + aliData(3)
            NumCustomID.Value = idcode
            LabStatus.ForeColor = Color.Green
            LabStatus.Text = "读出顾客编号成功"
        End If

    End Sub

    ''' <summary>
    ''' First resends the customer ID five times with code 0x04. It then writes time 1 with code
    ''' 0x06, putting the 16-bit hour value in the two slots and the minute value in the command. It
    ''' reads the result with code 0x07 and needs both parts to match.
    ''' </summary>
    Private Sub BtnWriteTime1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteTime1.Click
        Dim aliData(6) As Byte
        Dim i As Integer
        Dim Cmds As String
        If mSerial1.IsOpen Then
            For i = 0 To 4
                mSerial1.DiscardInBuffer()
                bDataSend1(2) = NumCustomID.Value >> 8     '写入顾客id
                bDataSend1(3) = NumCustomID.Value And &HFF
                Cmds = "&h04,1"
                ProcessDC806NormalCmd(Cmds)
                System.Threading.Thread.Sleep(100)
            Next

            mSerial1.DiscardInBuffer()

            ' For example, an hour value of 300 (0x012C) is sent as 1 and 44.
            bDataSend1(2) = NumHour1.Value >> 8   '写入时长
            bDataSend1(3) = NumHour1.Value And &HFF
            ' CByte rounds a fractional Decimal and throws OverflowException outside 0 to 255,
            ' which would abort the handler after the ID commands were already sent.
            Cmds = "&h06," & CByte(NumMinute1.Value)  '写入时间1
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            Cmds = "&h07,1"  '读取时间1
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，写入时间1失败"
                Exit Sub
            End Try
            Dim iTime1 As Integer
            iTime1 = aliData(2)
            ' Reply bytes 2 and 3 hold the hour value, and byte 4 holds the minutes. The status is
            ' green only if all three match the controls.
            iTime1 = (iTime1 << 8) + aliData(3)
            If iTime1 = NumHour1.Value Then   '时间相同
                If aliData(4) = NumMinute1.Value Then
                    LabStatus.ForeColor = Color.Green
                    LabStatus.Text = "写入时间1成功"
                Else
                    LabStatus.ForeColor = Color.Red
                    LabStatus.Text = "写入时间1失败"
                End If
            Else
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "写入时间1失败"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads time 1 with code 0x07 into NumHour1 and NumMinute1.
    ''' </summary>
    Private Sub BtnReadTime1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadTime1.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        If mSerial1.IsOpen Then
            mSerial1.DiscardInBuffer()

            bDataSend1(2) = 1
            bDataSend1(3) = &HFF

            Cmds = "&h07,1"  '读取时间1
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，读取时间1失败"
                Exit Sub
            End Try
            Dim iTemp As Integer
            iTemp = aliData(2)
            iTemp = (iTemp << 8) + aliData(3)
            NumHour1.Value = iTemp
            ' The minute byte is capped at 60 before it is shown, so a reply of 75 appears as 60.
            If aliData(4) > 60 Then
                aliData(4) = 60
            End If
            NumMinute1.Value = aliData(4)
            LabStatus.ForeColor = Color.Green
            LabStatus.Text = "读取时间1成功"
        End If

    End Sub

    ''' <summary>
    ''' Works like BtnWriteTime1_Click, but uses codes 0x08 and 0x09 and the NumHour2 and NumMinute2
    ''' controls.
    ''' </summary>
    Private Sub BtnWriteTime2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteTime2.Click
        Dim aliData(6) As Byte
        Dim i As Integer
        Dim Cmds As String
        If mSerial1.IsOpen Then
            For i = 0 To 4
                mSerial1.DiscardInBuffer()
                bDataSend1(2) = NumCustomID.Value >> 8    '写入顾客id
                bDataSend1(3) = NumCustomID.Value And &HFF
                Cmds = "&h04,1"
                ProcessDC806NormalCmd(Cmds)
                System.Threading.Thread.Sleep(100)
            Next

            mSerial1.DiscardInBuffer()
            ' The hour value is split high byte first, as for time 1, and the minute value goes in
            ' the command.
            bDataSend1(2) = NumHour2.Value >> 8   '写入时长
            bDataSend1(3) = NumHour2.Value And &HFF
            Cmds = "&h08," & CByte(NumMinute2.Value)  '写入时间2
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            Cmds = "&h09,1"  '读取时间2
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，写入时间2失败"
                Exit Sub
            End Try
            Dim iTime1 As Integer
            iTime1 = aliData(2)
            iTime1 = (iTime1 << 8) + aliData(3)
            ' As for time 1, success needs bytes 2 and 3 to equal NumHour2 and byte 4 to equal
            ' NumMinute2.
            If iTime1 = NumHour2.Value Then   '时间相同
                If aliData(4) = NumMinute2.Value Then
                    LabStatus.ForeColor = Color.Green
                    LabStatus.Text = "写入时间2成功"
                Else
                    LabStatus.ForeColor = Color.Red
                    LabStatus.Text = "写入时间2失败"
                End If
            Else
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "写入时间2失败"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads time 2 with code 0x09. Hours come from bytes 2 and 3, and minutes from byte 4.
    ''' </summary>
    Private Sub BtnReadTime2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadTime2.Click
        Dim aliData(6) As Byte
        Dim Cmds As String
        If mSerial1.IsOpen Then
            mSerial1.DiscardInBuffer()
            Cmds = "&h09,1"  '读取时间2
            bDataSend1(2) = 1
            bDataSend1(3) = &HFF
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
            Try
                mSerial1.Read(aliData, 0, 6)
            Catch ex As TimeoutException
                LabStatus.ForeColor = Color.Red
                LabStatus.Text = "没有数据，读取时间2失败"
                Exit Sub
            End Try
            Dim iTemp As Integer
            iTemp = aliData(2)
            iTemp = (iTemp << 8) + aliData(3)
            NumHour2.Value = iTemp
            ' The same cap of 60 applies to the minutes, as for time 1.
            If aliData(4) > 60 Then
                aliData(4) = 60
            End If

            NumMinute2.Value = aliData(4)
            LabStatus.ForeColor = Color.Green
            LabStatus.Text = "读取时间2成功"
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without sending anything over the port.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Close()
    End Sub

    ''' <summary>
    ''' Sends the trimmed TxtSerial text as exactly 12 character codes in four commands, 0xE8 to
    ''' 0xEB, each carrying three characters. There is no pause before the first command and no
    ''' read-back afterwards.
    ''' </summary>
    Private Sub BtnWriteSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteSerial.Click
        Dim i As Integer
        Dim aliData(6) As Byte
        Dim Cmds As String
        Dim sTemp As String
        ' New Byte(12) has 13 elements, and only indices 0 to 11 are filled and sent.
        Dim idSource As Byte() = New Byte(12) {}
        If mSerial1.IsOpen Then
            sTemp = Trim(TxtSerial.Text)
            ' Shorter text is padded with the code for "0", and text of 12 characters or more
            ' keeps only its first 12.
            If (sTemp.Length < 12) Then
                For i = 0 To sTemp.Length - 1
                    idSource(i) = Asc(sTemp.Chars(i))
                Next
                ' The loop continues from where the previous loop left i. For "AB", i is 2, so
                ' indices 2 to 11 become "0". Empty text leaves i at 0, so all 12 become "0".
                For i = i To 11
                    idSource(i) = Asc("0")
                Next
            Else
                sTemp = Mid(sTemp, 1, 12)
                For i = 0 To 11
                    idSource(i) = Asc(sTemp.Chars(i))
                Next
            End If
            ' In each group, the first two characters go into slots 2 and 3 and the third goes
            ' into the command value. For "AB", the first group sends A and B in the slots and "0"
            ' in the command.
            Cmds = "&HE8," & idSource(2)   '第一组数据
            bDataSend1(2) = idSource(0)
            bDataSend1(3) = idSource(1)
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            Cmds = "&HE9," & idSource(5)   '第二组数据
            bDataSend1(2) = idSource(3)
            bDataSend1(3) = idSource(4)
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            Cmds = "&HEA," & idSource(8)   '第三组数据
            bDataSend1(2) = idSource(6)
            bDataSend1(3) = idSource(7)
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)

            ' The last group carries characters 9 and 10 in the slots and character 11 in the
            ' command.
            Cmds = "&HEB," & idSource(11)   '第四组数据
            bDataSend1(2) = idSource(9)
            bDataSend1(3) = idSource(10)
            ProcessDC806NormalCmd(Cmds)
            System.Threading.Thread.Sleep(100)
        End If

    End Sub
End Class
