<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HairdressingOrderEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HairdressingOrderEdit))
        Me.DTInFactory = New System.Windows.Forms.DateTimePicker
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.DTOutFactory = New System.Windows.Forms.DateTimePicker
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.AlreadyGetMoney = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BrowseMaterial = New System.Windows.Forms.Button
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.AllCount = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.OtherExpenses = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.CarEngine = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ButSave = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Phone = New System.Windows.Forms.TextBox
        Me.SurplusValue = New System.Windows.Forms.TextBox
        Me.CarPosition = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.CarID = New System.Windows.Forms.TextBox
        Me.LabDiscount = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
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
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ObjMoneyCount = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.BrowseObj = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.MaterialMoneyCount = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DTInFactory
        '
        Me.DTInFactory.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTInFactory.Location = New System.Drawing.Point(81, 190)
        Me.DTInFactory.Name = "DTInFactory"
        Me.DTInFactory.Size = New System.Drawing.Size(84, 21)
        Me.DTInFactory.TabIndex = 71
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(247, 215)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(84, 21)
        Me.Explain.TabIndex = 77
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(184, 219)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "说明："
        '
        'DTOutFactory
        '
        Me.DTOutFactory.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTOutFactory.Location = New System.Drawing.Point(247, 190)
        Me.DTOutFactory.Name = "DTOutFactory"
        Me.DTOutFactory.Size = New System.Drawing.Size(84, 21)
        Me.DTOutFactory.TabIndex = 73
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "单价"
        Me.ColumnHeader9.Width = 57
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "数量"
        Me.ColumnHeader8.Width = 57
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "总额"
        '
        'AlreadyGetMoney
        '
        Me.AlreadyGetMoney.Location = New System.Drawing.Point(247, 240)
        Me.AlreadyGetMoney.Name = "AlreadyGetMoney"
        Me.AlreadyGetMoney.Size = New System.Drawing.Size(84, 21)
        Me.AlreadyGetMoney.TabIndex = 43
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(184, 246)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "已收金额："
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "材料名称"
        Me.ColumnHeader7.Width = 70
        '
        'BrowseMaterial
        '
        Me.BrowseMaterial.Image = CType(resources.GetObject("BrowseMaterial.Image"), System.Drawing.Image)
        Me.BrowseMaterial.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseMaterial.Location = New System.Drawing.Point(6, 249)
        Me.BrowseMaterial.Name = "BrowseMaterial"
        Me.BrowseMaterial.Size = New System.Drawing.Size(66, 21)
        Me.BrowseMaterial.TabIndex = 57
        Me.BrowseMaterial.Text = "浏览..."
        Me.BrowseMaterial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListView2
        '
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListView2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.Location = New System.Drawing.Point(5, 4)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(333, 239)
        Me.ListView2.TabIndex = 56
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "材料编号"
        Me.ColumnHeader1.Width = 70
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(114, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripMenuItem1.Text = "添加(&A)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripMenuItem2.Text = "删除(&D)"
        '
        'AllCount
        '
        Me.AllCount.Location = New System.Drawing.Point(81, 240)
        Me.AllCount.Name = "AllCount"
        Me.AllCount.Size = New System.Drawing.Size(84, 21)
        Me.AllCount.TabIndex = 59
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(18, 244)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "总计："
        '
        'OtherExpenses
        '
        Me.OtherExpenses.Location = New System.Drawing.Point(247, 138)
        Me.OtherExpenses.Name = "OtherExpenses"
        Me.OtherExpenses.Size = New System.Drawing.Size(84, 21)
        Me.OtherExpenses.TabIndex = 75
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 196)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 70
        Me.Label13.Text = "进厂时间："
        '
        'CarEngine
        '
        Me.CarEngine.Location = New System.Drawing.Point(247, 87)
        Me.CarEngine.Name = "CarEngine"
        Me.CarEngine.Size = New System.Drawing.Size(84, 21)
        Me.CarEngine.TabIndex = 69
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(184, 194)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "出厂时间："
        '
        'ButSave
        '
        Me.ButSave.Image = CType(resources.GetObject("ButSave.Image"), System.Drawing.Image)
        Me.ButSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButSave.Location = New System.Drawing.Point(263, 323)
        Me.ButSave.Name = "ButSave"
        Me.ButSave.Size = New System.Drawing.Size(67, 23)
        Me.ButSave.TabIndex = 6
        Me.ButSave.Text = "保存(&S)"
        Me.ButSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "电话："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "车架："
        '
        'Phone
        '
        Me.Phone.Location = New System.Drawing.Point(81, 138)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(84, 21)
        Me.Phone.TabIndex = 65
        '
        'SurplusValue
        '
        Me.SurplusValue.Enabled = False
        Me.SurplusValue.Location = New System.Drawing.Point(247, 35)
        Me.SurplusValue.Name = "SurplusValue"
        Me.SurplusValue.ReadOnly = True
        Me.SurplusValue.Size = New System.Drawing.Size(84, 21)
        Me.SurplusValue.TabIndex = 63
        '
        'CarPosition
        '
        Me.CarPosition.Location = New System.Drawing.Point(81, 87)
        Me.CarPosition.Name = "CarPosition"
        Me.CarPosition.Size = New System.Drawing.Size(84, 21)
        Me.CarPosition.TabIndex = 67
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(184, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "引擎："
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(350, 300)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CarID)
        Me.TabPage1.Controls.Add(Me.AllCount)
        Me.TabPage1.Controls.Add(Me.LabDiscount)
        Me.TabPage1.Controls.Add(Me.DTInFactory)
        Me.TabPage1.Controls.Add(Me.AlreadyGetMoney)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Explain)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.DTOutFactory)
        Me.TabPage1.Controls.Add(Me.OtherExpenses)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.CarEngine)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Phone)
        Me.TabPage1.Controls.Add(Me.SurplusValue)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.CarPosition)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.CardType)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.GuestName)
        Me.TabPage1.Controls.Add(Me.CmbComputMan)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.MainFix)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.AcceptOrderMan)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.CmbGuestID)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.CarType)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.MemberCard)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.OrderID)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(342, 275)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本信息"
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(81, 61)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(84, 21)
        Me.CarID.TabIndex = 79
        '
        'LabDiscount
        '
        Me.LabDiscount.AutoSize = True
        Me.LabDiscount.ForeColor = System.Drawing.Color.Red
        Me.LabDiscount.Location = New System.Drawing.Point(49, 244)
        Me.LabDiscount.Name = "LabDiscount"
        Me.LabDiscount.Size = New System.Drawing.Size(17, 12)
        Me.LabDiscount.TabIndex = 78
        Me.LabDiscount.Text = "  "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(184, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "其它费用："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "卡类型："
        '
        'CardType
        '
        Me.CardType.Enabled = False
        Me.CardType.Location = New System.Drawing.Point(81, 35)
        Me.CardType.Name = "CardType"
        Me.CardType.ReadOnly = True
        Me.CardType.Size = New System.Drawing.Size(84, 21)
        Me.CardType.TabIndex = 61
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(184, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "卡余额："
        '
        'GuestName
        '
        Me.GuestName.Location = New System.Drawing.Point(247, 113)
        Me.GuestName.Name = "GuestName"
        Me.GuestName.Size = New System.Drawing.Size(84, 21)
        Me.GuestName.TabIndex = 49
        '
        'CmbComputMan
        '
        Me.CmbComputMan.FormattingEnabled = True
        Me.CmbComputMan.Location = New System.Drawing.Point(81, 215)
        Me.CmbComputMan.Name = "CmbComputMan"
        Me.CmbComputMan.Size = New System.Drawing.Size(84, 20)
        Me.CmbComputMan.TabIndex = 57
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(18, 220)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "结算员："
        '
        'MainFix
        '
        Me.MainFix.FormattingEnabled = True
        Me.MainFix.Location = New System.Drawing.Point(247, 164)
        Me.MainFix.Name = "MainFix"
        Me.MainFix.Size = New System.Drawing.Size(84, 20)
        Me.MainFix.TabIndex = 55
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(184, 169)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "主修："
        '
        'AcceptOrderMan
        '
        Me.AcceptOrderMan.FormattingEnabled = True
        Me.AcceptOrderMan.Location = New System.Drawing.Point(81, 164)
        Me.AcceptOrderMan.Name = "AcceptOrderMan"
        Me.AcceptOrderMan.Size = New System.Drawing.Size(84, 20)
        Me.AcceptOrderMan.TabIndex = 53
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 169)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "接单员："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(184, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "客户名称："
        '
        'CmbGuestID
        '
        Me.CmbGuestID.FormattingEnabled = True
        Me.CmbGuestID.Items.AddRange(New Object() {"[浏览...]"})
        Me.CmbGuestID.Location = New System.Drawing.Point(81, 113)
        Me.CmbGuestID.Name = "CmbGuestID"
        Me.CmbGuestID.Size = New System.Drawing.Size(84, 20)
        Me.CmbGuestID.TabIndex = 50
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "客户编号："
        '
        'CarType
        '
        Me.CarType.Location = New System.Drawing.Point(247, 61)
        Me.CarType.Name = "CarType"
        Me.CarType.Size = New System.Drawing.Size(84, 21)
        Me.CarType.TabIndex = 47
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(184, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "车型："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "车牌号："
        '
        'MemberCard
        '
        Me.MemberCard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MemberCard.FormattingEnabled = True
        Me.MemberCard.Items.AddRange(New Object() {"[非会员]", "[浏览...]"})
        Me.MemberCard.Location = New System.Drawing.Point(247, 9)
        Me.MemberCard.Name = "MemberCard"
        Me.MemberCard.Size = New System.Drawing.Size(84, 20)
        Me.MemberCard.TabIndex = 43
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "会员卡："
        '
        'OrderID
        '
        Me.OrderID.Location = New System.Drawing.Point(81, 9)
        Me.OrderID.Name = "OrderID"
        Me.OrderID.Size = New System.Drawing.Size(84, 21)
        Me.OrderID.TabIndex = 41
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "单号："
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ObjMoneyCount)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.BrowseObj)
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(342, 275)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "服务项目"
        '
        'ObjMoneyCount
        '
        Me.ObjMoneyCount.Enabled = False
        Me.ObjMoneyCount.Location = New System.Drawing.Point(247, 248)
        Me.ObjMoneyCount.Name = "ObjMoneyCount"
        Me.ObjMoneyCount.ReadOnly = True
        Me.ObjMoneyCount.Size = New System.Drawing.Size(67, 21)
        Me.ObjMoneyCount.TabIndex = 61
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(193, 253)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 60
        Me.Label21.Text = "合计："
        '
        'BrowseObj
        '
        Me.BrowseObj.Image = CType(resources.GetObject("BrowseObj.Image"), System.Drawing.Image)
        Me.BrowseObj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseObj.Location = New System.Drawing.Point(6, 249)
        Me.BrowseObj.Name = "BrowseObj"
        Me.BrowseObj.Size = New System.Drawing.Size(66, 21)
        Me.BrowseObj.TabIndex = 59
        Me.BrowseObj.Text = "浏览..."
        Me.BrowseObj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader4, Me.ColumnHeader6})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(5, 4)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(333, 239)
        Me.ListView1.TabIndex = 58
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "项目编号"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "项目名称"
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "工时"
        Me.ColumnHeader5.Width = 57
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "工时价"
        Me.ColumnHeader4.Width = 57
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "计费方式"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加AToolStripMenuItem, Me.删除DToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 48)
        '
        '添加AToolStripMenuItem
        '
        Me.添加AToolStripMenuItem.Image = CType(resources.GetObject("添加AToolStripMenuItem.Image"), System.Drawing.Image)
        Me.添加AToolStripMenuItem.Name = "添加AToolStripMenuItem"
        Me.添加AToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.添加AToolStripMenuItem.Text = "添加(&A)"
        '
        '删除DToolStripMenuItem
        '
        Me.删除DToolStripMenuItem.Image = CType(resources.GetObject("删除DToolStripMenuItem.Image"), System.Drawing.Image)
        Me.删除DToolStripMenuItem.Name = "删除DToolStripMenuItem"
        Me.删除DToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.删除DToolStripMenuItem.Text = "删除(&D)"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.MaterialMoneyCount)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.BrowseMaterial)
        Me.TabPage3.Controls.Add(Me.ListView2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(342, 275)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "服务材料"
        '
        'MaterialMoneyCount
        '
        Me.MaterialMoneyCount.Enabled = False
        Me.MaterialMoneyCount.Location = New System.Drawing.Point(247, 248)
        Me.MaterialMoneyCount.Name = "MaterialMoneyCount"
        Me.MaterialMoneyCount.ReadOnly = True
        Me.MaterialMoneyCount.Size = New System.Drawing.Size(67, 21)
        Me.MaterialMoneyCount.TabIndex = 63
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(193, 253)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "合计："
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'HairdressingOrderEdit
        '
        Me.AcceptButton = Me.ButSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 358)
        Me.Controls.Add(Me.ButSave)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HairdressingOrderEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "美容记录-添加/修改"
        Me.TopMost = True
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DTInFactory As System.Windows.Forms.DateTimePicker
    Friend WithEvents Explain As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DTOutFactory As System.Windows.Forms.DateTimePicker
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AlreadyGetMoney As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BrowseMaterial As System.Windows.Forms.Button
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AllCount As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents OtherExpenses As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CarEngine As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ButSave As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Phone As System.Windows.Forms.TextBox
    Friend WithEvents SurplusValue As System.Windows.Forms.TextBox
    Friend WithEvents CarPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BrowseObj As System.Windows.Forms.Button
    Friend WithEvents ObjMoneyCount As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MaterialMoneyCount As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabDiscount As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CarID As System.Windows.Forms.TextBox

End Class
