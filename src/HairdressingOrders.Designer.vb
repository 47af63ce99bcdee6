<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HairdressingOrders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HairdressingOrders))
        Me.修改EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.查找FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.详细XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.刷新RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.付款FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.出车OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.CarID = New System.Windows.Forms.TextBox
        Me.AllCount = New System.Windows.Forms.TextBox
        Me.LabDiscount = New System.Windows.Forms.Label
        Me.DTInFactory = New System.Windows.Forms.DateTimePicker
        Me.AlreadyGetMoney = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.DTOutFactory = New System.Windows.Forms.DateTimePicker
        Me.OtherExpenses = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.CarEngine = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Phone = New System.Windows.Forms.TextBox
        Me.SurplusValue = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CarPosition = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.CardType = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GuestName = New System.Windows.Forms.TextBox
        Me.CmbComputMan = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.MainFix = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.AcceptOrderMan = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbGuestID = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CarType = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MemberCard = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.OrderID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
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
        '添加AToolStripMenuItem
        '
        Me.添加AToolStripMenuItem.Image = CType(resources.GetObject("添加AToolStripMenuItem.Image"), System.Drawing.Image)
        Me.添加AToolStripMenuItem.Name = "添加AToolStripMenuItem"
        Me.添加AToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.添加AToolStripMenuItem.Text = "添加(&A)"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加AToolStripMenuItem, Me.修改EToolStripMenuItem, Me.删除DToolStripMenuItem, Me.查找FToolStripMenuItem, Me.详细XToolStripMenuItem, Me.刷新RToolStripMenuItem, Me.打印PToolStripMenuItem, Me.ToolStripMenuItem1, Me.付款FToolStripMenuItem, Me.出车OToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(113, 208)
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
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(109, 6)
        '
        '付款FToolStripMenuItem
        '
        Me.付款FToolStripMenuItem.Name = "付款FToolStripMenuItem"
        Me.付款FToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.付款FToolStripMenuItem.Text = "付款(&F)"
        '
        '出车OToolStripMenuItem
        '
        Me.出车OToolStripMenuItem.Name = "出车OToolStripMenuItem"
        Me.出车OToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.出车OToolStripMenuItem.Text = "出车(&O)"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "车牌号"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "客户名称"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "会员卡号"
        Me.ColumnHeader2.Width = 110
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
        Me.ListView1.Size = New System.Drawing.Size(844, 438)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "单号"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "接单员"
        Me.ColumnHeader5.Width = 85
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "主修"
        Me.ColumnHeader6.Width = 85
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "总计"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "已收"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "说明"
        Me.ColumnHeader9.Width = 80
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.CarID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AllCount)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabDiscount)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTInFactory)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AlreadyGetMoney)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Explain)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DTOutFactory)
        Me.SplitContainer1.Panel2.Controls.Add(Me.OtherExpenses)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CarEngine)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Phone)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SurplusValue)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CarPosition)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CardType)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GuestName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbComputMan)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MainFix)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AcceptOrderMan)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbGuestID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CarType)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MemberCard)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.OrderID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Size = New System.Drawing.Size(844, 575)
        Me.SplitContainer1.SplitterDistance = 438
        Me.SplitContainer1.TabIndex = 2
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(83, 40)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(84, 21)
        Me.CarID.TabIndex = 120
        '
        'AllCount
        '
        Me.AllCount.Location = New System.Drawing.Point(724, 13)
        Me.AllCount.Name = "AllCount"
        Me.AllCount.Size = New System.Drawing.Size(84, 21)
        Me.AllCount.TabIndex = 100
        '
        'LabDiscount
        '
        Me.LabDiscount.AutoSize = True
        Me.LabDiscount.ForeColor = System.Drawing.Color.Red
        Me.LabDiscount.Location = New System.Drawing.Point(479, 290)
        Me.LabDiscount.Name = "LabDiscount"
        Me.LabDiscount.Size = New System.Drawing.Size(17, 12)
        Me.LabDiscount.TabIndex = 119
        Me.LabDiscount.Text = "  "
        '
        'DTInFactory
        '
        Me.DTInFactory.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTInFactory.Location = New System.Drawing.Point(83, 93)
        Me.DTInFactory.Name = "DTInFactory"
        Me.DTInFactory.Size = New System.Drawing.Size(84, 21)
        Me.DTInFactory.TabIndex = 112
        '
        'AlreadyGetMoney
        '
        Me.AlreadyGetMoney.Location = New System.Drawing.Point(724, 40)
        Me.AlreadyGetMoney.Name = "AlreadyGetMoney"
        Me.AlreadyGetMoney.Size = New System.Drawing.Size(84, 21)
        Me.AlreadyGetMoney.TabIndex = 85
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(661, 46)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 82
        Me.Label20.Text = "已收金额："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(661, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 99
        Me.Label16.Text = "总计："
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(408, 93)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(400, 21)
        Me.Explain.TabIndex = 118
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(345, 97)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 117
        Me.Label19.Text = "说明："
        '
        'DTOutFactory
        '
        Me.DTOutFactory.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTOutFactory.Location = New System.Drawing.Point(249, 93)
        Me.DTOutFactory.Name = "DTOutFactory"
        Me.DTOutFactory.Size = New System.Drawing.Size(84, 21)
        Me.DTOutFactory.TabIndex = 114
        '
        'OtherExpenses
        '
        Me.OtherExpenses.Location = New System.Drawing.Point(574, 38)
        Me.OtherExpenses.Name = "OtherExpenses"
        Me.OtherExpenses.Size = New System.Drawing.Size(84, 21)
        Me.OtherExpenses.TabIndex = 116
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 111
        Me.Label13.Text = "进厂时间："
        '
        'CarEngine
        '
        Me.CarEngine.Location = New System.Drawing.Point(249, 66)
        Me.CarEngine.Name = "CarEngine"
        Me.CarEngine.Size = New System.Drawing.Size(84, 21)
        Me.CarEngine.TabIndex = 110
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(186, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "出厂时间："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(345, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "电话："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "车架："
        '
        'Phone
        '
        Me.Phone.Location = New System.Drawing.Point(408, 38)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(84, 21)
        Me.Phone.TabIndex = 106
        '
        'SurplusValue
        '
        Me.SurplusValue.BackColor = System.Drawing.Color.White
        Me.SurplusValue.Enabled = False
        Me.SurplusValue.Location = New System.Drawing.Point(249, 14)
        Me.SurplusValue.Name = "SurplusValue"
        Me.SurplusValue.ReadOnly = True
        Me.SurplusValue.Size = New System.Drawing.Size(84, 21)
        Me.SurplusValue.TabIndex = 104
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(511, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "其它费用："
        '
        'CarPosition
        '
        Me.CarPosition.Location = New System.Drawing.Point(83, 66)
        Me.CarPosition.Name = "CarPosition"
        Me.CarPosition.Size = New System.Drawing.Size(84, 21)
        Me.CarPosition.TabIndex = 108
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "卡类型："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(186, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "引擎："
        '
        'CardType
        '
        Me.CardType.BackColor = System.Drawing.Color.White
        Me.CardType.Enabled = False
        Me.CardType.Location = New System.Drawing.Point(83, 14)
        Me.CardType.Name = "CardType"
        Me.CardType.ReadOnly = True
        Me.CardType.Size = New System.Drawing.Size(84, 21)
        Me.CardType.TabIndex = 102
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(186, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "卡余额："
        '
        'GuestName
        '
        Me.GuestName.Location = New System.Drawing.Point(574, 13)
        Me.GuestName.Name = "GuestName"
        Me.GuestName.Size = New System.Drawing.Size(84, 21)
        Me.GuestName.TabIndex = 90
        '
        'CmbComputMan
        '
        Me.CmbComputMan.FormattingEnabled = True
        Me.CmbComputMan.Location = New System.Drawing.Point(724, 67)
        Me.CmbComputMan.Name = "CmbComputMan"
        Me.CmbComputMan.Size = New System.Drawing.Size(84, 20)
        Me.CmbComputMan.TabIndex = 98
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(661, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 97
        Me.Label18.Text = "结算员："
        '
        'MainFix
        '
        Me.MainFix.FormattingEnabled = True
        Me.MainFix.Location = New System.Drawing.Point(574, 65)
        Me.MainFix.Name = "MainFix"
        Me.MainFix.Size = New System.Drawing.Size(84, 20)
        Me.MainFix.TabIndex = 96
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(511, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 95
        Me.Label15.Text = "主修："
        '
        'AcceptOrderMan
        '
        Me.AcceptOrderMan.FormattingEnabled = True
        Me.AcceptOrderMan.Location = New System.Drawing.Point(408, 64)
        Me.AcceptOrderMan.Name = "AcceptOrderMan"
        Me.AcceptOrderMan.Size = New System.Drawing.Size(84, 20)
        Me.AcceptOrderMan.TabIndex = 94
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(345, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 93
        Me.Label12.Text = "接单员："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(511, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "客户名称："
        '
        'CmbGuestID
        '
        Me.CmbGuestID.FormattingEnabled = True
        Me.CmbGuestID.Items.AddRange(New Object() {"[浏览...]"})
        Me.CmbGuestID.Location = New System.Drawing.Point(408, 13)
        Me.CmbGuestID.Name = "CmbGuestID"
        Me.CmbGuestID.Size = New System.Drawing.Size(84, 20)
        Me.CmbGuestID.TabIndex = 91
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(345, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "客户编号："
        '
        'CarType
        '
        Me.CarType.Location = New System.Drawing.Point(249, 40)
        Me.CarType.Name = "CarType"
        Me.CarType.Size = New System.Drawing.Size(84, 21)
        Me.CarType.TabIndex = 88
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(186, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "车型："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "车牌号："
        '
        'MemberCard
        '
        Me.MemberCard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MemberCard.FormattingEnabled = True
        Me.MemberCard.Items.AddRange(New Object() {"[非会员]", "[浏览...]"})
        Me.MemberCard.Location = New System.Drawing.Point(470, -25)
        Me.MemberCard.Name = "MemberCard"
        Me.MemberCard.Size = New System.Drawing.Size(84, 20)
        Me.MemberCard.TabIndex = 84
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(407, -21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "会员卡："
        '
        'OrderID
        '
        Me.OrderID.Location = New System.Drawing.Point(304, -25)
        Me.OrderID.Name = "OrderID"
        Me.OrderID.Size = New System.Drawing.Size(84, 21)
        Me.OrderID.TabIndex = 81
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(241, -21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "单号："
        '
        'HairdressingOrders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 575)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "HairdressingOrders"
        Me.Text = "美容记录"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 修改EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 查找FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 详细XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 付款FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 出车OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CarID As System.Windows.Forms.TextBox
    Friend WithEvents AllCount As System.Windows.Forms.TextBox
    Friend WithEvents LabDiscount As System.Windows.Forms.Label
    Friend WithEvents DTInFactory As System.Windows.Forms.DateTimePicker
    Friend WithEvents AlreadyGetMoney As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Explain As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DTOutFactory As System.Windows.Forms.DateTimePicker
    Friend WithEvents OtherExpenses As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CarEngine As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Phone As System.Windows.Forms.TextBox
    Friend WithEvents SurplusValue As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CarPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CardType As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GuestName As System.Windows.Forms.TextBox
    Friend WithEvents CmbComputMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MainFix As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents AcceptOrderMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbGuestID As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CarType As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MemberCard As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OrderID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
