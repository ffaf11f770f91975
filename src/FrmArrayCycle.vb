''' <summary>
''' Builds checksummed command frames for the mSerial2 port that configure a cycling table and its
''' timing for whichever of three arrays is checked, and saves or loads that table grid as a binary
''' file. Each sending handler fills the shared bDataSend2 buffer and does nothing when the port is
''' closed. Byte 0 is &amp;HFF, byte 1 the frame length, byte 2 the array ID and byte 3 the command,
''' followed by data and a final checksum byte. The save and open handlers share one file layout, so
''' their write and read order must stay in step.
''' </summary>
Public Class FrmArrayCycle

    Private Sub BtnSetTimeInternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetTimeInternal.Click
        Dim nCheck As Integer, I As Integer
        If (mSerial2.IsOpen) Then
            bDataSend2(0) = &HFF
            bDataSend2(1) = &H6
            ' The array ID comes from the first checked box, tested in the order AV, VGA, DVI.
            If (CheAVArray.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
            ElseIf (CheVGAArray.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(1).ArrayID
            ElseIf (CheDVIArray.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(2).ArrayID
            End If
            bDataSend2(3) = &HB  '设置轮切时间间隔命令
            bDataSend2(4) = IntTimeInternal.Value
            ' The checksum is the two's complement of the low byte of the sum, so all frame bytes
            ' add to 0 mod 256. For example, FF+06+01+0B+0A = 283, whose low byte is 27, giving a
            ' checksum of 229, and 283+229 = 512.
            nCheck = 0
            For I = 0 To 4
                nCheck += bDataSend2(I)
            Next
            nCheck = nCheck And &HFF
            If (nCheck > 0) Then
                nCheck = 256 - nCheck
            End If
            bDataSend2(5) = nCheck
            ' Sends exactly six bytes, which matches the length already stored in byte 1.
            WritePortByte(1, bDataSend2, 0, 6)
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnDownLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDownLoad.Click
        Dim nCh As Integer, nCheck As Integer, nValue As Integer, I As Integer
        ' The ID choice stops at the first checked box, but every checked box is tested here. Any
        ' checked array with a word-width input switches the whole frame to two-byte values.
        Dim bWord As Boolean = False
        If (CheAVArray.Checked) Then
            If (CurArray.ArrayInfo(0).ArrayInputWord) Then
                bWord = True
            End If
        End If
        If (CheVGAArray.Checked) Then
            If (CurArray.ArrayInfo(1).ArrayInputWord) Then
                bWord = True
            End If
        End If
        If (CheDVIArray.Checked) Then
            If (CurArray.ArrayInfo(2).ArrayInputWord) Then
                bWord = True
            End If
        End If
        If (mSerial2.IsOpen) Then
            bDataSend2(0) = &HFF
            ' The length byte fixes the layout. At 10, values fill bytes 5-6 and 7-8 and the
            ' checksum is at 9. At 8, values fill bytes 5 and 6 and the checksum is at 7.
            If (bWord) Then
                bDataSend2(1) = &HA
            Else
                bDataSend2(1) = &H8
            End If
            If (CheAVArray.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
            ElseIf (CheVGAArray.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(1).ArrayID
            ElseIf (CheDVIArray.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(2).ArrayID
            End If
            bDataSend2(3) = &H9 '设置轮切表命令
            ' Broadcast sends a single frame with &HF9 in the output byte. It uses only row 0's
            ' columns 1 and 2 and ignores column 0.
            If (CheBroadcast.Checked) Then
                bDataSend2(4) = &HF9
                nValue = DataGridViewX1.Rows(0).Cells(1).Value
                If (bWord) Then
                    ' Splits the value high byte first, so 300 becomes 1 and 44.
                    bDataSend2(5) = CByte(nValue >> 8)
                    bDataSend2(6) = CByte(nValue And &HFF)
                Else
                    bDataSend2(5) = CByte(nValue)
                End If
                nValue = DataGridViewX1.Rows(0).Cells(2).Value
                If (bWord) Then
                    bDataSend2(7) = nValue >> 8
                    bDataSend2(8) = nValue And &HFF
                Else
                    bDataSend2(6) = CByte(nValue)
                End If
                nCheck = 0
                ' The loop bound comes from the length byte, so the same code sums bytes 0-8 for
                ' word frames and 0-6 for byte frames, leaving the last slot for the checksum.
                For I = 0 To bDataSend2(1) - 2
                    nCheck += bDataSend2(I)
                Next I
                nCheck = nCheck And &HFF
                If (nCheck > 0) Then
                    nCheck = 256 - nCheck
                End If
                bDataSend2(bDataSend2(1) - 1) = nCheck
                WritePortByte(1, bDataSend2, 0, bDataSend2(1))
            Else
                ' Every output is checked before any frame goes out, so one bad row stops the
                ' download with nothing sent. The final grid row is skipped here and in the send
                ' loop.
                For nCh = 0 To DataGridViewX1.RowCount - 2
                    nValue = DataGridViewX1.Rows(nCh).Cells(0).Value
                    If (nValue < 0 Or nValue > 255) Then
                        MessageBox.Show("输出值必须在0到255之间")
                        Exit Sub
                    End If
                Next nCh
                ' The form stays disabled for the whole send loop, and Finally re-enables it even
                ' if a conversion or write throws.
                Me.Enabled = False
                Try
                    For nCh = 0 To DataGridViewX1.RowCount - 2
                        nValue = DataGridViewX1.Rows(nCh).Cells(0).Value
                        ' The grid columns allow up to 65535, so outputs were checked above to fit
                        ' CByte.
                        bDataSend2(4) = CByte(nValue)
                        nValue = DataGridViewX1.Rows(nCh).Cells(1).Value
                        If (bWord) Then
                            bDataSend2(5) = CByte(nValue >> 8)
                            bDataSend2(6) = CByte(nValue And &HFF)
                        Else
                            bDataSend2(5) = CByte(nValue)
                        End If
                        nValue = DataGridViewX1.Rows(nCh).Cells(2).Value
                        If (bWord) Then
                            bDataSend2(7) = nValue >> 8
                            bDataSend2(8) = nValue And &HFF
                        Else
                            bDataSend2(6) = CByte(nValue)
                        End If

                        nCheck = 0
                        For I = 0 To bDataSend2(1) - 2
                            nCheck += bDataSend2(I)
                        Next I
                        nCheck = nCheck And &HFF
                        If (nCheck > 0) Then
                            nCheck = 256 - nCheck
                        End If
                        bDataSend2(bDataSend2(1) - 1) = nCheck
                        WritePortByte(1, bDataSend2, 0, bDataSend2(1))
                        ' A pause of 500 ms separates frames, and DoEvents keeps the window
                        ' repainting, so a 10-row table takes about five seconds.
                        Threading.Thread.Sleep(500)
                        My.Application.DoEvents()
                    Next nCh
                Finally
                    Me.Enabled = True
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends two frames one second apart: a six-byte frame carrying the gap value, then a
    ''' seven-byte frame carrying the minimum and maximum scenes. The second frame reuses bytes 0
    ''' and 2 from the first.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim nCheck As Integer, I As Integer
        If (mSerial2.IsOpen) Then
            bDataSend2(0) = &HFF
            bDataSend2(1) = &H6
            If (CheAVArray2.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
            ElseIf (CheVGAArray2.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(1).ArrayID
            ElseIf (CheDVIArray2.Checked) Then
                bDataSend2(2) = CurArray.ArrayInfo(2).ArrayID
            End If
            bDataSend2(3) = &H8  '设置轮切时间间隔命令
            bDataSend2(4) = IntSceneGap.Value
            nCheck = 0
            For I = 0 To 4
                nCheck += bDataSend2(I)
            Next
            nCheck = nCheck And &HFF
            If (nCheck > 0) Then
                nCheck = 256 - nCheck
            End If
            bDataSend2(5) = nCheck
            WritePortByte(1, bDataSend2, 0, 6)
            System.Threading.Thread.Sleep(1000)
            ' Rewriting the length and command turns the buffer into a seven-byte frame, with its
            ' checksum summed over bytes 0-5 and stored at 6.
            bDataSend2(1) = &H7
            bDataSend2(3) = &H6
            bDataSend2(4) = IntMinScene.Value
            bDataSend2(5) = IntMaxScene.Value
            nCheck = 0
            For I = 0 To 5
                nCheck += bDataSend2(I)
            Next
            nCheck = nCheck And &HFF
            If (nCheck > 0) Then
                nCheck = 256 - nCheck
            End If
            bDataSend2(6) = nCheck
            WritePortByte(1, bDataSend2, 0, 7)
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim BinaryWriter As System.IO.BinaryWriter
        Dim nRow As Integer, I As Integer, bCheck As Boolean, nValue As Integer
        SaveCycleDialog.InitialDirectory = Application.StartupPath & "\Cycle"
        SaveCycleDialog.Filter = "轮切文件|*.cye"
        If (SaveCycleDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            ' The file layout is a Boolean broadcast flag, an Int32 row count, then three Int32
            ' cells per row.
            BinaryWriter = New System.IO.BinaryWriter(System.IO.File.Open(SaveCycleDialog.FileName, System.IO.FileMode.OpenOrCreate))
            bCheck = CheBroadcast.Checked
            BinaryWriter.Write(bCheck)
            ' The count covers every grid row, including the last one that the download loop
            ' leaves out.
            BinaryWriter.Write(DataGridViewX1.RowCount)
            For nRow = 0 To DataGridViewX1.RowCount - 1
                nValue = DataGridViewX1.Rows(nRow).Cells(0).Value
                BinaryWriter.Write(nValue)
                nValue = DataGridViewX1.Rows(nRow).Cells(1).Value
                BinaryWriter.Write(nValue)
                nValue = DataGridViewX1.Rows(nRow).Cells(2).Value
                BinaryWriter.Write(nValue)
            Next
            BinaryWriter.Close()
        End If
    End Sub

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        Dim nRow As Integer, nValue As Integer, bCheck As Boolean
        OpenCycleDialog.InitialDirectory = Application.StartupPath & "\Cycle"
        OpenCycleDialog.Filter = "轮切文件|*.cye"
        If (OpenCycleDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            ' Reads fields in exactly the order BtnSave_Click writes them. Using closes the stream
            ' even when a read fails partway.
            Using BinaryReader As New System.IO.BinaryReader(System.IO.File.Open(OpenCycleDialog.FileName, System.IO.FileMode.Open))
                bCheck = BinaryReader.ReadBoolean()
                CheBroadcast.Checked = bCheck
                nValue = BinaryReader.ReadInt32()
                ' Setting RowCount from the file first makes sure each indexed row exists before
                ' its cells are filled.
                DataGridViewX1.RowCount = nValue
                For nRow = 0 To nValue - 1
                    DataGridViewX1.Rows(nRow).Cells(0).Value = BinaryReader.ReadInt32
                    DataGridViewX1.Rows(nRow).Cells(1).Value = BinaryReader.ReadInt32
                    DataGridViewX1.Rows(nRow).Cells(2).Value = BinaryReader.ReadInt32
                Next
                BinaryReader.Close()
            End Using
        End If
    End Sub
End Class
