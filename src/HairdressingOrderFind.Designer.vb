<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HairdressingOrderFind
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HairdressingOrderFind))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CarID = New System.Windows.Forms.TextBox
        Me.GuestName = New System.Windows.Forms.TextBox
        Me.CmbComputMan = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.MainFix = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.AcceptOrderMan = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.OrderID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.CmbGuestID = New System.Windows.Forms.TextBox
        Me.MemberCard = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MemberCard)
        Me.GroupBox1.Controls.Add(Me.CmbGuestID)
        Me.GroupBox1.Controls.Add(Me.CarID)
        Me.GroupBox1.Controls.Add(Me.GuestName)
        Me.GroupBox1.Controls.Add(Me.CmbComputMan)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.MainFix)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.AcceptOrderMan)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.OrderID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(347, 133)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查找信息"
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(82, 46)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(84, 21)
        Me.CarID.TabIndex = 95
        '
        'GuestName
        '
        Me.GuestName.Location = New System.Drawing.Point(248, 72)
        Me.GuestName.Name = "GuestName"
        Me.GuestName.Size = New System.Drawing.Size(84, 21)
        Me.GuestName.TabIndex = 86
        '
        'CmbComputMan
        '
        Me.CmbComputMan.FormattingEnabled = True
        Me.CmbComputMan.Location = New System.Drawing.Point(248, 20)
        Me.CmbComputMan.Name = "CmbComputMan"
        Me.CmbComputMan.Size = New System.Drawing.Size(84, 20)
        Me.CmbComputMan.TabIndex = 94
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(185, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 12)
        Me.Label18.TabIndex = 93
        Me.Label18.Text = "结算员："
        '
        'MainFix
        '
        Me.MainFix.FormattingEnabled = True
        Me.MainFix.Location = New System.Drawing.Point(248, 99)
        Me.MainFix.Name = "MainFix"
        Me.MainFix.Size = New System.Drawing.Size(84, 20)
        Me.MainFix.TabIndex = 92
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(185, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 12)
        Me.Label15.TabIndex = 91
        Me.Label15.Text = "主修："
        '
        'AcceptOrderMan
        '
        Me.AcceptOrderMan.FormattingEnabled = True
        Me.AcceptOrderMan.Location = New System.Drawing.Point(82, 99)
        Me.AcceptOrderMan.Name = "AcceptOrderMan"
        Me.AcceptOrderMan.Size = New System.Drawing.Size(84, 20)
        Me.AcceptOrderMan.TabIndex = 90
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 12)
        Me.Label12.TabIndex = 89
        Me.Label12.Text = "接单员："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(185, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 12)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "客户名称："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 12)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "客户编号："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 12)
        Me.Label5.TabIndex = 84
        Me.Label5.Text = "车牌号："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(185, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 12)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "会员卡："
        '
        'OrderID
        '
        Me.OrderID.Location = New System.Drawing.Point(82, 20)
        Me.OrderID.Name = "OrderID"
        Me.OrderID.Size = New System.Drawing.Size(84, 21)
        Me.OrderID.TabIndex = 81
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "单号："
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(277, 162)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "查找(&F)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbGuestID
        '
        Me.CmbGuestID.Location = New System.Drawing.Point(82, 72)
        Me.CmbGuestID.Name = "CmbGuestID"
        Me.CmbGuestID.Size = New System.Drawing.Size(84, 21)
        Me.CmbGuestID.TabIndex = 12
        '
        'MemberCard
        '
        Me.MemberCard.Location = New System.Drawing.Point(248, 45)
        Me.MemberCard.Name = "MemberCard"
        Me.MemberCard.Size = New System.Drawing.Size(84, 21)
        Me.MemberCard.TabIndex = 12
        '
        'HairdressingOrderFind
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 202)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HairdressingOrderFind"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "美容记录查找"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CarID As System.Windows.Forms.TextBox
    Friend WithEvents GuestName As System.Windows.Forms.TextBox
    Friend WithEvents CmbComputMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MainFix As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents AcceptOrderMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OrderID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CmbGuestID As System.Windows.Forms.TextBox
    Friend WithEvents MemberCard As System.Windows.Forms.TextBox
End Class
