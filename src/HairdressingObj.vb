''' <summary>
''' Shows the beauty-service items in a list, fills a read-only detail area from the selected item,
''' and opens a separate edit form for adding or changing items. Loading and reloading the list
''' always goes through Timer1, which runs FillData once per enable. While the form is loaded or
''' active, it hands its menu items, timer and list to Mainfrm's toolbar fields and sets which
''' toolbar buttons are on. When the form closes it clears those fields again. Delete and edit
''' buttons follow the list selection, updated on mouse-up and after a delete.
''' </summary>
Public Class HairdressingObj
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Reads every row with a fresh adapter and rebuilds ListView1 from scratch. The trimmed first
    ''' column becomes the item text, and the row index doubles as its image index. Each later
    ''' column is added as a subitem in query order. If the connection, query or a conversion fails,
    ''' a message box appears, and the list may be left partly filled or empty.
    ''' </summary>
    Sub FillData()
        Dim SQl As String = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注 from 美容项目"
        Try
            Dim Adp As New OleDb.OleDbDataAdapter(SQl, Access.Connection.Connect)
            Dim DtSet As New DataSet
            Adp.Fill(DtSet)
            ListView1.Items.Clear()
            Dim i, j As Integer
            For i = 0 To DtSet.Tables(0).Rows.Count - 1 ' 循环行   
                Dim ObjStr As String = Trim(DtSet.Tables(0).Rows(i)(0))
                Dim objitem As New ListViewItem(ObjStr, i)
                For j = 1 To DtSet.Tables(0).Columns.Count - 1 ' 循环列     
                    ' Numbers outside text columns go through Double before display, so 120.50
                    ' shows as 120.5; text such as "080" is kept.
                    If DtSet.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(DtSet.Tables(0).Rows(i)(j) & "")) Then
                        objitem.SubItems.Add(CType(DtSet.Tables(0).Rows(i)(j) & "", Double))
                    Else
                        objitem.SubItems.Add(Trim(DtSet.Tables(0).Rows(i)(j) & ""))
                    End If
                Next j
                ListView1.Items.AddRange(New ListViewItem() {objitem})
            Next i
        Catch ex As Exception
            MsgBox("无法打开数据库！", vbOKOnly + vbInformation, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 starts enabled, so the first tick after the form appears switches the timer off and
    ''' fills the list once. Refresh and delete reload the list by enabling it
    ''' again rather than calling FillData directly.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Switches the timer off before loading so that a slow fill cannot be re-entered by the
        ' next tick.
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Repeats the Load registration on every activation, so that after switching between child
    ''' forms the main toolbar again acts on this form's menu items, list and timer. Delete and edit
    ''' start disabled until a selection is made.
    ''' </summary>
    Private Sub HairdressingObj_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        '窗体被激活时设置工具条中的菜单项
        ActiveObj = "HairdressingObj"
        With Mainfrm
            .ToolMenuAdd = 添加AToolStripMenuItem
            .ToolMenuEdit = 修改EToolStripMenuItem
            .ToolMenuDel = 删除DToolStripMenuItem
            .ToolMenuDetailed = 详细XToolStripMenuItem
            .ToolMenuPrint = 打印PToolStripMenuItem
            .ToolMenuFind = 查找FToolStripMenuItem
            .ToolMenuReFresh = 刷新RToolStripMenuItem
            .ToolMenuTimer = Timer1
            .ToolMenuListView = ListView1
            .ToolAdd.Enabled = True
            .ToolDel.Enabled = False
            .ToolEdit.Enabled = False
            .ToolFind.Enabled = True
            .ToolPrint.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Undoes the registration so the main toolbar keeps no references to this closed form and its
    ''' buttons go inactive.
    ''' </summary>
    Private Sub HairdressingObj_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        '窗体关闭时清除工具条中的菜单项
        With Mainfrm
            .ToolMenuAdd = Nothing
            .ToolMenuEdit = Nothing
            .ToolMenuDel = Nothing
            .ToolMenuDetailed = Nothing
            .ToolMenuPrint = Nothing
            .ToolMenuFind = Nothing
            .ToolMenuReFresh = Nothing
            .ToolMenuTimer = Nothing
            .ToolMenuListView = Nothing
            .ToolAdd.Enabled = False
            .ToolDel.Enabled = False
            .ToolEdit.Enabled = False
            .ToolFind.Enabled = False
            .ToolPrint.Enabled = False
        End With
    End Sub

    Private Sub HairdressingObj_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize

        Dim i, ColWidths As Integer

        ' Sums every column except the last; the last one takes the remaining width. With widths
        ' 80, 100 and 60 before it and a list 400 wide, it gets 400 - 240 - 20 = 140.
        For i = 0 To ListView1.Columns.Count - 2
            ColWidths = ColWidths + ListView1.Columns(i).Width
        Next

        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - ColWidths - 20
    End Sub

    Private Sub HairdressingObj_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ActiveObj = "HairdressingObj"
        With Mainfrm
            .ToolMenuAdd = 添加AToolStripMenuItem
            .ToolMenuEdit = 修改EToolStripMenuItem
            .ToolMenuDel = 删除DToolStripMenuItem
            .ToolMenuDetailed = 详细XToolStripMenuItem
            .ToolMenuPrint = 打印PToolStripMenuItem
            .ToolMenuFind = 查找FToolStripMenuItem
            .ToolMenuReFresh = 刷新RToolStripMenuItem
            .ToolMenuTimer = Timer1
            .ToolMenuListView = ListView1
            .ToolAdd.Enabled = True
            .ToolDel.Enabled = False
            .ToolEdit.Enabled = False
            .ToolFind.Enabled = True
            .ToolPrint.Enabled = True
        End With
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        'ListView内容被选中时显示该记录的详细内容
        If ListView1.SelectedItems.Count >= 1 Then
            ' Doubling single quotes keeps an ID like O'Neil inside the SQL literal as O''Neil.
            ' The lookup uses the focused item, which may differ from the selected one.
            Dim SQlStr As String = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注  from 美容项目 Where 项目编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
            Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(SQlStr)
            ' Only the first matching row is shown; when nothing matches, the detail fields keep
            ' their previous values.
            If Reader.Read Then
                ObjID.Text = Reader("项目编号") & ""
                ObjName.Text = Reader("项目名称") & ""
                CmbJobTime.Text = Reader("工时") & ""
                StanderValue.Text = Reader("标准价") & ""
                MinValue.Text = Reader("最低价") & ""
                CmbComputStyle.Text = Reader("计费方式") & ""
                CmbMaintainPeriod.Text = Reader("保养周期") & ""
                Explain.Text = Reader("备注") & ""
            End If
            ' The reader is closed whether or not a row was found.
            Reader.Close()
        End If
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        '弹出菜单
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items(1).Enabled = True
                ContextMenuStrip1.Items(2).Enabled = True
                ContextMenuStrip1.Items(4).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
                ContextMenuStrip1.Items(2).Enabled = False
                ContextMenuStrip1.Items(4).Enabled = False
            End If
        End If
        ' The main toolbar's delete and edit buttons track the selection on every mouse-up, left
        ' or right.
        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        '删除ListView中的内容
        If MsgBox("确认要删除这条记录吗？", vbQuestion + vbYesNo, "删除") = vbYes Then '确认后再删除
            Dim Keystr As String = Trim(ListView1.FocusedItem.Text & "")
            ' Success means at least one row was affected. The selection no longer exists, so
            ' delete and edit are turned off before the list is reloaded through the timer.
            If OperatData.DeleteRecords("delete * from 美容项目 where 项目编号='" & Replace(Keystr, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Timer1.Enabled = True ' 重新刷新窗口内容
            Else
                MsgBox("无法删除记录！", vbOKOnly + vbInformation, "删除")
            End If
        End If
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True ' 重新刷新窗口内容
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        ' The edit form is shown first and filled afterwards, so its fields appear empty until the
        ' record is read.
        Dim SubFrm As New HairdressingEdit
        SubFrm.Show()
        '修改窗体的数据区控件中的内容
        '取得数据集控件的内容
        Dim SQlStr As String = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注  from 美容项目 Where 项目编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(SQlStr)
        '将数据集的内容显示到数据区控件上
        If Reader.Read Then
            SubFrm.ObjID.Text = Reader("项目编号") & ""
            SubFrm.ObjName.Text = Reader("项目名称") & ""
            SubFrm.CmbJobTime.Text = Reader("工时") & ""
            SubFrm.StanderValue.Text = Reader("标准价") & ""
            SubFrm.MinValue.Text = Reader("最低价") & ""
            SubFrm.CmbComputStyle.Text = Reader("计费方式") & ""
            SubFrm.CmbMaintainPeriod.Text = Reader("保养周期") & ""
            SubFrm.Explain.Text = Reader("备注") & ""
            ' Marks the form as editing an existing record and keeps the key it was loaded with,
            ' so the ID text box can be changed independently.
            SubFrm.IsAddRecord = False '将添加状态设置为否
            SubFrm.KeyString = Reader("项目编号") & ""
        End If
        Reader.Close()
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        '添加工作记录
        Dim SubFrm As New HairdressingEdit

        ' A new edit form keeps its default state, with no fields filled and no key set.
        SubFrm.Show()

    End Sub

    ''' <summary>
    ''' Uses the same fill loop as FillData, but reads material rows into the same ListView1,
    ''' replacing the service items.
    ''' </summary>
    Sub FillOrderMaterial()
        Dim SQl As String = "select 材料编号,材料名称,数量,单价,金额 from 美容记录材料"
        Try
            Dim Adp As New OleDb.OleDbDataAdapter(SQl, Access.Connection.Connect)
            Dim DtSet As New DataSet
            Adp.Fill(DtSet)
            ListView1.Items.Clear()
            Dim i, j As Integer
            For i = 0 To DtSet.Tables(0).Rows.Count - 1 ' 循环行   
                Dim ObjStr As String = Trim(DtSet.Tables(0).Rows(i)(0))
                Dim objitem As New ListViewItem(ObjStr, i)
                For j = 1 To DtSet.Tables(0).Columns.Count - 1 ' 循环列     
                    If DtSet.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(DtSet.Tables(0).Rows(i)(j) & "")) Then
                        objitem.SubItems.Add(CType(DtSet.Tables(0).Rows(i)(j) & "", Double))
                    Else
                        objitem.SubItems.Add(Trim(DtSet.Tables(0).Rows(i)(j) & ""))
                    End If
                Next j
                ListView1.Items.AddRange(New ListViewItem() {objitem})
            Next i
        Catch ex As Exception
            MsgBox("无法打开数据库！", vbOKOnly + vbInformation, " 连接数据库")
        End Try
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        ' Opens the search form modally, so this form waits until it closes.
        Dim SubFrm As New HairdressingObjFind
        SubFrm.ShowDialog()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        '鼠标双击事件
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).Enabled = True
            ' Double-clicking acts like choosing context-menu entry 1; the entry is enabled first
            ' because PerformClick does nothing on a disabled item.
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Reuses the click handler so that moving the focus with the keyboard also refreshes the
        ' detail fields.
        ListView1_Click(sender, e)
    End Sub

End Class
