' Lists the rows of table 员工档案 in ListView1, fills a detail panel for the focused row, and lets
' the user add, edit, delete and refresh those rows. The form plugs itself into Mainfrm: Load and
' Activated hand Mainfrm this form's menu items, Timer1 and ListView1 and set which toolbar
' buttons are enabled, and FormClosed sets those references back to Nothing. Reloads are indirect:
' delete and refresh set Timer1.Enabled, and the next tick calls FillData. The detail view, edit
' and delete each find a record by the focused item's text matched against 姓名, with single quotes
' doubled so a name containing an apostrophe still makes a valid SQL literal.
Imports System.Data.OleDb
Imports Wuming

Public Class Employee

    '-------------------------------------------------------------------------------------
    Dim OperatData As Operation = New Operation(智达汽车美容管理.Access.Connection.Connect)
    '-------------------------------------------------------------------------------------
    '填充数据
    '-------------------------------------------------------------------------------------
    Public Sub FillData()
        ' Column order matters: column 0 (姓名) becomes the item text that the other handlers use as
        ' the lookup key, and the remaining columns become subitems in this order, which must
        ' match the ListView headers.
        Dim sql As String = "select 姓名,性别,电话,手机,身份证 ,地址,说明 from 员工档案"
        Try
            ' This uses Connection.Connect directly rather than OperatData; Fill opens a closed
            ' connection itself and closes it again afterwards.
            Dim Ada As New OleDb.OleDbDataAdapter(sql, Connection.Connect)
            Dim ds As New DataSet
            Ada.Fill(ds)
            ' The list is cleared only after Fill succeeds, so if the query throws, the rows
            ' already shown stay in place.
            ListView1.Items.Clear()
            Dim i, j As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim names As String = Trim(ds.Tables(0).Rows(i).Item(0))
                ' The row index i is passed as the item's image index.
                Dim lstitm As New ListViewItem(names, i)
                For j = 1 To (ds.Tables(0).Columns.Count - 1)
                    ' Appending "" turns a DBNull field into an empty string before Trim, so empty
                    ' columns show as blank subitems.
                    lstitm.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                Next
                ListView1.Items.AddRange(New ListViewItem() {lstitm})
            Next
        Catch ex As Exception
            ' Every exception, including one raised while building items, ends here with the same
            ' message, and the list keeps whatever rows were added before the failure.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    '定时器
    '-------------------------------------------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 starts enabled, so the first tick after the form opens turns it off and loads
        ' the list. Setting Timer1.Enabled = True elsewhere asks for one more reload on
        ' the next tick.
        Timer1.Enabled = False
        Call FillData()
    End Sub

    '-------------------------------------------------------------------------------------
    '窗体激活处理
    '-------------------------------------------------------------------------------------
    Private Sub Employee_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated repeats the Load registration, so switching back to this form points Mainfrm's
        ' shared references at these controls again.
        Access.ActiveObj = "Employee"
        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        Mainfrm.ToolAdd.Enabled = True
        ' Delete, Edit and Find start disabled, and ListView1_MouseUp turns Delete and Edit on
        ' once a row is selected.
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Closing the form drops every reference Mainfrm holds to its controls and disables the
    ''' toolbar buttons, so they no longer act on a form that is gone.
    ''' </summary>
    Private Sub Employee_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing
        Mainfrm.ToolAdd.Enabled = False
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = False
    End Sub

    ''' <summary>
    ''' The last column takes the remaining width. For example, with other columns of 80, 60 and 100
    ''' and a ListView 400 wide, it becomes 400 - 240 - 20 = 140. At least one column must exist, or
    ''' the index becomes -1.
    ''' </summary>
    Private Sub Employee_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim ii As Integer = 0
        Dim jj As Integer = 0
        For ii = 0 To Me.ListView1.Columns.Count - 2
            jj += Me.ListView1.Columns(ii).Width
        Next
        Me.ListView1.Columns(Me.ListView1.Columns.Count - 1).Width = Me.ListView1.Width - jj - 20
    End Sub

    Private Sub Employee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Access.ActiveObj = "Employee"
        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' The lookup uses FocusedItem rather than SelectedItems(0), so the panel shows the row
        ' that has focus.
        If Me.ListView1.SelectedItems.Count >= 1 Then
            Dim sql As String = "select 姓名,性别,电话,手机,身份证,地址,说明 from 员工档案 Where 姓名='" & Replace(Trim((Me.ListView1.FocusedItem.Text) & ""), "'", "''") & "'"
            Dim dr As OleDbDataReader = Me.OperatData.GetRecords(sql)
            ' If several rows share a name, only the first one read fills the panel; if none
            ' match, the fields keep their old text.
            If dr.Read Then
                Me.EmployeeName.Text = dr("姓名") & ""
                Me.Sex.Text = dr("性别") & ""
                Me.Phone.Text = dr("电话") & ""
                Me.MovePhone.Text = dr("手机") & ""
                Me.IDCard.Text = dr("身份证") & ""
                Me.Address.Text = dr("地址") & ""
                Me.Explain.Text = dr("说明") & ""
            End If
            dr.Close()
        End If
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context menu entries 1, 2 and 4 follow the selection by position, so reordering the
        ' strip's items changes which commands this enables.
        If e.Button = MouseButtons.Right Then
            If Me.ListView1.SelectedItems.Count > 0 Then
                Me.ContextMenuStrip1.Items(1).Enabled = True
                Me.ContextMenuStrip1.Items(2).Enabled = True
                Me.ContextMenuStrip1.Items(4).Enabled = True
            Else
                Me.ContextMenuStrip1.Items(1).Enabled = False
                Me.ContextMenuStrip1.Items(2).Enabled = False
                Me.ContextMenuStrip1.Items(4).Enabled = False
            End If
        End If
        ' This runs for any mouse button, so the main toolbar's Delete and Edit follow the
        ' selection even on a left click.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    '添加
    '-------------------------------------------------------------------------------------
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' The add form opens modeless, and this form does not reload the list after it.
        Dim frm As EmployeeEdit = New EmployeeEdit
        frm.Show()
    End Sub

    '-------------------------------------------------------------------------------------
    '删除
    '-------------------------------------------------------------------------------------
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            Dim keystring As String = Trim((Me.ListView1.FocusedItem.Text) & "")
            ' DeleteRecords' return value is treated as a row count: greater than zero means
            ' success. Because the match is on 姓名, every row with that name is removed.
            If Me.OperatData.DeleteRecords("delete * from 员工档案 where 姓名='" & Replace(keystring, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ' Enabling the timer makes the next tick call FillData, so the deleted row
                ' disappears from the list.
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    '刷新
    '-------------------------------------------------------------------------------------
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        ' The edit form is shown before its fields are filled; they are set after Show from the
        ' same name lookup used by ListView1_Click.
        Dim frm As EmployeeEdit = New EmployeeEdit
        frm.Show()
        Dim sql As String = "select 姓名,性别,电话,手机,身份证,地址,说明 from 员工档案 Where 姓名='" & Replace(Trim((Me.ListView1.FocusedItem.Text) & ""), "'", "''") & "'"
        Dim dr As OleDbDataReader = OperatData.GetRecords(sql)
        If dr.Read Then
            frm.EmployeeName.Text = dr("姓名") & ""
            frm.Sex.Text = dr("性别") & ""
            frm.Phone.Text = dr("电话") & ""
            frm.MovePhone.Text = dr("手机") & ""
            frm.IDCard.Text = dr("身份证") & ""
            frm.Address.Text = dr("地址") & ""
            frm.Explain.Text = dr("说明") & ""
            ' Setting IsAddRecord to False puts the form in edit mode. KeyString keeps the name as
            ' it was read, separately from the EmployeeName box, which the user may change.
            frm.IsAddRecord = False
            frm.KeyString = dr("姓名") & ""
        End If
        dr.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    '-------------------------------------------------------------------------------------
    '双击快捷查看
    '-------------------------------------------------------------------------------------
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' A double-click enables context menu entry 1 and triggers its Click handler, so it does
        ' whatever that entry is wired to.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Me.ContextMenuStrip1.Items(1).Enabled = True
            Me.ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Moving the selection with the keyboard refreshes the detail panel the same way a click
        ' does.
        Call ListView1_Click(sender, e)
    End Sub

End Class
