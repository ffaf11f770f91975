<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlanTiming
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
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabPlan = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComTiming = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComWeek = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumHour = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumMinute = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumSecond = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        CType(Me.NumHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabPlan
        '
        Me.LabPlan.AutoSize = True
        Me.LabPlan.Location = New System.Drawing.Point(12, 12)
        Me.LabPlan.Name = "LabPlan"
        Me.LabPlan.Size = New System.Drawing.Size(41, 12)
        Me.LabPlan.TabIndex = 0
        Me.LabPlan.Text = "预案："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "修改定时："
        '
        'ComTiming
        '
        Me.ComTiming.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComTiming.Location = New System.Drawing.Point(83, 36)
        Me.ComTiming.Name = "ComTiming"
        Me.ComTiming.Size = New System.Drawing.Size(200, 20)
        Me.ComTiming.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "星期："
        '
        'ComWeek
        '
        Me.ComWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComWeek.Location = New System.Drawing.Point(83, 66)
        Me.ComWeek.Name = "ComWeek"
        Me.ComWeek.Size = New System.Drawing.Size(90, 20)
        Me.ComWeek.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "时间："
        '
        'NumHour
        '
        Me.NumHour.Location = New System.Drawing.Point(83, 96)
        Me.NumHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumHour.Name = "NumHour"
        Me.NumHour.Size = New System.Drawing.Size(45, 21)
        Me.NumHour.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(130, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "时"
        '
        'NumMinute
        '
        Me.NumMinute.Location = New System.Drawing.Point(150, 96)
        Me.NumMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumMinute.Name = "NumMinute"
        Me.NumMinute.Size = New System.Drawing.Size(45, 21)
        Me.NumMinute.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(197, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "分"
        '
        'NumSecond
        '
        Me.NumSecond.Location = New System.Drawing.Point(217, 96)
        Me.NumSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumSecond.Name = "NumSecond"
        Me.NumSecond.Size = New System.Drawing.Size(45, 21)
        Me.NumSecond.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(264, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "秒"
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(127, 132)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 25)
        Me.BtnOK.TabIndex = 12
        Me.BtnOK.Text = "确定"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(208, 132)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 25)
        Me.BtnCancel.TabIndex = 13
        Me.BtnCancel.Text = "取消"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'PlanTiming
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(297, 169)
        Me.Controls.Add(Me.LabPlan)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComTiming)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComWeek)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumHour)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NumMinute)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumSecond)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlanTiming"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "定时预案设置"
        CType(Me.NumHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSecond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabPlan As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComTiming As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComWeek As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumSecond As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
