<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainfrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainfrm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.基本资料BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.美容项目OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.车辆信息CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.客户信息GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.供应商信息PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.固定信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.车牌前导QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.员工档案EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.车型SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.客户分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.供应商分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.会员卡分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.每日工作DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.美容新单NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.销售新单SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.采购BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.库存WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.收支MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.年季审YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.辅助管理CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.查询FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.会员ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.供应商ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.客户ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.车辆ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.统计CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.采购统计ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.销售统计SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.要事提醒TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统管理SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统设置DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.用户信息UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.权限管理PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.数据备份CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.数据恢复ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.注销ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.报表输出RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.美容历史HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.美容材料MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.美容项目OToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.收款记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.美容统计ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.销售统计ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.采购统计ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.库存统计ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me.收支报表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.如何使用UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.如何注册RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolAdd = New System.Windows.Forms.ToolStripButton
        Me.ToolEdit = New System.Windows.Forms.ToolStripButton
        Me.ToolDel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolFind = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripSplitButton
        Me.会员ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.供应商ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.客户ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.车辆ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolDesign = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolSurplus = New System.Windows.Forms.ToolStripButton
        Me.ToolTimer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolPrint = New System.Windows.Forms.ToolStripButton
        Me.ToolHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(-3, 2, 2, 2)
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.基本资料BToolStripMenuItem, Me.每日工作DToolStripMenuItem, Me.辅助管理CToolStripMenuItem, Me.系统管理SToolStripMenuItem, Me.报表输出RToolStripMenuItem, Me.帮助HToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '基本资料BToolStripMenuItem
        '
        Me.基本资料BToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.美容项目OToolStripMenuItem, Me.车辆信息CToolStripMenuItem, Me.客户信息GToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem1, Me.供应商信息PToolStripMenuItem, Me.ToolStripMenuItem8, Me.ToolStripMenuItem4, Me.固定信息ToolStripMenuItem, Me.退出EToolStripMenuItem})
        Me.基本资料BToolStripMenuItem.Name = "基本资料BToolStripMenuItem"
        Me.基本资料BToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.基本资料BToolStripMenuItem.Text = "基本资料(&B)"
        '
        '美容项目OToolStripMenuItem
        '
        Me.美容项目OToolStripMenuItem.Image = CType(resources.GetObject("美容项目OToolStripMenuItem.Image"), System.Drawing.Image)
        Me.美容项目OToolStripMenuItem.Name = "美容项目OToolStripMenuItem"
        Me.美容项目OToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.美容项目OToolStripMenuItem.Text = "客户信息(&G)"
        '
        '车辆信息CToolStripMenuItem
        '
        Me.车辆信息CToolStripMenuItem.Image = CType(resources.GetObject("车辆信息CToolStripMenuItem.Image"), System.Drawing.Image)
        Me.车辆信息CToolStripMenuItem.Name = "车辆信息CToolStripMenuItem"
        Me.车辆信息CToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.车辆信息CToolStripMenuItem.Text = "车辆信息(&C)"
        '
        '客户信息GToolStripMenuItem
        '
        Me.客户信息GToolStripMenuItem.Image = CType(resources.GetObject("客户信息GToolStripMenuItem.Image"), System.Drawing.Image)
        Me.客户信息GToolStripMenuItem.Name = "客户信息GToolStripMenuItem"
        Me.客户信息GToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.客户信息GToolStripMenuItem.Text = "供应商信息(&P)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem3.Text = "会员信息(&M)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(157, 6)
        '
        '供应商信息PToolStripMenuItem
        '
        Me.供应商信息PToolStripMenuItem.Name = "供应商信息PToolStripMenuItem"
        Me.供应商信息PToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.供应商信息PToolStripMenuItem.Text = "美容项目种类(&O)"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem8.Text = "美容材料种类(&Q)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(157, 6)
        '
        '固定信息ToolStripMenuItem
        '
        Me.固定信息ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.车牌前导QToolStripMenuItem, Me.员工档案EToolStripMenuItem, Me.ToolStripSeparator1, Me.车型SToolStripMenuItem, Me.客户分类ToolStripMenuItem, Me.供应商分类ToolStripMenuItem, Me.ToolStripSeparator2, Me.会员卡分类ToolStripMenuItem})
        Me.固定信息ToolStripMenuItem.Image = CType(resources.GetObject("固定信息ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.固定信息ToolStripMenuItem.Name = "固定信息ToolStripMenuItem"
        Me.固定信息ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.固定信息ToolStripMenuItem.Text = "固定信息(&F)"
        '
        '车牌前导QToolStripMenuItem
        '
        Me.车牌前导QToolStripMenuItem.Name = "车牌前导QToolStripMenuItem"
        Me.车牌前导QToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.车牌前导QToolStripMenuItem.Text = "车牌前导"
        '
        '员工档案EToolStripMenuItem
        '
        Me.员工档案EToolStripMenuItem.Name = "员工档案EToolStripMenuItem"
        Me.员工档案EToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.员工档案EToolStripMenuItem.Text = "员工档案"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        '车型SToolStripMenuItem
        '
        Me.车型SToolStripMenuItem.Name = "车型SToolStripMenuItem"
        Me.车型SToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.车型SToolStripMenuItem.Text = "车型"
        '
        '客户分类ToolStripMenuItem
        '
        Me.客户分类ToolStripMenuItem.Name = "客户分类ToolStripMenuItem"
        Me.客户分类ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.客户分类ToolStripMenuItem.Text = "客户分类"
        '
        '供应商分类ToolStripMenuItem
        '
        Me.供应商分类ToolStripMenuItem.Name = "供应商分类ToolStripMenuItem"
        Me.供应商分类ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.供应商分类ToolStripMenuItem.Text = "供应商分类"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        '会员卡分类ToolStripMenuItem
        '
        Me.会员卡分类ToolStripMenuItem.Name = "会员卡分类ToolStripMenuItem"
        Me.会员卡分类ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.会员卡分类ToolStripMenuItem.Text = "会员分类"
        '
        '退出EToolStripMenuItem
        '
        Me.退出EToolStripMenuItem.Name = "退出EToolStripMenuItem"
        Me.退出EToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.退出EToolStripMenuItem.Text = "退  出(&E)"
        '
        '每日工作DToolStripMenuItem
        '
        Me.每日工作DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.美容新单NToolStripMenuItem, Me.销售新单SToolStripMenuItem, Me.采购BToolStripMenuItem, Me.库存WToolStripMenuItem, Me.收支MToolStripMenuItem, Me.年季审YToolStripMenuItem})
        Me.每日工作DToolStripMenuItem.Name = "每日工作DToolStripMenuItem"
        Me.每日工作DToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.每日工作DToolStripMenuItem.Text = "每日工作(&D)"
        '
        '美容新单NToolStripMenuItem
        '
        Me.美容新单NToolStripMenuItem.Name = "美容新单NToolStripMenuItem"
        Me.美容新单NToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.美容新单NToolStripMenuItem.Text = "美容(&N)"
        '
        '销售新单SToolStripMenuItem
        '
        Me.销售新单SToolStripMenuItem.Image = CType(resources.GetObject("销售新单SToolStripMenuItem.Image"), System.Drawing.Image)
        Me.销售新单SToolStripMenuItem.Name = "销售新单SToolStripMenuItem"
        Me.销售新单SToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.销售新单SToolStripMenuItem.Text = "销售(&S)"
        '
        '采购BToolStripMenuItem
        '
        Me.采购BToolStripMenuItem.Image = CType(resources.GetObject("采购BToolStripMenuItem.Image"), System.Drawing.Image)
        Me.采购BToolStripMenuItem.Name = "采购BToolStripMenuItem"
        Me.采购BToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.采购BToolStripMenuItem.Text = "采购(&B)"
        '
        '库存WToolStripMenuItem
        '
        Me.库存WToolStripMenuItem.Image = CType(resources.GetObject("库存WToolStripMenuItem.Image"), System.Drawing.Image)
        Me.库存WToolStripMenuItem.Name = "库存WToolStripMenuItem"
        Me.库存WToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.库存WToolStripMenuItem.Text = "库存(&W)"
        '
        '收支MToolStripMenuItem
        '
        Me.收支MToolStripMenuItem.Image = CType(resources.GetObject("收支MToolStripMenuItem.Image"), System.Drawing.Image)
        Me.收支MToolStripMenuItem.Name = "收支MToolStripMenuItem"
        Me.收支MToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.收支MToolStripMenuItem.Text = "其它收支(&M)"
        '
        '年季审YToolStripMenuItem
        '
        Me.年季审YToolStripMenuItem.Enabled = False
        Me.年季审YToolStripMenuItem.Name = "年季审YToolStripMenuItem"
        Me.年季审YToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.年季审YToolStripMenuItem.Text = "年季审(&Y)"
        Me.年季审YToolStripMenuItem.Visible = False
        '
        '辅助管理CToolStripMenuItem
        '
        Me.辅助管理CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.查询FToolStripMenuItem, Me.ToolStripMenuItem5, Me.统计CToolStripMenuItem, Me.采购统计ToolStripMenuItem, Me.销售统计SToolStripMenuItem, Me.ToolStripSeparator3, Me.要事提醒TToolStripMenuItem})
        Me.辅助管理CToolStripMenuItem.Name = "辅助管理CToolStripMenuItem"
        Me.辅助管理CToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.辅助管理CToolStripMenuItem.Text = "辅助管理(&C)"
        '
        '查询FToolStripMenuItem
        '
        Me.查询FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.会员ToolStripMenuItem, Me.供应商ToolStripMenuItem, Me.客户ToolStripMenuItem, Me.车辆ToolStripMenuItem})
        Me.查询FToolStripMenuItem.Image = CType(resources.GetObject("查询FToolStripMenuItem.Image"), System.Drawing.Image)
        Me.查询FToolStripMenuItem.Name = "查询FToolStripMenuItem"
        Me.查询FToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.查询FToolStripMenuItem.Text = "查询(&F)"
        '
        '会员ToolStripMenuItem
        '
        Me.会员ToolStripMenuItem.Image = CType(resources.GetObject("会员ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.会员ToolStripMenuItem.Name = "会员ToolStripMenuItem"
        Me.会员ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.会员ToolStripMenuItem.Text = "会员"
        '
        '供应商ToolStripMenuItem
        '
        Me.供应商ToolStripMenuItem.Image = CType(resources.GetObject("供应商ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.供应商ToolStripMenuItem.Name = "供应商ToolStripMenuItem"
        Me.供应商ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.供应商ToolStripMenuItem.Text = "供应商"
        '
        '客户ToolStripMenuItem
        '
        Me.客户ToolStripMenuItem.Image = CType(resources.GetObject("客户ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.客户ToolStripMenuItem.Name = "客户ToolStripMenuItem"
        Me.客户ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.客户ToolStripMenuItem.Text = "客户"
        '
        '车辆ToolStripMenuItem
        '
        Me.车辆ToolStripMenuItem.Image = CType(resources.GetObject("车辆ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.车辆ToolStripMenuItem.Name = "车辆ToolStripMenuItem"
        Me.车辆ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.车辆ToolStripMenuItem.Text = "车辆"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(133, 6)
        '
        '统计CToolStripMenuItem
        '
        Me.统计CToolStripMenuItem.Name = "统计CToolStripMenuItem"
        Me.统计CToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.统计CToolStripMenuItem.Text = "财务统计(&C)"
        '
        '采购统计ToolStripMenuItem
        '
        Me.采购统计ToolStripMenuItem.Name = "采购统计ToolStripMenuItem"
        Me.采购统计ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.采购统计ToolStripMenuItem.Text = "采购统计(&B)"
        '
        '销售统计SToolStripMenuItem
        '
        Me.销售统计SToolStripMenuItem.Name = "销售统计SToolStripMenuItem"
        Me.销售统计SToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.销售统计SToolStripMenuItem.Text = "销售统计(&S)"
        Me.销售统计SToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(133, 6)
        '
        '要事提醒TToolStripMenuItem
        '
        Me.要事提醒TToolStripMenuItem.Enabled = False
        Me.要事提醒TToolStripMenuItem.Image = CType(resources.GetObject("要事提醒TToolStripMenuItem.Image"), System.Drawing.Image)
        Me.要事提醒TToolStripMenuItem.Name = "要事提醒TToolStripMenuItem"
        Me.要事提醒TToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.要事提醒TToolStripMenuItem.Text = "要事提醒(&T)"
        '
        '系统管理SToolStripMenuItem
        '
        Me.系统管理SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统设置DToolStripMenuItem, Me.用户信息UToolStripMenuItem, Me.权限管理PToolStripMenuItem, Me.数据备份CToolStripMenuItem, Me.数据恢复ToolStripMenuItem, Me.注销ToolStripMenuItem})
        Me.系统管理SToolStripMenuItem.Name = "系统管理SToolStripMenuItem"
        Me.系统管理SToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.系统管理SToolStripMenuItem.Text = "系统管理(&S)"
        Me.系统管理SToolStripMenuItem.Visible = False
        '
        '系统设置DToolStripMenuItem
        '
        Me.系统设置DToolStripMenuItem.Image = CType(resources.GetObject("系统设置DToolStripMenuItem.Image"), System.Drawing.Image)
        Me.系统设置DToolStripMenuItem.Name = "系统设置DToolStripMenuItem"
        Me.系统设置DToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.系统设置DToolStripMenuItem.Text = "系统设置(&D)"
        '
        '用户信息UToolStripMenuItem
        '
        Me.用户信息UToolStripMenuItem.Image = CType(resources.GetObject("用户信息UToolStripMenuItem.Image"), System.Drawing.Image)
        Me.用户信息UToolStripMenuItem.Name = "用户信息UToolStripMenuItem"
        Me.用户信息UToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.用户信息UToolStripMenuItem.Text = "用户信息(&U)"
        '
        '权限管理PToolStripMenuItem
        '
        Me.权限管理PToolStripMenuItem.Image = CType(resources.GetObject("权限管理PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.权限管理PToolStripMenuItem.Name = "权限管理PToolStripMenuItem"
        Me.权限管理PToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.权限管理PToolStripMenuItem.Text = "权限管理(&P)"
        '
        '数据备份CToolStripMenuItem
        '
        Me.数据备份CToolStripMenuItem.Image = CType(resources.GetObject("数据备份CToolStripMenuItem.Image"), System.Drawing.Image)
        Me.数据备份CToolStripMenuItem.Name = "数据备份CToolStripMenuItem"
        Me.数据备份CToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.数据备份CToolStripMenuItem.Text = "数据备份(&C)"
        '
        '数据恢复ToolStripMenuItem
        '
        Me.数据恢复ToolStripMenuItem.Image = CType(resources.GetObject("数据恢复ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.数据恢复ToolStripMenuItem.Name = "数据恢复ToolStripMenuItem"
        Me.数据恢复ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.数据恢复ToolStripMenuItem.Text = "数据恢复(&R)"
        '
        '注销ToolStripMenuItem
        '
        Me.注销ToolStripMenuItem.Name = "注销ToolStripMenuItem"
        Me.注销ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.注销ToolStripMenuItem.Text = "注销(&C)"
        '
        '报表输出RToolStripMenuItem
        '
        Me.报表输出RToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.美容历史HToolStripMenuItem, Me.美容材料MToolStripMenuItem, Me.美容项目OToolStripMenuItem1, Me.ToolStripMenuItem6, Me.收款记录ToolStripMenuItem, Me.美容统计ToolStripMenuItem, Me.销售统计ToolStripMenuItem, Me.采购统计ToolStripMenuItem1, Me.库存统计ToolStripMenuItem, Me.ToolStripMenuItem7, Me.ToolStripMenuItem9, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21, Me.收支报表ToolStripMenuItem})
        Me.报表输出RToolStripMenuItem.Name = "报表输出RToolStripMenuItem"
        Me.报表输出RToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.报表输出RToolStripMenuItem.Text = "报表输出(&R)"
        '
        '美容历史HToolStripMenuItem
        '
        Me.美容历史HToolStripMenuItem.Image = CType(resources.GetObject("美容历史HToolStripMenuItem.Image"), System.Drawing.Image)
        Me.美容历史HToolStripMenuItem.Name = "美容历史HToolStripMenuItem"
        Me.美容历史HToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.美容历史HToolStripMenuItem.Text = "美容历史报表(&H)"
        '
        '美容材料MToolStripMenuItem
        '
        Me.美容材料MToolStripMenuItem.Image = CType(resources.GetObject("美容材料MToolStripMenuItem.Image"), System.Drawing.Image)
        Me.美容材料MToolStripMenuItem.Name = "美容材料MToolStripMenuItem"
        Me.美容材料MToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.美容材料MToolStripMenuItem.Text = "美容材料报表(&M)"
        '
        '美容项目OToolStripMenuItem1
        '
        Me.美容项目OToolStripMenuItem1.Image = CType(resources.GetObject("美容项目OToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.美容项目OToolStripMenuItem1.Name = "美容项目OToolStripMenuItem1"
        Me.美容项目OToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.美容项目OToolStripMenuItem1.Text = "美容项目报表(&O)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(169, 6)
        '
        '收款记录ToolStripMenuItem
        '
        Me.收款记录ToolStripMenuItem.Image = CType(resources.GetObject("收款记录ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.收款记录ToolStripMenuItem.Name = "收款记录ToolStripMenuItem"
        Me.收款记录ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.收款记录ToolStripMenuItem.Text = "收款记录报表(&A)"
        Me.收款记录ToolStripMenuItem.Visible = False
        '
        '美容统计ToolStripMenuItem
        '
        Me.美容统计ToolStripMenuItem.Image = CType(resources.GetObject("美容统计ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.美容统计ToolStripMenuItem.Name = "美容统计ToolStripMenuItem"
        Me.美容统计ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.美容统计ToolStripMenuItem.Text = "美容统计报表(&H)"
        Me.美容统计ToolStripMenuItem.Visible = False
        '
        '销售统计ToolStripMenuItem
        '
        Me.销售统计ToolStripMenuItem.Image = CType(resources.GetObject("销售统计ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.销售统计ToolStripMenuItem.Name = "销售统计ToolStripMenuItem"
        Me.销售统计ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.销售统计ToolStripMenuItem.Text = "销售统计报表(&S)"
        '
        '采购统计ToolStripMenuItem1
        '
        Me.采购统计ToolStripMenuItem1.Image = CType(resources.GetObject("采购统计ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.采购统计ToolStripMenuItem1.Name = "采购统计ToolStripMenuItem1"
        Me.采购统计ToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.采购统计ToolStripMenuItem1.Text = "采购统计报表(&B)"
        Me.采购统计ToolStripMenuItem1.Visible = False
        '
        '库存统计ToolStripMenuItem
        '
        Me.库存统计ToolStripMenuItem.Image = CType(resources.GetObject("库存统计ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.库存统计ToolStripMenuItem.Name = "库存统计ToolStripMenuItem"
        Me.库存统计ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.库存统计ToolStripMenuItem.Text = "库存统计报表(&C)"
        Me.库存统计ToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem9.Text = "车辆信息报表(&C)"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Image = CType(resources.GetObject("ToolStripMenuItem19.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem19.Text = "客户信息报表(&R)"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = CType(resources.GetObject("ToolStripMenuItem20.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem20.Text = "其它收支报表(&R)"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Image = CType(resources.GetObject("ToolStripMenuItem21.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem21.Text = "会员信息报表(&R)"
        '
        '收支报表ToolStripMenuItem
        '
        Me.收支报表ToolStripMenuItem.Image = CType(resources.GetObject("收支报表ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.收支报表ToolStripMenuItem.Name = "收支报表ToolStripMenuItem"
        Me.收支报表ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.收支报表ToolStripMenuItem.Text = "供应商信息报表(&P)"
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.如何使用UToolStripMenuItem, Me.如何注册RToolStripMenuItem, Me.关于AToolStripMenuItem})
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        Me.帮助HToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.帮助HToolStripMenuItem.Text = "帮助(&H)"
        '
        '如何使用UToolStripMenuItem
        '
        Me.如何使用UToolStripMenuItem.Image = CType(resources.GetObject("如何使用UToolStripMenuItem.Image"), System.Drawing.Image)
        Me.如何使用UToolStripMenuItem.Name = "如何使用UToolStripMenuItem"
        Me.如何使用UToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.如何使用UToolStripMenuItem.Text = "如何使用(&U)"
        Me.如何使用UToolStripMenuItem.Visible = False
        '
        '如何注册RToolStripMenuItem
        '
        Me.如何注册RToolStripMenuItem.Name = "如何注册RToolStripMenuItem"
        Me.如何注册RToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.如何注册RToolStripMenuItem.Text = "如何注册(&R)"
        '
        '关于AToolStripMenuItem
        '
        Me.关于AToolStripMenuItem.Name = "关于AToolStripMenuItem"
        Me.关于AToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.关于AToolStripMenuItem.Text = "关于(&A)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 559)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(137, 17)
        Me.ToolStripStatusLabel1.Text = "智达软件--汽车美容管理"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripMargin = New System.Windows.Forms.Padding(3, 2, 2, 2)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolAdd, Me.ToolEdit, Me.ToolDel, Me.ToolStripSeparator4, Me.ToolFind, Me.ToolStripButton26, Me.ToolDesign, Me.ToolStripSeparator5, Me.ToolSurplus, Me.ToolTimer, Me.ToolStripSeparator6, Me.ToolPrint, Me.ToolHelp, Me.ToolStripSeparator7, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(792, 25)
        Me.ToolStrip2.TabIndex = 5
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolAdd
        '
        Me.ToolAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolAdd.Image = CType(resources.GetObject("ToolAdd.Image"), System.Drawing.Image)
        Me.ToolAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAdd.Name = "ToolAdd"
        Me.ToolAdd.Size = New System.Drawing.Size(23, 22)
        Me.ToolAdd.Text = "ToolStripButton27"
        Me.ToolAdd.ToolTipText = "添加"
        '
        'ToolEdit
        '
        Me.ToolEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolEdit.Image = CType(resources.GetObject("ToolEdit.Image"), System.Drawing.Image)
        Me.ToolEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolEdit.Name = "ToolEdit"
        Me.ToolEdit.Size = New System.Drawing.Size(23, 22)
        Me.ToolEdit.Text = "ToolStripButton32"
        Me.ToolEdit.ToolTipText = "修改"
        '
        'ToolDel
        '
        Me.ToolDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolDel.Image = CType(resources.GetObject("ToolDel.Image"), System.Drawing.Image)
        Me.ToolDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolDel.Name = "ToolDel"
        Me.ToolDel.Size = New System.Drawing.Size(23, 22)
        Me.ToolDel.Text = "ToolStripButton28"
        Me.ToolDel.ToolTipText = "删除"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolFind
        '
        Me.ToolFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolFind.Image = CType(resources.GetObject("ToolFind.Image"), System.Drawing.Image)
        Me.ToolFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolFind.Name = "ToolFind"
        Me.ToolFind.Size = New System.Drawing.Size(23, 22)
        Me.ToolFind.Text = "查找"
        Me.ToolFind.ToolTipText = "查找"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.会员ToolStripMenuItem1, Me.供应商ToolStripMenuItem1, Me.客户ToolStripMenuItem1, Me.车辆ToolStripMenuItem1})
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripButton26.Text = "搜索"
        '
        '会员ToolStripMenuItem1
        '
        Me.会员ToolStripMenuItem1.Image = CType(resources.GetObject("会员ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.会员ToolStripMenuItem1.Name = "会员ToolStripMenuItem1"
        Me.会员ToolStripMenuItem1.Size = New System.Drawing.Size(106, 22)
        Me.会员ToolStripMenuItem1.Text = "会员"
        '
        '供应商ToolStripMenuItem1
        '
        Me.供应商ToolStripMenuItem1.Image = CType(resources.GetObject("供应商ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.供应商ToolStripMenuItem1.Name = "供应商ToolStripMenuItem1"
        Me.供应商ToolStripMenuItem1.Size = New System.Drawing.Size(106, 22)
        Me.供应商ToolStripMenuItem1.Text = "供应商"
        '
        '客户ToolStripMenuItem1
        '
        Me.客户ToolStripMenuItem1.Image = CType(resources.GetObject("客户ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.客户ToolStripMenuItem1.Name = "客户ToolStripMenuItem1"
        Me.客户ToolStripMenuItem1.Size = New System.Drawing.Size(106, 22)
        Me.客户ToolStripMenuItem1.Text = "客户"
        '
        '车辆ToolStripMenuItem1
        '
        Me.车辆ToolStripMenuItem1.Image = CType(resources.GetObject("车辆ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.车辆ToolStripMenuItem1.Name = "车辆ToolStripMenuItem1"
        Me.车辆ToolStripMenuItem1.Size = New System.Drawing.Size(106, 22)
        Me.车辆ToolStripMenuItem1.Text = "车辆"
        '
        'ToolDesign
        '
        Me.ToolDesign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolDesign.Image = CType(resources.GetObject("ToolDesign.Image"), System.Drawing.Image)
        Me.ToolDesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolDesign.Name = "ToolDesign"
        Me.ToolDesign.Size = New System.Drawing.Size(23, 22)
        Me.ToolDesign.Text = "系统设置"
        Me.ToolDesign.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolSurplus
        '
        Me.ToolSurplus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolSurplus.Image = CType(resources.GetObject("ToolSurplus.Image"), System.Drawing.Image)
        Me.ToolSurplus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolSurplus.Name = "ToolSurplus"
        Me.ToolSurplus.Size = New System.Drawing.Size(23, 22)
        Me.ToolSurplus.Text = "库存"
        '
        'ToolTimer
        '
        Me.ToolTimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolTimer.Enabled = False
        Me.ToolTimer.Image = CType(resources.GetObject("ToolTimer.Image"), System.Drawing.Image)
        Me.ToolTimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolTimer.Name = "ToolTimer"
        Me.ToolTimer.Size = New System.Drawing.Size(23, 22)
        Me.ToolTimer.Text = "要事提醒"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolPrint
        '
        Me.ToolPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolPrint.Image = CType(resources.GetObject("ToolPrint.Image"), System.Drawing.Image)
        Me.ToolPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolPrint.Name = "ToolPrint"
        Me.ToolPrint.Size = New System.Drawing.Size(23, 22)
        Me.ToolPrint.Text = "打印报表"
        Me.ToolPrint.ToolTipText = "打印"
        '
        'ToolHelp
        '
        Me.ToolHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolHelp.Enabled = False
        Me.ToolHelp.Image = CType(resources.GetObject("ToolHelp.Image"), System.Drawing.Image)
        Me.ToolHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolHelp.Name = "ToolHelp"
        Me.ToolHelp.Size = New System.Drawing.Size(23, 22)
        Me.ToolHelp.Text = "帮助"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator7.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "备份数据"
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "恢复数据"
        Me.ToolStripButton2.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem18, Me.ToolStripMenuItem17, Me.ToolStripMenuItem16, Me.ToolStripMenuItem15})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(190, 202)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem10.Text = "系统设置(&D)"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem11.Text = "用户信息(&U)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem12.Text = "权限管理(&P)"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("ToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem13.Text = "数据备份(&C)"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem14.Text = "数据恢复(&R)"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Image = CType(resources.GetObject("ToolStripMenuItem18.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem18.Text = "注销(&C)"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = CType(resources.GetObject("ToolStripMenuItem17.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem17.Text = "   "
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem16.Text = "   "
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(189, 22)
        Me.ToolStripMenuItem15.Text = "退出(&E)"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'Mainfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 581)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Mainfrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "智达汽车美容管理系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Public WithEvents 基本资料BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 车辆信息CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 美容项目OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 客户信息GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 供应商信息PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 固定信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents 车牌前导QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 员工档案EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents 车型SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 客户分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 供应商分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 每日工作DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 美容新单NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 销售新单SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 采购BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 库存WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 收支MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 年季审YToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents 会员卡分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents 退出EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 辅助管理CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 查询FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 会员ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 供应商ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 客户ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 车辆ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 统计CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 采购统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 销售统计SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents 要事提醒TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 系统管理SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 系统设置DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 用户信息UToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 权限管理PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 数据备份CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 数据恢复ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 注销ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 报表输出RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 美容历史HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 美容材料MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 美容项目OToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 收款记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents 美容统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 收支报表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 库存统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 采购统计ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 销售统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 帮助HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 如何使用UToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 如何注册RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 关于AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Public WithEvents ToolAdd As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolPrint As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolDel As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolFind As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolEdit As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolDesign As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolSurplus As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolTimer As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolHelp As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripSplitButton
    Public WithEvents 会员ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 供应商ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 客户ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 车辆ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
