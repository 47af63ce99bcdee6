<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckEdit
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckEdit))
        Me.CheckID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DTHappen = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbDoMan = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Money = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbPayOrGet = New System.Windows.Forms.ComboBox
        Me.CmbUseFor = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckID
        '
        Me.CheckID.Enabled = False
        Me.CheckID.Location = New System.Drawing.Point(65, 22)
        Me.CheckID.Name = "CheckID"
        Me.CheckID.ReadOnly = True
        Me.CheckID.Size = New System.Drawing.Size(93, 21)
        Me.CheckID.TabIndex = 0
        Me.CheckID.Text = "***自动生成***"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "序号："
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(260, 165)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "保存(&S)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "用途："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Explain)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.DTHappen)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CmbDoMan)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Money)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CmbPayOrGet)
        Me.GroupBox1.Controls.Add(Me.CmbUseFor)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CheckID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(326, 137)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "收支信息"
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(65, 101)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(250, 21)
        Me.Explain.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "说明："
        '
        'DTHappen
        '
        Me.DTHappen.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTHappen.Location = New System.Drawing.Point(222, 74)
        Me.DTHappen.Name = "DTHappen"
        Me.DTHappen.Size = New System.Drawing.Size(93, 21)
        Me.DTHappen.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(184, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "日期："
        '
        'CmbDoMan
        '
        Me.CmbDoMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDoMan.FormattingEnabled = True
        Me.CmbDoMan.Location = New System.Drawing.Point(65, 75)
        Me.CmbDoMan.Name = "CmbDoMan"
        Me.CmbDoMan.Size = New System.Drawing.Size(93, 20)
        Me.CmbDoMan.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "经手人："
        '
        'Money
        '
        Me.Money.Location = New System.Drawing.Point(222, 49)
        Me.Money.Name = "Money"
        Me.Money.Size = New System.Drawing.Size(93, 21)
        Me.Money.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(184, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "金额："
        '
        'CmbPayOrGet
        '
        Me.CmbPayOrGet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPayOrGet.FormattingEnabled = True
        Me.CmbPayOrGet.Items.AddRange(New Object() {"收入", "支出"})
        Me.CmbPayOrGet.Location = New System.Drawing.Point(222, 24)
        Me.CmbPayOrGet.Name = "CmbPayOrGet"
        Me.CmbPayOrGet.Size = New System.Drawing.Size(93, 20)
        Me.CmbPayOrGet.TabIndex = 3
        '
        'CmbUseFor
        '
        Me.CmbUseFor.FormattingEnabled = True
        Me.CmbUseFor.Items.AddRange(New Object() {"水电费", "房租", "应酬"})
        Me.CmbUseFor.Location = New System.Drawing.Point(65, 49)
        Me.CmbUseFor.Name = "CmbUseFor"
        Me.CmbUseFor.Size = New System.Drawing.Size(93, 20)
        Me.CmbUseFor.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(184, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "类型："
        '
        'CheckEdit
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 202)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "其它收支-添加"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CheckID As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents CmbUseFor As System.Windows.Forms.ComboBox
    Public WithEvents CmbPayOrGet As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Money As System.Windows.Forms.TextBox
    Public WithEvents DTHappen As System.Windows.Forms.DateTimePicker
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents CmbDoMan As System.Windows.Forms.ComboBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Explain As System.Windows.Forms.TextBox
End Class
