<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Employee
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Employee))
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.查找FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.详细XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.刷新RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.MovePhone = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Address = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.IDCard = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Phone = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.EmployeeName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Sex = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "姓名"
        Me.ColumnHeader10.Width = 100
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "性别"
        Me.ColumnHeader11.Width = 50
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "电话"
        Me.ColumnHeader12.Width = 120
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "说明"
        Me.ColumnHeader14.Width = 160
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader1, Me.ColumnHeader13, Me.ColumnHeader2, Me.ColumnHeader14})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(792, 492)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "手机"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "身份证号"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "地址"
        Me.ColumnHeader2.Width = 120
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
        Me.添加AToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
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
        Me.查找FToolStripMenuItem.Visible = False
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.Sex)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MovePhone)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Explain)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Address)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.IDCard)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Phone)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EmployeeName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 573)
        Me.SplitContainer1.SplitterDistance = 492
        Me.SplitContainer1.TabIndex = 4
        '
        'MovePhone
        '
        Me.MovePhone.BackColor = System.Drawing.Color.White
        Me.MovePhone.Location = New System.Drawing.Point(353, 40)
        Me.MovePhone.Name = "MovePhone"
        Me.MovePhone.ReadOnly = True
        Me.MovePhone.Size = New System.Drawing.Size(103, 21)
        Me.MovePhone.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(314, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "手机："
        '
        'Explain
        '
        Me.Explain.BackColor = System.Drawing.Color.White
        Me.Explain.Location = New System.Drawing.Point(510, 41)
        Me.Explain.Name = "Explain"
        Me.Explain.ReadOnly = True
        Me.Explain.Size = New System.Drawing.Size(270, 21)
        Me.Explain.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(464, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "说明："
        '
        'Address
        '
        Me.Address.BackColor = System.Drawing.Color.White
        Me.Address.Location = New System.Drawing.Point(510, 14)
        Me.Address.Name = "Address"
        Me.Address.ReadOnly = True
        Me.Address.Size = New System.Drawing.Size(270, 21)
        Me.Address.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(464, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "地址："
        '
        'IDCard
        '
        Me.IDCard.BackColor = System.Drawing.Color.White
        Me.IDCard.Location = New System.Drawing.Point(69, 40)
        Me.IDCard.Name = "IDCard"
        Me.IDCard.ReadOnly = True
        Me.IDCard.Size = New System.Drawing.Size(239, 21)
        Me.IDCard.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "身份证："
        '
        'Phone
        '
        Me.Phone.BackColor = System.Drawing.Color.White
        Me.Phone.Location = New System.Drawing.Point(214, 13)
        Me.Phone.Name = "Phone"
        Me.Phone.ReadOnly = True
        Me.Phone.Size = New System.Drawing.Size(94, 21)
        Me.Phone.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(167, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "电话："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(314, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "性别："
        '
        'EmployeeName
        '
        Me.EmployeeName.BackColor = System.Drawing.Color.White
        Me.EmployeeName.Location = New System.Drawing.Point(69, 13)
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.Size = New System.Drawing.Size(94, 21)
        Me.EmployeeName.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "姓名："
        '
        'Sex
        '
        Me.Sex.BackColor = System.Drawing.Color.White
        Me.Sex.Location = New System.Drawing.Point(353, 13)
        Me.Sex.Name = "Sex"
        Me.Sex.ReadOnly = True
        Me.Sex.Size = New System.Drawing.Size(103, 21)
        Me.Sex.TabIndex = 28
        '
        'Employee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Employee"
        Me.Text = "员工档案"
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
    Public WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查找FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 详细XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents MovePhone As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Explain As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Address As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents IDCard As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Phone As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents EmployeeName As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Sex As System.Windows.Forms.TextBox
End Class
