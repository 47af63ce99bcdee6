<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Car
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Car))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.修改EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.查找FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.详细XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.刷新RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.添加美容HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Address = New System.Windows.Forms.TextBox()
        Me.RoadUnit = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Explain = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DTNextInsurance = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DTNextSeason = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DTNextYear = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DTNextProtect = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GuestType = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.MemberCard = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RoadNum = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MotiveID = New System.Windows.Forms.TextBox()
        Me.SeatNum = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.OilNum = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbYear = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbCarType = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MovePhone = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Phone = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DriverName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ConnectMan = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GuestName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GuestID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CarID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTDriverBrith = New System.Windows.Forms.DateTimePicker()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(724, 402)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "车牌号"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "客户名称"
        Me.ColumnHeader2.Width = 110
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "联系人"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "司机"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "电话"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "车型"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "发动机号"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "座位数"
        Me.ColumnHeader8.Width = 64
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "备注"
        Me.ColumnHeader9.Width = 80
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加AToolStripMenuItem, Me.修改EToolStripMenuItem, Me.删除DToolStripMenuItem, Me.查找FToolStripMenuItem, Me.ToolStripMenuItem1, Me.详细XToolStripMenuItem, Me.刷新RToolStripMenuItem, Me.打印PToolStripMenuItem, Me.ToolStripMenuItem2, Me.添加美容HToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(137, 192)
        '
        '添加AToolStripMenuItem
        '
        Me.添加AToolStripMenuItem.Image = CType(resources.GetObject("添加AToolStripMenuItem.Image"), System.Drawing.Image)
        Me.添加AToolStripMenuItem.Name = "添加AToolStripMenuItem"
        Me.添加AToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.添加AToolStripMenuItem.Text = "添加(&A)"
        '
        '修改EToolStripMenuItem
        '
        Me.修改EToolStripMenuItem.Image = CType(resources.GetObject("修改EToolStripMenuItem.Image"), System.Drawing.Image)
        Me.修改EToolStripMenuItem.Name = "修改EToolStripMenuItem"
        Me.修改EToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.修改EToolStripMenuItem.Text = "修改(&E)"
        '
        '删除DToolStripMenuItem
        '
        Me.删除DToolStripMenuItem.Image = CType(resources.GetObject("删除DToolStripMenuItem.Image"), System.Drawing.Image)
        Me.删除DToolStripMenuItem.Name = "删除DToolStripMenuItem"
        Me.删除DToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.删除DToolStripMenuItem.Text = "删除(&D)"
        '
        '查找FToolStripMenuItem
        '
        Me.查找FToolStripMenuItem.Image = CType(resources.GetObject("查找FToolStripMenuItem.Image"), System.Drawing.Image)
        Me.查找FToolStripMenuItem.Name = "查找FToolStripMenuItem"
        Me.查找FToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.查找FToolStripMenuItem.Text = "查找(&F)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(133, 6)
        '
        '详细XToolStripMenuItem
        '
        Me.详细XToolStripMenuItem.Name = "详细XToolStripMenuItem"
        Me.详细XToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.详细XToolStripMenuItem.Text = "详细(&X)"
        Me.详细XToolStripMenuItem.Visible = False
        '
        '刷新RToolStripMenuItem
        '
        Me.刷新RToolStripMenuItem.Name = "刷新RToolStripMenuItem"
        Me.刷新RToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.刷新RToolStripMenuItem.Text = "刷新(&R)"
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Image = CType(resources.GetObject("打印PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.打印PToolStripMenuItem.Text = "打印(&P)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(133, 6)
        '
        '添加美容HToolStripMenuItem
        '
        Me.添加美容HToolStripMenuItem.Name = "添加美容HToolStripMenuItem"
        Me.添加美容HToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.添加美容HToolStripMenuItem.Text = "添加美容(&H)"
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.Address)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RoadUnit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Explain)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTNextInsurance)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTNextSeason)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTNextYear)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTNextProtect)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GuestType)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MemberCard)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RoadNum)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MotiveID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SeatNum)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.OilNum)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbYear)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbCarType)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MovePhone)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Phone)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DriverName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ConnectMan)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GuestName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GuestID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CarID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTDriverBrith)
        Me.SplitContainer1.Size = New System.Drawing.Size(724, 575)
        Me.SplitContainer1.SplitterDistance = 402
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 1
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(588, 131)
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(267, 21)
        Me.Address.TabIndex = 91
        '
        'RoadUnit
        '
        Me.RoadUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RoadUnit.FormattingEnabled = True
        Me.RoadUnit.Items.AddRange(New Object() {"里", "公里", "英里", "海里"})
        Me.RoadUnit.Location = New System.Drawing.Point(755, 20)
        Me.RoadUnit.Name = "RoadUnit"
        Me.RoadUnit.Size = New System.Drawing.Size(88, 20)
        Me.RoadUnit.TabIndex = 85
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(684, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 103
        Me.Label23.Text = "里程单位："
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(260, 135)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(249, 21)
        Me.Explain.TabIndex = 69
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(215, 144)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 102
        Me.Label22.Text = "备注："
        '
        'DTNextInsurance
        '
        Me.DTNextInsurance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextInsurance.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextInsurance.Location = New System.Drawing.Point(755, 103)
        Me.DTNextInsurance.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextInsurance.Name = "DTNextInsurance"
        Me.DTNextInsurance.Size = New System.Drawing.Size(88, 21)
        Me.DTNextInsurance.TabIndex = 89
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(684, 111)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 101
        Me.Label21.Text = "下次保险："
        '
        'DTNextSeason
        '
        Me.DTNextSeason.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextSeason.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextSeason.Location = New System.Drawing.Point(588, 104)
        Me.DTNextSeason.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextSeason.Name = "DTNextSeason"
        Me.DTNextSeason.Size = New System.Drawing.Size(90, 21)
        Me.DTNextSeason.TabIndex = 79
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(520, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 100
        Me.Label20.Text = "下次季审："
        '
        'DTNextYear
        '
        Me.DTNextYear.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextYear.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextYear.Location = New System.Drawing.Point(755, 74)
        Me.DTNextYear.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextYear.Name = "DTNextYear"
        Me.DTNextYear.Size = New System.Drawing.Size(88, 21)
        Me.DTNextYear.TabIndex = 88
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(684, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 99
        Me.Label19.Text = "下次年审："
        '
        'DTNextProtect
        '
        Me.DTNextProtect.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextProtect.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextProtect.Location = New System.Drawing.Point(588, 77)
        Me.DTNextProtect.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextProtect.Name = "DTNextProtect"
        Me.DTNextProtect.Size = New System.Drawing.Size(90, 21)
        Me.DTNextProtect.TabIndex = 78
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(520, 83)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 98
        Me.Label18.Text = "下次养护："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(520, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 97
        Me.Label17.Text = "车主生日："
        '
        'GuestType
        '
        Me.GuestType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GuestType.FormattingEnabled = True
        Me.GuestType.Location = New System.Drawing.Point(755, 49)
        Me.GuestType.Name = "GuestType"
        Me.GuestType.Size = New System.Drawing.Size(88, 20)
        Me.GuestType.TabIndex = 86
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(684, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 96
        Me.Label16.Text = "客户类型："
        '
        'MemberCard
        '
        Me.MemberCard.Location = New System.Drawing.Point(260, 79)
        Me.MemberCard.Name = "MemberCard"
        Me.MemberCard.Size = New System.Drawing.Size(93, 21)
        Me.MemberCard.TabIndex = 73
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(213, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 95
        Me.Label15.Text = "卡号："
        '
        'RoadNum
        '
        Me.RoadNum.Location = New System.Drawing.Point(588, 20)
        Me.RoadNum.Name = "RoadNum"
        Me.RoadNum.Size = New System.Drawing.Size(90, 21)
        Me.RoadNum.TabIndex = 76
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(520, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 94
        Me.Label14.Text = "里程："
        '
        'MotiveID
        '
        Me.MotiveID.Location = New System.Drawing.Point(421, 80)
        Me.MotiveID.Name = "MotiveID"
        Me.MotiveID.Size = New System.Drawing.Size(88, 21)
        Me.MotiveID.TabIndex = 84
        '
        'SeatNum
        '
        Me.SeatNum.Location = New System.Drawing.Point(421, 50)
        Me.SeatNum.Name = "SeatNum"
        Me.SeatNum.Size = New System.Drawing.Size(88, 21)
        Me.SeatNum.TabIndex = 82
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(359, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 93
        Me.Label13.Text = "座位数："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(359, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 92
        Me.Label12.Text = "发动机号："
        '
        'OilNum
        '
        Me.OilNum.Location = New System.Drawing.Point(260, 49)
        Me.OilNum.Name = "OilNum"
        Me.OilNum.Size = New System.Drawing.Size(93, 21)
        Me.OilNum.TabIndex = 72
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(213, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 90
        Me.Label11.Text = "油量："
        '
        'CmbYear
        '
        Me.CmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbYear.FormattingEnabled = True
        Me.CmbYear.Location = New System.Drawing.Point(421, 20)
        Me.CmbYear.Name = "CmbYear"
        Me.CmbYear.Size = New System.Drawing.Size(88, 20)
        Me.CmbYear.TabIndex = 81
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(359, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "年份："
        '
        'CmbCarType
        '
        Me.CmbCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCarType.FormattingEnabled = True
        Me.CmbCarType.Location = New System.Drawing.Point(260, 20)
        Me.CmbCarType.Name = "CmbCarType"
        Me.CmbCarType.Size = New System.Drawing.Size(93, 20)
        Me.CmbCarType.TabIndex = 70
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(213, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "车型："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(520, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "地址："
        '
        'MovePhone
        '
        Me.MovePhone.Location = New System.Drawing.Point(421, 108)
        Me.MovePhone.Name = "MovePhone"
        Me.MovePhone.Size = New System.Drawing.Size(88, 21)
        Me.MovePhone.TabIndex = 67
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(359, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "手机："
        '
        'Phone
        '
        Me.Phone.Location = New System.Drawing.Point(89, 136)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(106, 21)
        Me.Phone.TabIndex = 66
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 74
        Me.Label6.Text = "电话："
        '
        'DriverName
        '
        Me.DriverName.Location = New System.Drawing.Point(260, 106)
        Me.DriverName.Name = "DriverName"
        Me.DriverName.Size = New System.Drawing.Size(93, 21)
        Me.DriverName.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(215, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "司机："
        '
        'ConnectMan
        '
        Me.ConnectMan.Location = New System.Drawing.Point(89, 109)
        Me.ConnectMan.Name = "ConnectMan"
        Me.ConnectMan.Size = New System.Drawing.Size(106, 21)
        Me.ConnectMan.TabIndex = 63
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "联系人："
        '
        'GuestName
        '
        Me.GuestName.Location = New System.Drawing.Point(89, 79)
        Me.GuestName.Name = "GuestName"
        Me.GuestName.Size = New System.Drawing.Size(106, 21)
        Me.GuestName.TabIndex = 62
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "客户名称："
        '
        'GuestID
        '
        Me.GuestID.Location = New System.Drawing.Point(89, 49)
        Me.GuestID.Name = "GuestID"
        Me.GuestID.Size = New System.Drawing.Size(106, 21)
        Me.GuestID.TabIndex = 60
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "客户编号："
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(89, 19)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(106, 21)
        Me.CarID.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "车牌号："
        '
        'DTDriverBrith
        '
        Me.DTDriverBrith.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTDriverBrith.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTDriverBrith.Location = New System.Drawing.Point(588, 50)
        Me.DTDriverBrith.MaxDate = New Date(2020, 12, 31, 0, 0, 0, 0)
        Me.DTDriverBrith.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTDriverBrith.Name = "DTDriverBrith"
        Me.DTDriverBrith.Size = New System.Drawing.Size(90, 21)
        Me.DTDriverBrith.TabIndex = 75
        Me.DTDriverBrith.Value = New Date(1900, 1, 1, 17, 4, 0, 0)
        '
        'Car
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 575)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Car"
        Me.Text = "车辆信息"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 详细XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 查找FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 添加美容HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents Address As System.Windows.Forms.TextBox
    Public WithEvents RoadUnit As System.Windows.Forms.ComboBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Explain As System.Windows.Forms.TextBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents DTNextInsurance As System.Windows.Forms.DateTimePicker
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents DTNextSeason As System.Windows.Forms.DateTimePicker
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents DTNextYear As System.Windows.Forms.DateTimePicker
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents DTNextProtect As System.Windows.Forms.DateTimePicker
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents GuestType As System.Windows.Forms.ComboBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents MemberCard As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents RoadNum As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents MotiveID As System.Windows.Forms.TextBox
    Public WithEvents SeatNum As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents OilNum As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents CmbYear As System.Windows.Forms.ComboBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents CmbCarType As System.Windows.Forms.ComboBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents MovePhone As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Phone As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents DriverName As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents ConnectMan As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents GuestName As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents GuestID As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents CarID As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents DTDriverBrith As System.Windows.Forms.DateTimePicker
End Class
