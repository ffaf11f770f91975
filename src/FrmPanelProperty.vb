''' <summary>
''' Lists each group as a tree of its screens and edits the selected screen's settings directly in
''' CurPanel.mPanels as the controls change. Clicking a screen node copies that panel's values into
''' the controls, and the bClick flag keeps that copying from being taken as user edits. OK saves
''' the panels and calls the main form's InitParameter. Cancel after edits reloads the saved panels
''' to drop the changes.
''' </summary>
Public Class FrmPanelProperty
  ''' <summary>
  ''' Set by any edit made through this form; Cancel asks for confirmation only when it is set.
  ''' </summary>
  Dim bModify As Boolean
  ''' <summary>
  ''' True only while a node click fills the controls, so the change handler ignores those
  ''' programmatic value changes.
  ''' </summary>
  Dim bClick As Boolean
  Private Sub FrmPanelProperty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    treeGroup.Nodes.Clear()
    For i As Integer = 0 To CurGroup.GroupCount - 1
      Dim root As TreeNode = treeGroup.Nodes.Add("组" & i)
      ' Node keys are global panel indexes: the group's starting count plus j. For example, a
      ' start of 4 with j = 0 gives key "4" and the one-based text "5号屏".
      Dim Num As Integer = CurGroup.GetPanelCount(i)
      ' A group holds CountX times CountY panels, so a 2 by 3 group yields six child nodes.
      For j As Integer = 0 To CurGroup.mGroup(i).CountX * CurGroup.mGroup(i).CountY - 1
        root.Nodes.Add(CStr(Num + j), Num + j + 1 & "号屏")
      Next
    Next
  End Sub

  Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
    If bModify Then
      If MsgBox("确定要不保存退出吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "确认") = MsgBoxResult.Yes Then
        CurPanel.LoadPanel() ' drops the edits: the saved panels stand again
        Me.Close()
      End If
    Else
      Me.Close()
    End If
  End Sub

  Private Sub numPanelID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPanelID.ValueChanged, NumAVArrayInput.ValueChanged, numAVSplit.ValueChanged, NumVGAAarrayInput.ValueChanged, numVGASplit.ValueChanged, NumDVIArrayInput.ValueChanged, numDVISplit.ValueChanged, numHorSplit.ValueChanged, numVerSplit.ValueChanged, TxtDescription.TextChanged
    If Not bClick Then
      If treeGroup.SelectedNode Is Nothing Then
        Return
      End If
      Dim n As TreeNode = treeGroup.SelectedNode
      ' Only level-1 nodes are panels; group roots at level 0 are ignored.
      If n.Level = 1 Then
        ' The node's Name holds the mPanels index assigned at load.
        Dim Index As Integer = CInt(n.Name)
        With CurPanel.mPanels(Index)
          .ID = Convert.ToInt32(numPanelID.Value)
          .AVInput = Convert.ToInt32(NumAVArrayInput.Value)
          .AVSplit = Convert.ToInt32(numAVSplit.Value)
          .VGAInput = Convert.ToInt32(NumVGAAarrayInput.Value)
          .VGASplit = Convert.ToInt32(numVGASplit.Value)
          .DVIInput = Convert.ToInt32(NumDVIArrayInput.Value)
          .DVISplit = Convert.ToInt32(numDVISplit.Value)
          .Description = TxtDescription.Text
          .HorSplit = Convert.ToInt32(numHorSplit.Value)
          .VerSplit = Convert.ToInt32(numVerSplit.Value)
          bModify = True
        End With
      End If
    End If
  End Sub


  Private Sub treeGroup_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treeGroup.NodeMouseClick
    bClick = True
    Dim n As TreeNode = e.Node
    If n.Level = 1 Then
      Dim Index As Integer = CInt(n.Name)
      With CurPanel.mPanels(Index)
        Me.numPanelID.Value = .ID
        Me.NumAVArrayInput.Value = .AVInput
        Me.numAVSplit.Value = .AVSplit
        Me.NumVGAAarrayInput.Value = .VGAInput
        Me.numVGASplit.Value = .VGASplit
        Me.NumDVIArrayInput.Value = .DVIInput
        Me.numDVISplit.Value = .DVISplit
        Me.numHorSplit.Value = .HorSplit
        Me.numVerSplit.Value = .VerSplit
        Me.TxtDescription.Text = .Description
        ' This value is filled here, but the change handler never writes it back; only Button1
        ' applies it.
        Me.NumDVICastOutput.Value = .DVIOutput
      End With
    End If
    bClick = False
  End Sub

  Private Sub FrmPanelProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
  End Sub

  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
    CurPanel.SavePanel()
    My.Forms.FrmMain.InitParameter(True)
    Me.Close()
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    If treeGroup.SelectedNode Is Nothing Then
      Return
    End If
    Dim n As TreeNode = treeGroup.SelectedNode
    If n.Level = 1 Then
      Dim Index As Integer = CInt(n.Name)
      ' Stores the output on the panel and sends it right away through OutputCast, before any OK
      ' save.
      CurPanel.mPanels(Index).DVIOutput = Convert.ToInt32(NumDVICastOutput.Value)
      bModify = True
      CurPanel.OutputCast(Index, Convert.ToInt32(NumDVICastOutput.Value))
    End If
  End Sub
End Class
