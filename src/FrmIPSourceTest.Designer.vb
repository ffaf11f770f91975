<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIPSourceTest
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
        Me.ComCamera = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.IntInput = New DevComponents.Editors.IntegerInput
        Me.Label3 = New System.Windows.Forms.Label
        Me.IntChannel = New DevComponents.Editors.IntegerInput
        Me.BtnTest = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.TextUDP = New System.Windows.Forms.TextBox
        CType(Me.IntInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "摄像机"
        '
        'ComCamera
        '
        Me.ComCamera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComCamera.FormattingEnabled = True
        Me.ComCamera.Location = New System.Drawing.Point(80, 15)
        Me.ComCamera.Name = "ComCamera"
        Me.ComCamera.Size = New System.Drawing.Size(250, 22)
        Me.ComCamera.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComCamera.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "IP输入"
        '
        'IntInput
        '
        '
        '
        '
        Me.IntInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntInput.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntInput.Location = New System.Drawing.Point(80, 45)
        Me.IntInput.MaxValue = 255
        Me.IntInput.MinValue = 0
        Me.IntInput.Name = "IntInput"
        Me.IntInput.ShowUpDown = True
        Me.IntInput.Size = New System.Drawing.Size(80, 21)
        Me.IntInput.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(175, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "解码通道"
        '
        'IntChannel
        '
        '
        '
        '
        Me.IntChannel.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntChannel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntChannel.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntChannel.Location = New System.Drawing.Point(250, 45)
        Me.IntChannel.MaxValue = 31
        Me.IntChannel.MinValue = 0
        Me.IntChannel.Name = "IntChannel"
        Me.IntChannel.ShowUpDown = True
        Me.IntChannel.Size = New System.Drawing.Size(80, 21)
        Me.IntChannel.TabIndex = 5
        '
        'BtnTest
        '
        Me.BtnTest.Location = New System.Drawing.Point(174, 76)
        Me.BtnTest.Name = "BtnTest"
        Me.BtnTest.Size = New System.Drawing.Size(75, 25)
        Me.BtnTest.TabIndex = 6
        Me.BtnTest.Text = "测试"
        Me.BtnTest.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(255, 76)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 25)
        Me.BtnClose.TabIndex = 7
        Me.BtnClose.Text = "关闭"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TextUDP
        '
        Me.TextUDP.Location = New System.Drawing.Point(14, 111)
        Me.TextUDP.Multiline = True
        Me.TextUDP.Name = "TextUDP"
        Me.TextUDP.ReadOnly = True
        Me.TextUDP.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextUDP.Size = New System.Drawing.Size(316, 140)
        Me.TextUDP.TabIndex = 8
        Me.TextUDP.WordWrap = False
        '
        'FrmIPSourceTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 263)
        Me.Controls.Add(Me.TextUDP)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnTest)
        Me.Controls.Add(Me.IntChannel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.IntInput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComCamera)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmIPSourceTest"
        Me.ShowIcon = False
        Me.Text = "IP测试"
        CType(Me.IntInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComCamera As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IntInput As DevComponents.Editors.IntegerInput
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IntChannel As DevComponents.Editors.IntegerInput
    Friend WithEvents BtnTest As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TextUDP As System.Windows.Forms.TextBox
End Class
