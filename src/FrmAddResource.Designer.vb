<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddResource
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.IpAdrEncode = New DevComponents.Editors.IpAddressInput
        Me.IntDecodePort = New DevComponents.Editors.IntegerInput
        Me.TxtUserName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtPassword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.IntPortNum = New DevComponents.Editors.IntegerInput
        Me.ComSupplier = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        CType(Me.IpAdrEncode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntDecodePort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntPortNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "设备名称"
        '
        'TxtName
        '
        '
        '
        '
        Me.TxtName.Border.Class = "TextBoxBorder"
        Me.TxtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtName.Location = New System.Drawing.Point(80, 15)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(165, 21)
        Me.TxtName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "IP地址"
        '
        'IpAdrEncode
        '
        Me.IpAdrEncode.AutoOverwrite = True
        '
        '
        '
        Me.IpAdrEncode.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IpAdrEncode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IpAdrEncode.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IpAdrEncode.ButtonFreeText.Visible = True
        Me.IpAdrEncode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.IpAdrEncode.Location = New System.Drawing.Point(80, 45)
        Me.IpAdrEncode.Name = "IpAdrEncode"
        Me.IpAdrEncode.Size = New System.Drawing.Size(165, 21)
        Me.IpAdrEncode.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "端口"
        '
        'IntDecodePort
        '
        '
        '
        '
        Me.IntDecodePort.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntDecodePort.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntDecodePort.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntDecodePort.MaxValue = 65535
        Me.IntDecodePort.MinValue = 0
        Me.IntDecodePort.ShowUpDown = True
        Me.IntDecodePort.Location = New System.Drawing.Point(80, 75)
        Me.IntDecodePort.Name = "IntDecodePort"
        Me.IntDecodePort.Size = New System.Drawing.Size(165, 21)
        Me.IntDecodePort.TabIndex = 5
        Me.IntDecodePort.Value = 8000
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "用户名"
        '
        'TxtUserName
        '
        '
        '
        '
        Me.TxtUserName.Border.Class = "TextBoxBorder"
        Me.TxtUserName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtUserName.Location = New System.Drawing.Point(80, 105)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(165, 21)
        Me.TxtUserName.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "密码"
        '
        'TxtPassword
        '
        '
        '
        '
        Me.TxtPassword.Border.Class = "TextBoxBorder"
        Me.TxtPassword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Location = New System.Drawing.Point(80, 135)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Size = New System.Drawing.Size(165, 21)
        Me.TxtPassword.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "通道数"
        '
        'IntPortNum
        '
        '
        '
        '
        Me.IntPortNum.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntPortNum.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntPortNum.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntPortNum.MaxValue = 256
        Me.IntPortNum.MinValue = 0
        Me.IntPortNum.ShowUpDown = True
        Me.IntPortNum.Location = New System.Drawing.Point(80, 165)
        Me.IntPortNum.Name = "IntPortNum"
        Me.IntPortNum.Size = New System.Drawing.Size(165, 21)
        Me.IntPortNum.TabIndex = 11
        Me.IntPortNum.Value = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "协议"
        '
        'ComSupplier
        '
        Me.ComSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComSupplier.FormattingEnabled = True
        Me.ComSupplier.Items.AddRange(New Object() {"onvif", "rtsp", "dahua"})
        Me.ComSupplier.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComSupplier.Location = New System.Drawing.Point(80, 195)
        Me.ComSupplier.Name = "ComSupplier"
        Me.ComSupplier.Size = New System.Drawing.Size(165, 21)
        Me.ComSupplier.TabIndex = 13
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(89, 230)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 25)
        Me.BtnOK.TabIndex = 14
        Me.BtnOK.Text = "确定"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(170, 230)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 25)
        Me.BtnCancel.TabIndex = 15
        Me.BtnCancel.Text = "取消"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmAddResource
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(259, 267)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.ComSupplier)
        Me.Controls.Add(Me.IntPortNum)
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.TxtUserName)
        Me.Controls.Add(Me.IntDecodePort)
        Me.Controls.Add(Me.IpAdrEncode)
        Me.Controls.Add(Me.TxtName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddResource"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "添加设备"
        CType(Me.IpAdrEncode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntDecodePort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntPortNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IpAdrEncode As DevComponents.Editors.IpAddressInput
    Friend WithEvents IntDecodePort As DevComponents.Editors.IntegerInput
    Friend WithEvents TxtUserName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IntPortNum As DevComponents.Editors.IntegerInput
    Friend WithEvents ComSupplier As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
