<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemberEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MemberEdit))
        Me.Address = New System.Windows.Forms.TextBox
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.MemberCard = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmbCardType = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.DriverName = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.CmbCarType = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CarID = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.SurplusValue = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Appearance = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Discount = New System.Windows.Forms.TextBox
        Me.IDCard = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.DTIssueCard = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.Phone = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GuestName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GuestID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(270, 129)
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(242, 21)
        Me.Address.TabIndex = 12
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(270, 156)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(242, 21)
        Me.Explain.TabIndex = 13
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(214, 165)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 12)
        Me.Label22.TabIndex = 55
        Me.Label22.Text = "备注："
        '
        'MemberCard
        '
        Me.MemberCard.Location = New System.Drawing.Point(90, 18)
        Me.MemberCard.Name = "MemberCard"
        Me.MemberCard.Size = New System.Drawing.Size(106, 21)
        Me.MemberCard.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(431, 222)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "保存(&S)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbCardType)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.DriverName)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.CmbCarType)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.CarID)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.SurplusValue)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Appearance)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Discount)
        Me.GroupBox1.Controls.Add(Me.IDCard)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTIssueCard)
        Me.GroupBox1.Controls.Add(Me.Address)
        Me.GroupBox1.Controls.Add(Me.Explain)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.MemberCard)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Phone)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.GuestName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.GuestID)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 191)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "会员卡信息"
        '
        'CmbCardType
        '
        Me.CmbCardType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCardType.FormattingEnabled = True
        Me.CmbCardType.Location = New System.Drawing.Point(419, 74)
        Me.CmbCardType.Name = "CmbCardType"
        Me.CmbCardType.Size = New System.Drawing.Size(93, 20)
        Me.CmbCardType.TabIndex = 76
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(373, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "卡类型："
        '
        'DriverName
        '
        Me.DriverName.Location = New System.Drawing.Point(270, 75)
        Me.DriverName.Name = "DriverName"
        Me.DriverName.Size = New System.Drawing.Size(93, 21)
        Me.DriverName.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(214, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 12)
        Me.Label14.TabIndex = 75
        Me.Label14.Text = "司机："
        '
        'CmbCarType
        '
        Me.CmbCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCarType.FormattingEnabled = True
        Me.CmbCarType.Location = New System.Drawing.Point(419, 45)
        Me.CmbCarType.Name = "CmbCarType"
        Me.CmbCarType.Size = New System.Drawing.Size(93, 20)
        Me.CmbCarType.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(373, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 12)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "车型："
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(270, 45)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(93, 21)
        Me.CarID.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(214, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 12)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "车牌号："
        '
        'SurplusValue
        '
        Me.SurplusValue.Location = New System.Drawing.Point(419, 18)
        Me.SurplusValue.Name = "SurplusValue"
        Me.SurplusValue.Size = New System.Drawing.Size(93, 21)
        Me.SurplusValue.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(373, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 12)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "余额："
        '
        'Appearance
        '
        Me.Appearance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Appearance.FormattingEnabled = True
        Me.Appearance.Items.AddRange(New Object() {"启用", "停用", "挂失"})
        Me.Appearance.Location = New System.Drawing.Point(270, 18)
        Me.Appearance.Name = "Appearance"
        Me.Appearance.Size = New System.Drawing.Size(93, 20)
        Me.Appearance.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(214, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 12)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "状态："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 12)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "折扣："
        '
        'Discount
        '
        Me.Discount.Location = New System.Drawing.Point(90, 157)
        Me.Discount.Name = "Discount"
        Me.Discount.Size = New System.Drawing.Size(106, 21)
        Me.Discount.TabIndex = 5
        '
        'IDCard
        '
        Me.IDCard.Location = New System.Drawing.Point(270, 103)
        Me.IDCard.Name = "IDCard"
        Me.IDCard.Size = New System.Drawing.Size(242, 21)
        Me.IDCard.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(214, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 12)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "身份证："
        '
        'DTIssueCard
        '
        Me.DTIssueCard.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTIssueCard.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTIssueCard.Location = New System.Drawing.Point(90, 103)
        Me.DTIssueCard.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTIssueCard.Name = "DTIssueCard"
        Me.DTIssueCard.Size = New System.Drawing.Size(106, 21)
        Me.DTIssueCard.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(214, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "地址："
        '
        'Phone
        '
        Me.Phone.Location = New System.Drawing.Point(90, 130)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(106, 21)
        Me.Phone.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "电话："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "发卡日期："
        '
        'GuestName
        '
        Me.GuestName.Location = New System.Drawing.Point(90, 75)
        Me.GuestName.Name = "GuestName"
        Me.GuestName.Size = New System.Drawing.Size(106, 21)
        Me.GuestName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "客户名称："
        '
        'GuestID
        '
        Me.GuestID.Location = New System.Drawing.Point(90, 45)
        Me.GuestID.Name = "GuestID"
        Me.GuestID.Size = New System.Drawing.Size(106, 21)
        Me.GuestID.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "客户编号："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "卡号："
        '
        'MemberEdit
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 257)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MemberEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "会员信息-[添加]"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Address As System.Windows.Forms.TextBox
    Public WithEvents Explain As System.Windows.Forms.TextBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents MemberCard As System.Windows.Forms.TextBox
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Phone As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents GuestName As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents GuestID As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents DTIssueCard As System.Windows.Forms.DateTimePicker
    Public WithEvents IDCard As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Discount As System.Windows.Forms.TextBox
    Public WithEvents SurplusValue As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Appearance As System.Windows.Forms.ComboBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents CmbCarType As System.Windows.Forms.ComboBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents CarID As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents DriverName As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CmbCardType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
