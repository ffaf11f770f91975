''' <summary>
''' Lets the user build, edit, open and save a scene as an ordered list of commands, with each
''' command held as one text line in ListCmd. A line has six space-separated hex fields (type, code,
''' start, end, parameter, delay), then "    //" and the command's caption. BtnAddCmd and
''' BtnModifyCmd build such lines from the input controls, and SetScene parses a line back into the
''' shared mTempScene. Selecting a line loads its fields back into the controls unless bFrmCmd is
''' set, and the handler clears that flag once it has been used. Scene files are read and written
''' through classScene.
''' </summary>
Public Class FrmScene
    ''' <summary>
    ''' When True, the next ListCmd selection change is ignored, so a change the form makes itself
    ''' does not reload the input controls; the handler resets it to False.
    ''' </summary>
    Dim bFrmCmd As Boolean
    ''' <summary>
    ''' Scratch record that SetScene fills; saving and selection read it straight after each call.
    ''' </summary>
    Dim mTempScene As strScene

    Const CMD_POWER As Byte = &H10
    Const CMD_SPLIT As Byte = &H20
    Const CMD_SOURCE As Byte = &H22
    Const CMD_SCENE As Byte = &HD9

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        OpenSceneFile.InitialDirectory = Application.StartupPath + "\Scene"
        If OpenSceneFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim TempScene As classScene
            Dim strCmd As String

            TempScene = New classScene
            TempScene.LoadScene(OpenSceneFile.FileName)
            For i As Integer = 0 To TempScene.CommandCount - 1
                ' Hex does not pad, so a value of 0 is written as "0"; SetScene accepts that form.
                strCmd = Hex(TempScene.CmdArray(i).CmdType) + " " + Hex(TempScene.CmdArray(i).CmdCode) + " " + _
                            Hex(TempScene.CmdArray(i).StartPos) + " " + Hex(TempScene.CmdArray(i).EndPos) + " " + _
                            Hex(TempScene.CmdArray(i).CmdPara) + " " + Hex(TempScene.CmdArray(i).CmdDelay)
                ' Types 0 to 2 use the caption at the same ComCmd index; other types are labelled
                ' by their command code, and an unknown code gets no caption.
                If TempScene.CmdArray(i).CmdType < 3 Then
                    strCmd = strCmd + "    //" & ComCmd.Items(TempScene.CmdArray(i).CmdType)
                ElseIf TempScene.CmdArray(i).CmdCode = CMD_POWER Then
                    strCmd = strCmd + "    //" & ComCmd.Items(3)
                ElseIf TempScene.CmdArray(i).CmdCode = CMD_SOURCE Then
                    strCmd = strCmd + "    //" & ComCmd.Items(4)
                ElseIf TempScene.CmdArray(i).CmdCode = CMD_SPLIT Then
                    strCmd = strCmd + "    //" & ComCmd.Items(5)
                ElseIf TempScene.CmdArray(i).CmdCode = CMD_SCENE Then
                    strCmd = strCmd + "    //" & ComCmd.Items(6)
                End If
                ListCmd.Items.Add(strCmd)
            Next
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ListCmd.Items.Count > 0 Then
            Dim TempScene As classScene

            TempScene = New classScene
            ' The count is set before the loop writes CmdArray(0 .. Count-1).
            TempScene.CommandCount = ListCmd.Items.Count
            SaveSceneFile.InitialDirectory = Application.StartupPath + "\Scene"
            If SaveSceneFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                For i As Integer = 0 To ListCmd.Items.Count - 1
                    ' SetScene overwrites mTempScene, which is copied into the array before the
                    ' next line is parsed.
                    SetScene(ListCmd.Items(i))
                    TempScene.CmdArray(i) = mTempScene
                Next
                TempScene.SaveScene(SaveSceneFile.FileName)
            End If
            ' The main form's scene list is refreshed even if the save dialog was cancelled.
            FrmMain.LoadSceneFiles()
        End If
    End Sub
    Private Sub FrmScene_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the list so the next time the form opens it starts with an empty scene.
        ListCmd.Items.Clear()
    End Sub
    Private Sub FrmScene_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting the index also raises ComCmd_SelectedIndexChanged, which sets the captions for
        ' the first command type.
        ComCmd.SelectedIndex = 0
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub BtnAddCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddCmd.Click
        Dim strCmd As String

        strCmd = ""
        ' Indices 0 to 2 encode the index itself as the type with code 00; indices 3 to 6 all use
        ' type 03 with the codes CMD_POWER, CMD_SOURCE, CMD_SPLIT and CMD_SCENE, in that order.
        ' The selection handler reverses this mapping.
        If ComCmd.SelectedIndex < 3 Then
            strCmd = Hex(ComCmd.SelectedIndex) + " 00 "
        ElseIf ComCmd.SelectedIndex = 3 Then
            strCmd = "03 10 "
        ElseIf ComCmd.SelectedIndex = 4 Then
            strCmd = "03 22 "
        ElseIf ComCmd.SelectedIndex = 5 Then
            strCmd = "03 20 "
        ElseIf ComCmd.SelectedIndex = 6 Then
            strCmd = "03 D9 "
        End If
        strCmd = strCmd + Hex(NumStart.Value) + " " + Hex(NumEnd.Value) + " " + _
                          Hex(NumParameter.Value) + " " + Hex(NumDelay.Value)
        strCmd = strCmd + "    //" + ComCmd.Text

        ' The flag stops the selection set two lines below from reloading the controls with the
        ' values that were just entered.
        bFrmCmd = True
        ListCmd.Items.Add(strCmd)
        ListCmd.SelectedIndex = ListCmd.Items.Count - 1
    End Sub
    Private Sub BtnModifyCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifyCmd.Click
        Dim strCmd As String

        ' Nothing is changed unless a line is selected.
        If ListCmd.SelectedIndex >= 0 Then
            strCmd = ""
            If ComCmd.SelectedIndex < 3 Then
                strCmd = Hex(ComCmd.SelectedIndex) + " 00 "
            ElseIf ComCmd.SelectedIndex = 3 Then
                strCmd = "03 10 "
            ElseIf ComCmd.SelectedIndex = 4 Then
                strCmd = "03 22 "
            ElseIf ComCmd.SelectedIndex = 5 Then
                strCmd = "03 20 "
            ElseIf ComCmd.SelectedIndex = 6 Then
                strCmd = "03 D9 "
            End If
            strCmd = strCmd + Hex(NumStart.Value) + " " + Hex(NumEnd.Value) + " " + _
                              Hex(NumParameter.Value) + " " + Hex(NumDelay.Value)
            strCmd = strCmd + "    //" + ComCmd.Text

            bFrmCmd = True
            ListCmd.Items(ListCmd.SelectedIndex) = strCmd
            ' The flag is reset here, in case replacing the item did not trigger the handler that
            ' would otherwise clear it.
            bFrmCmd = False
        End If
    End Sub
    Private Sub BtnDelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelCmd.Click
        Dim iIndex As Integer

        iIndex = ListCmd.SelectedIndex
        If iIndex >= 0 Then
            ' Removing the selected item can change the selection, so the flag is set before the
            ' removal and set again before the new selection.
            bFrmCmd = True
            ListCmd.Items.RemoveAt(ListCmd.SelectedIndex)
            If ListCmd.Items.Count > 0 Then
                ' Keeps the same position and falls back to the last item. For example, with 3
                ' items and index 2 deleted, 2 items remain and index 1 is selected.
                If iIndex >= ListCmd.Items.Count Then
                    iIndex = ListCmd.Items.Count - 1
                End If
                bFrmCmd = True
                ListCmd.SelectedIndex = iIndex
            End If
        End If
    End Sub
    Private Sub ListCmd_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListCmd.SelectedIndexChanged
        If bFrmCmd Then
            bFrmCmd = False
        Else
            ' If the text has no "//", SetScene changes nothing, and the controls get the previous
            ' command's values.
            SetScene(ListCmd.Text)
            NumStart.Value = mTempScene.StartPos
            NumEnd.Value = mTempScene.EndPos
            NumParameter.Value = mTempScene.CmdPara
            NumDelay.Value = mTempScene.CmdDelay
            ' For DC806Command, the combo index comes from the code (10→3, 22→4, 20→5, D9→6); for
            ' other types, the type is used directly as the index.
            If mTempScene.CmdType = enumSceneCmdType.DC806Command Then
                If mTempScene.CmdCode = CMD_POWER Then
                    ComCmd.SelectedIndex = 3
                ElseIf mTempScene.CmdCode = CMD_SPLIT Then
                    ComCmd.SelectedIndex = 5
                ElseIf mTempScene.CmdCode = CMD_SOURCE Then
                    ComCmd.SelectedIndex = 4
                ElseIf mTempScene.CmdCode = CMD_SCENE Then
                    ComCmd.SelectedIndex = 6
                End If
            Else
                ComCmd.SelectedIndex = mTempScene.CmdType
            End If
        End If
    End Sub
    Private Sub SetScene(ByVal strCmd As String)
        Dim strTemp As String
        Dim iIndex As Integer
        Dim iTemp As Integer

        ' Only the part before "//" is parsed. The first five fields are each cut off at the next
        ' space, and whatever is left after the fifth space is the delay.
        iIndex = InStr(strCmd, "//", CompareMethod.Text)
        If iIndex > 0 Then
            strCmd = Trim(Mid(strCmd, 1, iIndex - 1))
            iIndex = InStr(strCmd, " ", CompareMethod.Binary)
            strTemp = Mid(strCmd, 1, iIndex - 1)
            ' Prefixing "&H" makes the implicit string-to-Integer conversion read the text as hex.
            ' For example, "3 D9 1 4 0 A" gives type 3, code 217, start 1, end 4, parameter 0 and
            ' delay 10.
            iTemp = "&H" + strTemp
            mTempScene.CmdType = iTemp
            strCmd = Mid(strCmd, iIndex + 1)
            iIndex = InStr(strCmd, " ", CompareMethod.Binary)
            strTemp = Mid(strCmd, 1, iIndex - 1)
            mTempScene.CmdCode = "&H" + strTemp
            strCmd = Mid(strCmd, iIndex + 1)
            iIndex = InStr(strCmd, " ", CompareMethod.Binary)
            strTemp = Mid(strCmd, 1, iIndex - 1)
            iTemp = "&H" + strTemp
            mTempScene.StartPos = iTemp
            strCmd = Mid(strCmd, iIndex + 1)
            iIndex = InStr(strCmd, " ", CompareMethod.Binary)
            strTemp = Mid(strCmd, 1, iIndex - 1)
            iTemp = "&H" + strTemp
            mTempScene.EndPos = iTemp
            strCmd = Mid(strCmd, iIndex + 1)
            iIndex = InStr(strCmd, " ", CompareMethod.Binary)
            strTemp = Mid(strCmd, 1, iIndex - 1)
            iTemp = "&H" + strTemp
            mTempScene.CmdPara = iTemp
            strCmd = Mid(strCmd, iIndex + 1)
            strTemp = Trim(strCmd)
            iTemp = "&H" + strTemp
            mTempScene.CmdDelay = iTemp
        End If
    End Sub

    Private Sub ComCmd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComCmd.SelectedIndexChanged
        ' Indices below 3 get one set of captions for the start, end and parameter fields, and
        ' commands of type 03 get the other set.
        If ComCmd.SelectedIndex < 3 Then
            LabStart.Text = "矩阵输出开始："
            LabEnd.Text = "矩阵输出结束："
            LabParameter.Text = "矩阵输入："
        Else
            LabStart.Text = "起始屏幕："
            LabEnd.Text = "结束屏幕："
            LabParameter.Text = "命令参数："
        End If
    End Sub
End Class
