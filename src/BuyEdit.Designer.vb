<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuyEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BuyEdit))
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.LabDiscount = New System.Windows.Forms.Label()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.Explain = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DTHappen = New System.Windows.Forms.DateTimePicker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmbDutyMan = New System.Windows.Forms.ComboBox()
        Me.CmbProviderID = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ProviderName = New System.Windows.Forms.TextBox()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.AllCount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OrderID = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Browse = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.AlreadyGet = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "单价"
        '
        'LabDiscount
        '
        Me.LabDiscount.AutoSize = True
        Me.LabDiscount.ForeColor = System.Drawing.Color.Red
        Me.LabDiscount.Location = New System.Drawing.Point(256, 80)
        Me.LabDiscount.Name = "LabDiscount"
        Me.LabDiscount.Size = New System.Drawing.Size(11, 12)
        Me.LabDiscount.TabIndex = 55
        Me.LabDiscount.Text = " "
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "总额"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "数量"
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(88, 104)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(311, 21)
        Me.Explain.TabIndex = 54
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "说明："
        '
        'DTHappen
        '
        Me.DTHappen.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTHappen.Location = New System.Drawing.Point(293, 49)
        Me.DTHappen.Name = "DTHappen"
        Me.DTHappen.Size = New System.Drawing.Size(106, 21)
        Me.DTHappen.TabIndex = 52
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
        'CmbDutyMan
        '
        Me.CmbDutyMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDutyMan.FormattingEnabled = True
        Me.CmbDutyMan.Location = New System.Drawing.Point(293, 18)
        Me.CmbDutyMan.Name = "CmbDutyMan"
        Me.CmbDutyMan.Size = New System.Drawing.Size(106, 20)
        Me.CmbDutyMan.TabIndex = 51
        '
        'CmbProviderID
        '
        Me.CmbProviderID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProviderID.FormattingEnabled = True
        Me.CmbProviderID.Items.AddRange(New Object() {"[临时供应商]", "[浏览....]"})
        Me.CmbProviderID.Location = New System.Drawing.Point(88, 50)
        Me.CmbProviderID.Name = "CmbProviderID"
        Me.CmbProviderID.Size = New System.Drawing.Size(106, 20)
        Me.CmbProviderID.TabIndex = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "材料名称"
        Me.ColumnHeader3.Width = 100
        '
        'ProviderName
        '
        Me.ProviderName.Enabled = False
        Me.ProviderName.Location = New System.Drawing.Point(88, 77)
        Me.ProviderName.Name = "ProviderName"
        Me.ProviderName.ReadOnly = True
        Me.ProviderName.Size = New System.Drawing.Size(106, 21)
        Me.ProviderName.TabIndex = 49
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "材料编号"
        Me.ColumnHeader2.Width = 100
        '
        'AllCount
        '
        Me.AllCount.Enabled = False
        Me.AllCount.Location = New System.Drawing.Point(293, 77)
        Me.AllCount.Name = "AllCount"
        Me.AllCount.ReadOnly = True
        Me.AllCount.Size = New System.Drawing.Size(106, 21)
        Me.AllCount.TabIndex = 46
        Me.AllCount.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(222, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "总计："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(222, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "日期："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(222, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "导购员："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "供应商名称："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "供应商编号："
        '
        'OrderID
        '
        Me.OrderID.Location = New System.Drawing.Point(88, 20)
        Me.OrderID.Name = "OrderID"
        Me.OrderID.Size = New System.Drawing.Size(106, 21)
        Me.OrderID.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader4, Me.ColumnHeader6})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(12, 152)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(410, 80)
        Me.ListView1.TabIndex = 57
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Browse
        '
        Me.Browse.Image = CType(resources.GetObject("Browse.Image"), System.Drawing.Image)
        Me.Browse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Browse.Location = New System.Drawing.Point(12, 236)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(66, 21)
        Me.Browse.TabIndex = 56
        Me.Browse.Text = "浏览..."
        Me.Browse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabDiscount)
        Me.GroupBox1.Controls.Add(Me.Explain)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.DTHappen)
        Me.GroupBox1.Controls.Add(Me.CmbDutyMan)
        Me.GroupBox1.Controls.Add(Me.CmbProviderID)
        Me.GroupBox1.Controls.Add(Me.ProviderName)
        Me.GroupBox1.Controls.Add(Me.AllCount)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.OrderID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 136)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "采购信息"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "单号："
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(344, 265)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 53
        Me.Button2.Text = "保存(&S)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AlreadyGet
        '
        Me.AlreadyGet.Location = New System.Drawing.Point(305, 238)
        Me.AlreadyGet.Name = "AlreadyGet"
        Me.AlreadyGet.Size = New System.Drawing.Size(106, 21)
        Me.AlreadyGet.TabIndex = 55
        Me.AlreadyGet.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(250, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "已付："
        '
        'BuyEdit
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 298)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Browse)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.AlreadyGet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BuyEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "采购记录"
        Me.TopMost = True
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabDiscount As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Explain As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DTHappen As System.Windows.Forms.DateTimePicker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbDutyMan As System.Windows.Forms.ComboBox
    Friend WithEvents CmbProviderID As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProviderName As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AllCount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OrderID As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Browse As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AlreadyGet As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
