<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HairdressingMaterialEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HairdressingMaterialEdit))
        Me.Explain = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MaterialID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.InAddress = New System.Windows.Forms.TextBox
        Me.OutPrice = New System.Windows.Forms.TextBox
        Me.InPrice = New System.Windows.Forms.TextBox
        Me.MaterialUnit = New System.Windows.Forms.ComboBox
        Me.CmbCarType = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.MaterialName = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Explain
        '
        Me.Explain.Location = New System.Drawing.Point(280, 107)
        Me.Explain.Name = "Explain"
        Me.Explain.Size = New System.Drawing.Size(106, 21)
        Me.Explain.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(212, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "备注："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(212, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 12)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "销售价："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "材料名称："
        '
        'MaterialID
        '
        Me.MaterialID.Location = New System.Drawing.Point(88, 20)
        Me.MaterialID.Name = "MaterialID"
        Me.MaterialID.Size = New System.Drawing.Size(106, 21)
        Me.MaterialID.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "材料编号："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.InAddress)
        Me.GroupBox1.Controls.Add(Me.OutPrice)
        Me.GroupBox1.Controls.Add(Me.InPrice)
        Me.GroupBox1.Controls.Add(Me.MaterialUnit)
        Me.GroupBox1.Controls.Add(Me.CmbCarType)
        Me.GroupBox1.Controls.Add(Me.Explain)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.MaterialName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.MaterialID)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(396, 141)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "材料信息"
        '
        'InAddress
        '
        Me.InAddress.Location = New System.Drawing.Point(280, 80)
        Me.InAddress.Name = "InAddress"
        Me.InAddress.Size = New System.Drawing.Size(105, 21)
        Me.InAddress.TabIndex = 6
        '
        'OutPrice
        '
        Me.OutPrice.Location = New System.Drawing.Point(280, 50)
        Me.OutPrice.Name = "OutPrice"
        Me.OutPrice.Size = New System.Drawing.Size(106, 21)
        Me.OutPrice.TabIndex = 5
        '
        'InPrice
        '
        Me.InPrice.Location = New System.Drawing.Point(280, 20)
        Me.InPrice.Name = "InPrice"
        Me.InPrice.Size = New System.Drawing.Size(106, 21)
        Me.InPrice.TabIndex = 4
        '
        'MaterialUnit
        '
        Me.MaterialUnit.FormattingEnabled = True
        Me.MaterialUnit.Items.AddRange(New Object() {"个", "只", "把", "打", "卷", "瓶", "斤", "条"})
        Me.MaterialUnit.Location = New System.Drawing.Point(88, 108)
        Me.MaterialUnit.Name = "MaterialUnit"
        Me.MaterialUnit.Size = New System.Drawing.Size(106, 20)
        Me.MaterialUnit.TabIndex = 3
        '
        'CmbCarType
        '
        Me.CmbCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCarType.FormattingEnabled = True
        Me.CmbCarType.Location = New System.Drawing.Point(88, 81)
        Me.CmbCarType.Name = "CmbCarType"
        Me.CmbCarType.Size = New System.Drawing.Size(106, 20)
        Me.CmbCarType.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(212, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 12)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "仓位："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 12)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "数量单位："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 12)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "车型："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(212, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 12)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "进货价："
        '
        'MaterialName
        '
        Me.MaterialName.Location = New System.Drawing.Point(88, 50)
        Me.MaterialName.Name = "MaterialName"
        Me.MaterialName.Size = New System.Drawing.Size(106, 21)
        Me.MaterialName.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(292, 165)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "保存(&S)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HairdressingMaterialEdit
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 203)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HairdressingMaterialEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "美容材料-[添加]"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Explain As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MaterialID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MaterialName As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CmbCarType As System.Windows.Forms.ComboBox
    Friend WithEvents MaterialUnit As System.Windows.Forms.ComboBox
    Friend WithEvents OutPrice As System.Windows.Forms.TextBox
    Friend WithEvents InPrice As System.Windows.Forms.TextBox
    Friend WithEvents InAddress As System.Windows.Forms.TextBox
End Class
