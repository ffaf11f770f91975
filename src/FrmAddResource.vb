Imports DevComponents.AdvTree
''' <summary>
''' 添加设备 / 更改设备信息. The device and its channels go into IPResource and the resource tree
''' through ClassIPResource.EditResource.
''' </summary>
Public Class FrmAddResource
    ''' <summary>EditType.AsAdd adds a device under the node NodeParentID; AsModify changes the selected node.</summary>
    Public EdidAction As EditType
    ''' <summary>Name (CurrentKey) of the tree node the dialog was opened on.</summary>
    Public NodeParentID As String

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim mResource As strIPResource
        Dim mNode As Node = FrmMain.AdvTreeIPResource.FindNodeByName(NodeParentID)
        If Trim(TxtName.Text) = "" Or mNode Is Nothing Then Exit Sub
        mResource.DeviceName = Trim(TxtName.Text)
        mResource.IPAddress = IpAdrEncode.Value
        mResource.IPPort = IntDecodePort.Value
        mResource.UserName = TxtUserName.Text
        mResource.UserPassword = TxtPassword.Text
        mResource.DeviceSupplier = ComSupplier.SelectedIndex
        mResource.DeviceType = IPResourceType.AsDevice
        mResource.ParentKey = NodeParentID
        ' The key is the time, as the program's other keys; to the millisecond, so that two devices
        ' added within a second differ (channel keys are this key plus the channel number).
        mResource.CurrentKey = Now.ToString("yyyyMMddHHmmssfff")
        ' A device row keeps its channel count in DevicePort; EditResource adds 通道1..n below it.
        mResource.DevicePort = IntPortNum.Value
        mResource.DevicePortChannel = 1
        CurIPResouece.EditResource(EdidAction, mResource, mNode)
        FrmMain.AdvTreeIPResource.Refresh()
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
