<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sale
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sale))
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.查找FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.详细XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.刷新RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.AlreadyGet = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.LabDiscount = New System.Windows.Forms.Label
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.DTHappen = New System.Windows.Forms.DateTimePicker
        Me.CmbDutyMan = New System.Windows.Forms.ComboBox
        Me.CmbGuestID = New System.Windows.Forms.ComboBox
        Me.GuestName = New System.Windows.Forms.TextBox
        Me.AllCount = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.OrderID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "单号"
        Me.ColumnHeader10.Width = 100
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
        Me.ListView1.Size = New System.Drawing.Size(794, 482)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "客户编号"
        Me.ColumnHeader11.Width = 110
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "客户名称"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "业务员"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "总额"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "已收"
        Me.ColumnHeader16.Width = 90
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "日期"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "说明"
        Me.ColumnHeader17.Width = 80
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.AlreadyGet)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabDiscount)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Explain)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTHappen)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbDutyMan)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbGuestID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GuestName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AllCount)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.OrderID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Size = New System.Drawing.Size(794, 575)
        Me.SplitContainer1.SplitterDistance = 482
        Me.SplitContainer1.TabIndex = 4
        '
        'AlreadyGet
        '
        Me.AlreadyGet.Location = New System.Drawing.Point(667, 47)
        Me.AlreadyGet.Name = "AlreadyGet"
        Me.AlreadyGet.Size = New System.Drawing.Size(106, 21)
        Me.AlreadyGet.TabIndex = 65
        Me.AlreadyGet.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(605, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "已收："
        '
        'LabDiscount
        '
        Me.LabDiscount.AutoSize = True
        Me.LabDiscount.ForeColor = System.Drawing.Color.Red
        Me.LabDiscount.Location = New System.Drawing.Point(639, 20)
        Me.LabDiscount.Name = "LabDiscount"
        Me.LabDiscount.Size = New System.Drawing.Size(11, 12)
        Me.LabDiscount.TabIndex = 72
        Me.LabDiscount.Text = " "
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(483, 44)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(106, 21)
        Me.Explain.TabIndex = 71
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(419, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "说明："
        '
        'DTHappen
        '
        Me.DTHappen.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTHappen.Location = New System.Drawing.Point(296, 44)
        Me.DTHappen.Name = "DTHappen"
        Me.DTHappen.Size = New System.Drawing.Size(106, 21)
        Me.DTHappen.TabIndex = 69
        '
        'CmbDutyMan
        '
        Me.CmbDutyMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDutyMan.FormattingEnabled = True
        Me.CmbDutyMan.Location = New System.Drawing.Point(296, 13)
        Me.CmbDutyMan.Name = "CmbDutyMan"
        Me.CmbDutyMan.Size = New System.Drawing.Size(106, 20)
        Me.CmbDutyMan.TabIndex = 68
        '
        'CmbGuestID
        '
        Me.CmbGuestID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGuestID.FormattingEnabled = True
        Me.CmbGuestID.Items.AddRange(New Object() {"[临时客户]", "[浏览....]"})
        Me.CmbGuestID.Location = New System.Drawing.Point(88, 45)
        Me.CmbGuestID.Name = "CmbGuestID"
        Me.CmbGuestID.Size = New System.Drawing.Size(106, 20)
        Me.CmbGuestID.TabIndex = 67
        '
        'GuestName
        '
        Me.GuestName.BackColor = System.Drawing.Color.White
        Me.GuestName.Enabled = False
        Me.GuestName.Location = New System.Drawing.Point(483, 17)
        Me.GuestName.Name = "GuestName"
        Me.GuestName.ReadOnly = True
        Me.GuestName.Size = New System.Drawing.Size(106, 21)
        Me.GuestName.TabIndex = 66
        '
        'AllCount
        '
        Me.AllCount.BackColor = System.Drawing.Color.White
        Me.AllCount.Enabled = False
        Me.AllCount.Location = New System.Drawing.Point(667, 17)
        Me.AllCount.Name = "AllCount"
        Me.AllCount.ReadOnly = True
        Me.AllCount.Size = New System.Drawing.Size(106, 21)
        Me.AllCount.TabIndex = 63
        Me.AllCount.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(605, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "总计："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(225, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "日期："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(225, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "业务员："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(419, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "客户名称："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "客户编号："
        '
        'OrderID
        '
        Me.OrderID.Location = New System.Drawing.Point(88, 15)
        Me.OrderID.Name = "OrderID"
        Me.OrderID.Size = New System.Drawing.Size(106, 21)
        Me.OrderID.TabIndex = 56
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "单号："
        '
        'Sale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Sale"
        Me.Text = "销售信息"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查找FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 详细XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents AlreadyGet As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabDiscount As System.Windows.Forms.Label
    Public WithEvents Explain As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents DTHappen As System.Windows.Forms.DateTimePicker
    Public WithEvents CmbDutyMan As System.Windows.Forms.ComboBox
    Public WithEvents CmbGuestID As System.Windows.Forms.ComboBox
    Public WithEvents GuestName As System.Windows.Forms.TextBox
    Public WithEvents AllCount As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents OrderID As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label

End Class
