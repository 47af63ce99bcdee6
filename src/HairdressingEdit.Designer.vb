<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HairdressingEdit
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HairdressingEdit))
        Me.Label7 = New System.Windows.Forms.Label
        Me.MinValue = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.StanderValue = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbJobTime = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ObjName = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbMaintainPeriod = New System.Windows.Forms.ComboBox
        Me.CmbComputStyle = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ObjID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(212, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 12)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "保养周期："
        '
        'MinValue
        '
        Me.MinValue.Location = New System.Drawing.Point(88, 107)
        Me.MinValue.Name = "MinValue"
        Me.MinValue.Size = New System.Drawing.Size(106, 21)
        Me.MinValue.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 12)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "最低价："
        '
        'StanderValue
        '
        Me.StanderValue.Location = New System.Drawing.Point(88, 80)
        Me.StanderValue.Name = "StanderValue"
        Me.StanderValue.Size = New System.Drawing.Size(106, 21)
        Me.StanderValue.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 12)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "标准价："
        '
        'CmbJobTime
        '
        Me.CmbJobTime.FormattingEnabled = True
        Me.CmbJobTime.Items.AddRange(New Object() {"十分钟", "半小时", "一小时", "两小时", "三小时", "半天", "一天", "一周"})
        Me.CmbJobTime.Location = New System.Drawing.Point(280, 21)
        Me.CmbJobTime.Name = "CmbJobTime"
        Me.CmbJobTime.Size = New System.Drawing.Size(106, 20)
        Me.CmbJobTime.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(212, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 12)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "工时："
        '
        'ObjName
        '
        Me.ObjName.Location = New System.Drawing.Point(88, 50)
        Me.ObjName.Name = "ObjName"
        Me.ObjName.Size = New System.Drawing.Size(106, 21)
        Me.ObjName.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Explain)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CmbMaintainPeriod)
        Me.GroupBox1.Controls.Add(Me.CmbComputStyle)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.MinValue)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.StanderValue)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CmbJobTime)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ObjName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ObjID)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(396, 141)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "项目信息"
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(280, 107)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(106, 21)
        Me.Explain.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(212, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "备注："
        '
        'CmbMaintainPeriod
        '
        Me.CmbMaintainPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMaintainPeriod.FormattingEnabled = True
        Me.CmbMaintainPeriod.Items.AddRange(New Object() {"一周", "半个月", "一个月", "半年", "一年", "两年", "三年"})
        Me.CmbMaintainPeriod.Location = New System.Drawing.Point(280, 81)
        Me.CmbMaintainPeriod.Name = "CmbMaintainPeriod"
        Me.CmbMaintainPeriod.Size = New System.Drawing.Size(106, 20)
        Me.CmbMaintainPeriod.TabIndex = 5
        '
        'CmbComputStyle
        '
        Me.CmbComputStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbComputStyle.FormattingEnabled = True
        Me.CmbComputStyle.Items.AddRange(New Object() {"客付", "赠送"})
        Me.CmbComputStyle.Location = New System.Drawing.Point(280, 51)
        Me.CmbComputStyle.Name = "CmbComputStyle"
        Me.CmbComputStyle.Size = New System.Drawing.Size(106, 20)
        Me.CmbComputStyle.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(212, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 12)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "计费方式："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "项目名称："
        '
        'ObjID
        '
        Me.ObjID.Location = New System.Drawing.Point(88, 20)
        Me.ObjID.Name = "ObjID"
        Me.ObjID.Size = New System.Drawing.Size(106, 21)
        Me.ObjID.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "项目编号："
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(292, 165)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "保存(&S)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HairdressingEdit
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 205)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HairdressingEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "美容项目-[添加]"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmbJobTime As System.Windows.Forms.ComboBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents MinValue As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents StanderValue As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents ObjName As System.Windows.Forms.TextBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents ObjID As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents CmbComputStyle As System.Windows.Forms.ComboBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents CmbMaintainPeriod As System.Windows.Forms.ComboBox
    Public WithEvents Explain As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
End Class
