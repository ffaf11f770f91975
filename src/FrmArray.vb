''' <summary>
''' Edits one matrix definition held in slot 3 of the shared CurArray.ArrayInfo, moving it between
''' this form's controls and a file. Saving copies every control into that slot and then calls
''' CurArray.SaveArray. Opening calls CurArray.LoadArray first and then copies the slot back into
''' the controls, so the slot is the only link between file and form. Load gives the three combo
''' boxes a starting selection. The write-ID button sends the current ID on serial port 1 as a short
''' framed command ending in a one-byte sum.
''' </summary>
Public Class FrmArray
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Both file dialogs start in the Array folder beside the executable; cancelling
            ' returns before the slot or any file is touched.
            SaveArrayFile.InitialDirectory = Application.StartupPath & "\Array"
            If SaveArrayFile.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' Every field is filled before SaveArray runs, because SaveArray writes from this slot
            ' rather than from the controls; names, scene names and command strings are trimmed of
            ' surrounding spaces first.
            With CurArray.ArrayInfo(3)
                .ArrayType = comArrayType.SelectedIndex
                .ArrayName = Trim(txtArrayName.Text)
                .ArrayInput = numArrayInput.Value
                .ArrayOutput = numArrayOutput.Value
                .ArrayInputAnd = NumInputAnd.Value
                .ArrayOutputAnd = NumOutputAnd.Value
                .ArrayInputBit = CheInputBit.Checked
                .ArrayInOutBCD = CheSplitNum.Checked
                .ArrayOutputBit = CheOutputBit.Checked
                .ArrayOutputStart = CheOutputStart.Checked
                .ArrayInputStart = CheInputStart.Checked
                .ArrayInputRedirect = CheRedirect.Checked
                .ArrayFixCSSum = CheCSSum.Checked
                .ArrayCSMethod = ComCSCalculate.SelectedIndex
                .ArrayID = numArrayID.Value
                .ArrayCommandType = comCommandType.SelectedIndex
                .ArrayFixSize = cheFixSize.Checked
                .ArraySwithDelay = numSwitchDelay.Value
                .ArraySwitchCmd2 = Trim(txtStartData.Text)
                .ArraySplitCmd2 = Trim(txtStopData.Text)
                .ArraySwitchCmd = Trim(txtSwitchCmd.Text)
                .ArraySplitCmd = Trim(txtSplitCmd.Text)
                .ArrayCSStartBit = NumCSStart.Value
                .ArrayCSStart = CheCSStart.Checked
                .ArrayCSEndBit = NumCSEnd.Value
                .ArrayCSCalValue = NumCSCal.Value
                .ArrayCSSum = NumCSSum.Value
                .ArrayLengthStart = NumLengthStart.Value
                .ArrayLengthEnd = NumLengthEnd.Value
                .ArrayDefinedBySystem = CheSwitchBySystem.Checked
                .ArrayCSWord = CheCRCWord.Checked
                .ArrayLoadScene = Trim(TxtLoadScene.Text)
                .ArraySaveScene = Trim(TxtSaveScene.Text)
                .ArrayInputOutputWordAnd = CheInputOutputWordAnd.Checked
            End With
            CurArray.SaveArray(SaveArrayFile.FileName)
        Catch ex As Exception
            ' Any failure while copying values or writing the file is shown with a hint to start
            ' from an existing matrix file and the Help document.
            MsgBox(ex.Message & ".您可以参考已有的矩阵文件来新建自己的矩阵文件，详细请参考Help文档")
        End Try
    End Sub

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        Try
            OpenArrayFile.InitialDirectory = Application.StartupPath & "\Array"
            If OpenArrayFile.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' LoadArray runs before the copy so the controls show the file's values; a
            ' SelectedIndex or NumericUpDown Value outside that control's range throws, which
            ' stops the copy partway and leaves the controls already set holding the new values.
            CurArray.LoadArray(OpenArrayFile.FileName)
            With CurArray.ArrayInfo(3)
                comArrayType.SelectedIndex = .ArrayType
                txtArrayName.Text = .ArrayName
                numArrayInput.Value = .ArrayInput
                numArrayOutput.Value = .ArrayOutput
                NumInputAnd.Value = .ArrayInputAnd
                NumOutputAnd.Value = .ArrayOutputAnd
                CheInputBit.Checked = .ArrayInputBit
                CheOutputBit.Checked = .ArrayOutputBit
                CheInputStart.Checked = .ArrayInputStart
                CheOutputStart.Checked = .ArrayOutputStart
                CheSplitNum.Checked = .ArrayInOutBCD
                CheRedirect.Checked = .ArrayInputRedirect
                CheCSSum.Checked = .ArrayFixCSSum
                CheCRCWord.Checked = .ArrayCSWord
                CheCSStart.Checked = .ArrayCSStart
                CheInputOutputWordAnd.Checked = .ArrayInputOutputWordAnd
                numArrayID.Value = .ArrayID
                ComCSCalculate.SelectedIndex = .ArrayCSMethod
                comCommandType.SelectedIndex = .ArrayCommandType
                cheFixSize.Checked = .ArrayFixSize
                numSwitchDelay.Value = .ArraySwithDelay
                txtStartData.Text = .ArraySwitchCmd2
                txtStopData.Text = .ArraySplitCmd2
                txtSwitchCmd.Text = .ArraySwitchCmd
                txtSplitCmd.Text = .ArraySplitCmd
                NumCSStart.Value = .ArrayCSStartBit
                NumCSEnd.Value = .ArrayCSEndBit
                NumCSCal.Value = .ArrayCSCalValue
                NumCSSum.Value = .ArrayCSSum
                NumLengthStart.Value = .ArrayLengthStart
                NumLengthEnd.Value = .ArrayLengthEnd
                CheSwitchBySystem.Checked = .ArrayDefinedBySystem
                TxtSaveScene.Text = .ArraySaveScene
                TxtLoadScene.Text = .ArrayLoadScene
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FrmArray_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' These give each combo box a selection; without one, SelectedIndex is -1 and Save would
        ' store -1 into the type, command-type and checksum-method fields.
        Me.comArrayType.SelectedIndex = 0
        Me.comCommandType.SelectedIndex = 0
        Me.ComCSCalculate.SelectedIndex = 0
    End Sub

    Private Sub BtnWriteID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteID.Click
        ' The frame is 0xFF, 0x07, 0, 1, 0, the ID, then the checksum in byte 6.
        Dim TmpBYtes(7) As Byte
        Dim i, Tmpsum As Integer
        TmpBYtes(0) = &HFF
        TmpBYtes(1) = &H7 '定义
        TmpBYtes(2) = 0
        TmpBYtes(3) = 1
        TmpBYtes(4) = 0
        TmpBYtes(5) = CByte(numArrayID.Value)
        Tmpsum = 0
        ' The checksum is the sum of bytes 0 to 5, masked to its low byte; for ID 5 that is
        ' 255+7+0+1+0+5 = 268, and 268 And &HFF = 12 (&H0C).
        For i = 0 To 5
            Tmpsum = Tmpsum + TmpBYtes(i)
        Next i
        Tmpsum = Tmpsum And &HFF
        TmpBYtes(6) = CByte(Tmpsum)
        ' Port 1, offset 0 and count 7 send bytes 0 through 6, which is the whole frame including
        ' the checksum.
        WritePortByte(1, TmpBYtes, 0, 7) '写串口
    End Sub

    Private Sub tabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabPage1.Click

    End Sub
End Class
