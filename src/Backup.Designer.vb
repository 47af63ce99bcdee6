<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Backup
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.FilePath = New System.Windows.Forms.TextBox
        Me.Browse = New System.Windows.Forms.Button
        Me.ButOK = New System.Windows.Forms.Button
        Me.ButCancel = New System.Windows.Forms.Button
        Me.FileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "备份到："
        '
        'FilePath
        '
        Me.FilePath.Location = New System.Drawing.Point(84, 20)
        Me.FilePath.Name = "FilePath"
        Me.FilePath.Size = New System.Drawing.Size(250, 21)
        Me.FilePath.TabIndex = 0
        '
        'Browse
        '
        Me.Browse.Location = New System.Drawing.Point(340, 19)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(60, 23)
        Me.Browse.TabIndex = 1
        Me.Browse.Text = "浏览..."
        '
        'ButOK
        '
        Me.ButOK.Location = New System.Drawing.Point(244, 60)
        Me.ButOK.Name = "ButOK"
        Me.ButOK.Size = New System.Drawing.Size(75, 23)
        Me.ButOK.TabIndex = 2
        Me.ButOK.Text = "确定"
        '
        'ButCancel
        '
        Me.ButCancel.Location = New System.Drawing.Point(325, 60)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButCancel.TabIndex = 3
        Me.ButCancel.Text = "取消"
        '
        'FileDialog1
        '
        Me.FileDialog1.Filter = "数据文件|*.db|所有文件|*.*"
        '
        'Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButCancel
        Me.ClientSize = New System.Drawing.Size(414, 98)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FilePath)
        Me.Controls.Add(Me.Browse)
        Me.Controls.Add(Me.ButOK)
        Me.Controls.Add(Me.ButCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Backup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据备份"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents FilePath As System.Windows.Forms.TextBox
    Public WithEvents Browse As System.Windows.Forms.Button
    Public WithEvents ButOK As System.Windows.Forms.Button
    Public WithEvents ButCancel As System.Windows.Forms.Button
    Public WithEvents FileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
