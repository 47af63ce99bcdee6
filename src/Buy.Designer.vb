<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Buy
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.查找FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.详细XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.刷新RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ColumnHeader1.Text = "单号"
        Me.ColumnHeader1.Width = 80
        Me.ColumnHeader2.Text = "供应商编号"
        Me.ColumnHeader2.Width = 100
        Me.ColumnHeader3.Text = "供应商名称"
        Me.ColumnHeader3.Width = 120
        Me.ColumnHeader4.Text = "导购员"
        Me.ColumnHeader4.Width = 80
        Me.ColumnHeader5.Text = "总额"
        Me.ColumnHeader5.Width = 80
        Me.ColumnHeader6.Text = "已付"
        Me.ColumnHeader6.Width = 80
        Me.ColumnHeader7.Text = "日期"
        Me.ColumnHeader7.Width = 100
        Me.ColumnHeader8.Text = "说明"
        Me.ColumnHeader8.Width = 80
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加AToolStripMenuItem, Me.修改EToolStripMenuItem, Me.删除DToolStripMenuItem, Me.查找FToolStripMenuItem, Me.详细XToolStripMenuItem, Me.刷新RToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.添加AToolStripMenuItem.Name = "添加AToolStripMenuItem"
        Me.添加AToolStripMenuItem.Text = "添加(&A)"
        Me.修改EToolStripMenuItem.Name = "修改EToolStripMenuItem"
        Me.修改EToolStripMenuItem.Text = "修改(&E)"
        Me.删除DToolStripMenuItem.Name = "删除DToolStripMenuItem"
        Me.删除DToolStripMenuItem.Text = "删除(&D)"
        Me.查找FToolStripMenuItem.Name = "查找FToolStripMenuItem"
        Me.查找FToolStripMenuItem.Text = "查找(&F)"
        Me.详细XToolStripMenuItem.Name = "详细XToolStripMenuItem"
        Me.详细XToolStripMenuItem.Text = "详细(&X)"
        Me.详细XToolStripMenuItem.Visible = False
        Me.刷新RToolStripMenuItem.Name = "刷新RToolStripMenuItem"
        Me.刷新RToolStripMenuItem.Text = "刷新(&R)"
        '
        'Buy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.ListView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Buy"
        Me.Text = "采购信息"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查找FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 详细XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
