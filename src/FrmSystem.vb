' Edits shared system settings held in CurSystem, plus which command entries are shown, which come
' from this form's own classDisplay instance. Load copies every setting into the controls, and OK
' copies them back and calls the save methods of both objects. Cancel closes without writing
' anything, so edits made in the controls are dropped.
Imports System.Net.IPAddress
Partial Public Class FrmSystem
    Dim CurDisplay As New classDisplay
    Private Sub FrmSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheLogin.Checked = CurSystem.LoginIn
        If CurSystem.WorkMode = enumWorkMode.AsSingle Then RadSingle.Checked = True _
        Else If CurSystem.WorkMode = enumWorkMode.AsClient Then RadClient.Checked = True _
        Else RadServer.Checked = True

        If CurSystem.ControlMode = enumRemoteControlMode.AsMessage Then RadMessage.Checked = True _
        Else If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then RadTCPIP.Checked = True _
        Else RadUDP.Checked = True

        TxtIPAddress.Text = CurSystem.IPAddress
        NumPort.Value = CurSystem.IPPort
        CheMinimize.Checked = CurSystem.Minimize
        CheRealTime.Checked = CurSystem.RealTime
        CheHorAddress5.Checked = CurSystem.Hor_Address_5
        ' When LoadDisplay returns False the checked list keeps its designer state; item index i
        ' maps to CmdDisplay(i).
        If CurDisplay.LoadDisplay Then
            For index As Integer = 0 To CheCmds.Items.Count - 1
                CheCmds.SetItemChecked(index, CurDisplay.CmdDisplay(index))
            Next
        End If
        Dim hostname As String = System.Net.Dns.GetHostName()
        ' Shows the first address the DNS lookup returns for this host, which may not be the one
        ' used for remote control.
        Dim IPAddress As System.Net.IPAddress = Net.Dns.GetHostByName(hostname).AddressList.GetValue(0)
        LabIP.Text = IPAddress.ToString
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        CurSystem.LoginIn = CheLogin.Checked
        ' With no radio checked, the mode becomes server.
        If RadSingle.Checked Then CurSystem.WorkMode = enumWorkMode.AsSingle _
        Else If RadClient.Checked Then CurSystem.WorkMode = enumWorkMode.AsClient _
        Else CurSystem.WorkMode = enumWorkMode.AsServer

        If RadMessage.Checked Then CurSystem.ControlMode = enumRemoteControlMode.AsMessage _
        Else If RadTCPIP.Checked Then CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP _
        Else CurSystem.ControlMode = enumRemoteControlMode.AsUDP

        CurSystem.Minimize = CheMinimize.Checked
        ' NumPort.Value is a Decimal and converts implicitly to the port setting.
        CurSystem.IPPort = NumPort.Value
        CurSystem.IPAddress = Trim(TxtIPAddress.Text)
        CurSystem.RealTime = CheRealTime.Checked
        CurSystem.Hor_Address_5 = CheHorAddress5.Checked
        CurSystem.SaveSystem()

        ' Writes each list item back to CmdDisplay by position, so the list order must match
        ' CmdDisplay.
        For index As Integer = 0 To CheCmds.Items.Count - 1
            CurDisplay.CmdDisplay(index) = CheCmds.GetItemChecked(index)
        Next
        CurDisplay.WriteDisplay()
        Me.Close()
    End Sub
End Class
