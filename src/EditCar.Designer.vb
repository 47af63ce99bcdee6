<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCar))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Address = New System.Windows.Forms.TextBox
        Me.RoadUnit = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.DTNextInsurance = New System.Windows.Forms.DateTimePicker
        Me.Label21 = New System.Windows.Forms.Label
        Me.DTNextSeason = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.DTNextYear = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.DTNextProtect = New System.Windows.Forms.DateTimePicker
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GuestType = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.MemberCard = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.RoadNum = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.MotiveID = New System.Windows.Forms.TextBox
        Me.SeatNum = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.OilNum = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CmbYear = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CmbCarType = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.MovePhone = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Phone = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.DriverName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ConnectMan = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GuestName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GuestID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CarID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DTDriverBrith = New System.Windows.Forms.DateTimePicker
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Address)
        Me.GroupBox1.Controls.Add(Me.RoadUnit)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Explain)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.DTNextInsurance)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.DTNextSeason)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.DTNextYear)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.DTNextProtect)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.GuestType)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.MemberCard)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.RoadNum)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.MotiveID)
        Me.GroupBox1.Controls.Add(Me.SeatNum)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.OilNum)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.CmbYear)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.CmbCarType)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.MovePhone)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Phone)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DriverName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ConnectMan)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.GuestName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.GuestID)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CarID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DTDriverBrith)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(561, 258)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "车辆信息"
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(282, 222)
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(267, 21)
        Me.Address.TabIndex = 21
        '
        'RoadUnit
        '
        Me.RoadUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RoadUnit.FormattingEnabled = True
        Me.RoadUnit.Items.AddRange(New Object() {"里", "公里", "英里", "海里"})
        Me.RoadUnit.Location = New System.Drawing.Point(461, 111)
        Me.RoadUnit.Name = "RoadUnit"
        Me.RoadUnit.Size = New System.Drawing.Size(88, 20)
        Me.RoadUnit.TabIndex = 17
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(392, 117)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 12)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "里程单位："
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(90, 222)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(106, 21)
        Me.Explain.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(22, 229)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 12)
        Me.Label22.TabIndex = 55
        Me.Label22.Text = "备注："
        '
        'DTNextInsurance
        '
        Me.DTNextInsurance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextInsurance.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextInsurance.Location = New System.Drawing.Point(461, 194)
        Me.DTNextInsurance.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextInsurance.Name = "DTNextInsurance"
        Me.DTNextInsurance.Size = New System.Drawing.Size(88, 21)
        Me.DTNextInsurance.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(392, 201)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 12)
        Me.Label21.TabIndex = 53
        Me.Label21.Text = "下次保险："
        '
        'DTNextSeason
        '
        Me.DTNextSeason.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextSeason.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextSeason.Location = New System.Drawing.Point(282, 195)
        Me.DTNextSeason.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextSeason.Name = "DTNextSeason"
        Me.DTNextSeason.Size = New System.Drawing.Size(93, 21)
        Me.DTNextSeason.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(214, 199)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 12)
        Me.Label20.TabIndex = 51
        Me.Label20.Text = "下次季审："
        '
        'DTNextYear
        '
        Me.DTNextYear.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextYear.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextYear.Location = New System.Drawing.Point(461, 165)
        Me.DTNextYear.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextYear.Name = "DTNextYear"
        Me.DTNextYear.Size = New System.Drawing.Size(88, 21)
        Me.DTNextYear.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(392, 174)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 12)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "下次年审："
        '
        'DTNextProtect
        '
        Me.DTNextProtect.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTNextProtect.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTNextProtect.Location = New System.Drawing.Point(282, 168)
        Me.DTNextProtect.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTNextProtect.Name = "DTNextProtect"
        Me.DTNextProtect.Size = New System.Drawing.Size(93, 21)
        Me.DTNextProtect.TabIndex = 12
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(214, 174)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 12)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "下次养护："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(214, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 12)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "车主生日："
        '
        'GuestType
        '
        Me.GuestType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GuestType.FormattingEnabled = True
        Me.GuestType.Location = New System.Drawing.Point(461, 140)
        Me.GuestType.Name = "GuestType"
        Me.GuestType.Size = New System.Drawing.Size(88, 20)
        Me.GuestType.TabIndex = 18
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(392, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 12)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "客户类型："
        '
        'MemberCard
        '
        Me.MemberCard.Location = New System.Drawing.Point(282, 84)
        Me.MemberCard.Name = "MemberCard"
        Me.MemberCard.Size = New System.Drawing.Size(93, 21)
        Me.MemberCard.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(214, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 12)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "卡号："
        '
        'RoadNum
        '
        Me.RoadNum.Location = New System.Drawing.Point(282, 111)
        Me.RoadNum.Name = "RoadNum"
        Me.RoadNum.Size = New System.Drawing.Size(93, 21)
        Me.RoadNum.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(214, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 12)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "里程："
        '
        'MotiveID
        '
        Me.MotiveID.Location = New System.Drawing.Point(461, 84)
        Me.MotiveID.Name = "MotiveID"
        Me.MotiveID.Size = New System.Drawing.Size(88, 21)
        Me.MotiveID.TabIndex = 16
        '
        'SeatNum
        '
        Me.SeatNum.Location = New System.Drawing.Point(461, 54)
        Me.SeatNum.Name = "SeatNum"
        Me.SeatNum.Size = New System.Drawing.Size(88, 21)
        Me.SeatNum.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(392, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "座位数："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(392, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 12)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "发动机号："
        '
        'OilNum
        '
        Me.OilNum.Location = New System.Drawing.Point(282, 54)
        Me.OilNum.Name = "OilNum"
        Me.OilNum.Size = New System.Drawing.Size(93, 21)
        Me.OilNum.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(214, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 12)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "油量："
        '
        'CmbYear
        '
        Me.CmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbYear.FormattingEnabled = True
        Me.CmbYear.Location = New System.Drawing.Point(461, 24)
        Me.CmbYear.Name = "CmbYear"
        Me.CmbYear.Size = New System.Drawing.Size(88, 20)
        Me.CmbYear.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(392, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 12)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "年份："
        '
        'CmbCarType
        '
        Me.CmbCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCarType.FormattingEnabled = True
        Me.CmbCarType.Location = New System.Drawing.Point(282, 25)
        Me.CmbCarType.Name = "CmbCarType"
        Me.CmbCarType.Size = New System.Drawing.Size(93, 20)
        Me.CmbCarType.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(214, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "车型："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(214, 229)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "地址："
        '
        'MovePhone
        '
        Me.MovePhone.Location = New System.Drawing.Point(90, 195)
        Me.MovePhone.Name = "MovePhone"
        Me.MovePhone.Size = New System.Drawing.Size(106, 21)
        Me.MovePhone.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "手机："
        '
        'Phone
        '
        Me.Phone.Location = New System.Drawing.Point(90, 168)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(106, 21)
        Me.Phone.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "电话："
        '
        'DriverName
        '
        Me.DriverName.Location = New System.Drawing.Point(90, 142)
        Me.DriverName.Name = "DriverName"
        Me.DriverName.Size = New System.Drawing.Size(106, 21)
        Me.DriverName.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "司机："
        '
        'ConnectMan
        '
        Me.ConnectMan.Location = New System.Drawing.Point(90, 114)
        Me.ConnectMan.Name = "ConnectMan"
        Me.ConnectMan.Size = New System.Drawing.Size(106, 21)
        Me.ConnectMan.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "联系人："
        '
        'GuestName
        '
        Me.GuestName.Location = New System.Drawing.Point(90, 84)
        Me.GuestName.Name = "GuestName"
        Me.GuestName.Size = New System.Drawing.Size(106, 21)
        Me.GuestName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "客户名称："
        '
        'GuestID
        '
        Me.GuestID.Location = New System.Drawing.Point(90, 54)
        Me.GuestID.Name = "GuestID"
        Me.GuestID.Size = New System.Drawing.Size(106, 21)
        Me.GuestID.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "客户编号："
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(90, 24)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(106, 21)
        Me.CarID.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "车牌号："
        '
        'DTDriverBrith
        '
        Me.DTDriverBrith.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DTDriverBrith.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTDriverBrith.Location = New System.Drawing.Point(282, 141)
        Me.DTDriverBrith.MaxDate = New Date(2020, 12, 31, 0, 0, 0, 0)
        Me.DTDriverBrith.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTDriverBrith.Name = "DTDriverBrith"
        Me.DTDriverBrith.Size = New System.Drawing.Size(93, 21)
        Me.DTDriverBrith.TabIndex = 11
        Me.DTDriverBrith.Value = New Date(1900, 1, 1, 17, 4, 0, 0)
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(494, 284)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "保存(&S)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EditCar
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 319)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditCar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "车辆信息-[添加]"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents GuestName As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents GuestID As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents CarID As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Phone As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents DriverName As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents ConnectMan As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents MovePhone As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents CmbYear As System.Windows.Forms.ComboBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents CmbCarType As System.Windows.Forms.ComboBox
    Public WithEvents SeatNum As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents OilNum As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents RoadNum As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents MotiveID As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents GuestType As System.Windows.Forms.ComboBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents MemberCard As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents DTDriverBrith As System.Windows.Forms.DateTimePicker
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents DTNextYear As System.Windows.Forms.DateTimePicker
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents DTNextProtect As System.Windows.Forms.DateTimePicker
    Public WithEvents DTNextSeason As System.Windows.Forms.DateTimePicker
    Public WithEvents DTNextInsurance As System.Windows.Forms.DateTimePicker
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Explain As System.Windows.Forms.TextBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents RoadUnit As System.Windows.Forms.ComboBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Address As System.Windows.Forms.TextBox
    Public WithEvents Button2 As System.Windows.Forms.Button
End Class
