<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HairdressingObj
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HairdressingObj))
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.修改EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.查找FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.详细XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.刷新RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Explain = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbMaintainPeriod = New System.Windows.Forms.ComboBox()
        Me.CmbComputStyle = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MinValue = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.StanderValue = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbJobTime = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ObjName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ObjID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "项目编号"
        Me.ColumnHeader10.Width = 100
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "项目名称"
        Me.ColumnHeader11.Width = 110
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "保养周期"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "工时"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "最低价"
        Me.ColumnHeader14.Width = 100
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader16, Me.ColumnHeader1, Me.ColumnHeader17})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(794, 465)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "标准价"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "计费方式"
        Me.ColumnHeader16.Width = 90
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "备注"
        Me.ColumnHeader17.Width = 80
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加AToolStripMenuItem, Me.修改EToolStripMenuItem, Me.删除DToolStripMenuItem, Me.查找FToolStripMenuItem, Me.详细XToolStripMenuItem, Me.刷新RToolStripMenuItem, Me.打印PToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(113, 158)
        '
        '添加AToolStripMenuItem
        '
        Me.添加AToolStripMenuItem.Image = CType(resources.GetObject("添加AToolStripMenuItem.Image"), System.Drawing.Image)
        Me.添加AToolStripMenuItem.Name = "添加AToolStripMenuItem"
        Me.添加AToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.添加AToolStripMenuItem.Text = "添加(&A)"
        '
        '修改EToolStripMenuItem
        '
        Me.修改EToolStripMenuItem.Image = CType(resources.GetObject("修改EToolStripMenuItem.Image"), System.Drawing.Image)
        Me.修改EToolStripMenuItem.Name = "修改EToolStripMenuItem"
        Me.修改EToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.修改EToolStripMenuItem.Text = "修改(&E)"
        '
        '删除DToolStripMenuItem
        '
        Me.删除DToolStripMenuItem.Image = CType(resources.GetObject("删除DToolStripMenuItem.Image"), System.Drawing.Image)
        Me.删除DToolStripMenuItem.Name = "删除DToolStripMenuItem"
        Me.删除DToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.删除DToolStripMenuItem.Text = "删除(&D)"
        '
        '查找FToolStripMenuItem
        '
        Me.查找FToolStripMenuItem.Image = CType(resources.GetObject("查找FToolStripMenuItem.Image"), System.Drawing.Image)
        Me.查找FToolStripMenuItem.Name = "查找FToolStripMenuItem"
        Me.查找FToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.查找FToolStripMenuItem.Text = "查找(&F)"
        '
        '详细XToolStripMenuItem
        '
        Me.详细XToolStripMenuItem.Name = "详细XToolStripMenuItem"
        Me.详细XToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.详细XToolStripMenuItem.Text = "详细(&X)"
        Me.详细XToolStripMenuItem.Visible = False
        '
        '刷新RToolStripMenuItem
        '
        Me.刷新RToolStripMenuItem.Name = "刷新RToolStripMenuItem"
        Me.刷新RToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.刷新RToolStripMenuItem.Text = "刷新(&R)"
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Image = CType(resources.GetObject("打印PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.打印PToolStripMenuItem.Text = "打印(&P)"
        Me.打印PToolStripMenuItem.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Explain)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbMaintainPeriod)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbComputStyle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MinValue)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StanderValue)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbJobTime)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ObjName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ObjID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Size = New System.Drawing.Size(794, 575)
        Me.SplitContainer1.SplitterDistance = 465
        Me.SplitContainer1.TabIndex = 4
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(676, 47)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(106, 21)
        Me.Explain.TabIndex = 56
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(608, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "备注："
        '
        'CmbMaintainPeriod
        '
        Me.CmbMaintainPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMaintainPeriod.FormattingEnabled = True
        Me.CmbMaintainPeriod.Items.AddRange(New Object() {"一周", "半个月", "一个月", "半年", "一年", "两年", "三年"})
        Me.CmbMaintainPeriod.Location = New System.Drawing.Point(676, 21)
        Me.CmbMaintainPeriod.Name = "CmbMaintainPeriod"
        Me.CmbMaintainPeriod.Size = New System.Drawing.Size(106, 20)
        Me.CmbMaintainPeriod.TabIndex = 53
        '
        'CmbComputStyle
        '
        Me.CmbComputStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbComputStyle.FormattingEnabled = True
        Me.CmbComputStyle.Items.AddRange(New Object() {"客付", "赠送"})
        Me.CmbComputStyle.Location = New System.Drawing.Point(285, 53)
        Me.CmbComputStyle.Name = "CmbComputStyle"
        Me.CmbComputStyle.Size = New System.Drawing.Size(106, 20)
        Me.CmbComputStyle.TabIndex = 51
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(217, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "计费方式："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(608, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "保养周期："
        '
        'MinValue
        '
        Me.MinValue.Location = New System.Drawing.Point(484, 47)
        Me.MinValue.Name = "MinValue"
        Me.MinValue.Size = New System.Drawing.Size(106, 21)
        Me.MinValue.TabIndex = 55
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(416, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "最低价："
        '
        'StanderValue
        '
        Me.StanderValue.Location = New System.Drawing.Point(484, 20)
        Me.StanderValue.Name = "StanderValue"
        Me.StanderValue.Size = New System.Drawing.Size(106, 21)
        Me.StanderValue.TabIndex = 52
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(416, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "标准价："
        '
        'CmbJobTime
        '
        Me.CmbJobTime.FormattingEnabled = True
        Me.CmbJobTime.Items.AddRange(New Object() {"十分钟", "半小时", "一小时", "两小时", "三小时", "半天", "一天", "一周"})
        Me.CmbJobTime.Location = New System.Drawing.Point(285, 23)
        Me.CmbJobTime.Name = "CmbJobTime"
        Me.CmbJobTime.Size = New System.Drawing.Size(106, 20)
        Me.CmbJobTime.TabIndex = 49
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(217, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "工时："
        '
        'ObjName
        '
        Me.ObjName.Location = New System.Drawing.Point(93, 52)
        Me.ObjName.Name = "ObjName"
        Me.ObjName.Size = New System.Drawing.Size(106, 21)
        Me.ObjName.TabIndex = 50
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "项目名称："
        '
        'ObjID
        '
        Me.ObjID.Location = New System.Drawing.Point(93, 22)
        Me.ObjID.Name = "ObjID"
        Me.ObjID.Size = New System.Drawing.Size(106, 21)
        Me.ObjID.TabIndex = 48
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "项目编号："
        '
        'HairdressingObj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "HairdressingObj"
        Me.Text = "美容项目种类"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查找FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 详细XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents Explain As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents CmbMaintainPeriod As System.Windows.Forms.ComboBox
    Public WithEvents CmbComputStyle As System.Windows.Forms.ComboBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents MinValue As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents StanderValue As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents CmbJobTime As System.Windows.Forms.ComboBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents ObjName As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents ObjID As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
