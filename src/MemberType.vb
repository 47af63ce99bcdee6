''' <summary>
''' Shows the member types (name and description) from the 会员类型 table in ListView1 and lets the user
''' add, edit, delete and reload them. On Load and Activated the form hands its menu items, Timer1
''' and ListView1 to Mainfrm's shared slots so the main toolbar acts on this form, and on close it
''' empties those slots. Add and edit open a MemberTypeEdit dialog, and edit pre-fills it from the
''' row's name. A delete or refresh only sets Timer1.Enabled, and the timer tick calls FillData.
''' Mouse-up on the list decides whether delete and edit are offered.
''' </summary>
Public Class MemberType
    ''' <summary>
    ''' Shared by the edit and delete handlers for reading and deleting records over the Access
    ''' connection.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    Public Sub FillData()
        Dim SQLStr As String = "select 名称,说明 from 会员类型"
        Try
            Dim da As New System.Data.OleDb.OleDbDataAdapter(SQLStr, Access.Connection.Connect)
            Dim ds As New System.Data.DataSet
            ' The adapter opens and closes the connection itself. An exception from here or from
            ' reading the rows reaches the Catch below.
            da.Fill(ds)
            ListView1.Items.Clear()
            ' Column 0 (名称) becomes the item text, and the edit and delete handlers later match on
            ' that text. With no rows the list is simply left empty.
            For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim str As String = Trim(ds.Tables(0).Rows(n)(0))
                ' The second argument is an image index, so row n gets image n from the list's
                ' image list.
                Dim item As New ListViewItem(str, n)
                ' Starts at 1 because column 0 is already the item text. With this query, only 说明
                ' becomes a sub-item.
                For m As Integer = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string. Numbers outside text
                    ' columns are added as a Double; a note "007" shows as "007".
                    If ds.Tables(0).Columns(m).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(n)(m) & "")) Then
                        ' The Double is turned back into text when added, so a stored "2.50" is
                        ' shown as "2.5".
                        item.SubItems.Add(CDbl(ds.Tables(0).Rows(n)(m) & ""))
                    Else
                        item.SubItems.Add(Trim(ds.Tables(0).Rows(n)(m) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {item})
            Next
        Catch ex As Exception
            ' The list was already cleared, so a failure part-way leaves only the rows added
            ' before it.
            MsgBox("无法打开数据库！", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 is a one-shot reload. Setting Enabled to True requests a refresh, and the tick
    ''' switches itself off and reloads. The designer enables it, so the list first loads just
    ''' after the form opens.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Switching off first makes each request load exactly once.
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Repeats the Load registration each time the form gains focus, so the shared Mainfrm slots
    ''' point at this form's controls again. Delete and edit start disabled until a mouse-up finds a
    ''' selection.
    ''' </summary>
    Private Sub MemberType_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Access.ActiveObj = "MemberType"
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

    ''' <summary>
    ''' Empties every slot and disables all five toolbar buttons, so Mainfrm no longer holds
    ''' references to this closed form's controls.
    ''' </summary>
    Private Sub MemberType_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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

    Private Sub MemberType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Access.ActiveObj = "MemberType"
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

    ''' <summary>
    ''' The context menu entries are addressed by position (1, 2 and 4), so reordering the menu
    ''' changes which entries this toggles.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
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
        ' Keeps the main toolbar and this form's own toolbar in step with the selection.
        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
            ToolDel.Enabled = True
            ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
            ToolDel.Enabled = False
            ToolEdit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reads FocusedItem without a guard, unlike ToolEdit_Click. If no row matches, the dialog
    ''' still opens with only its defaults set.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim MemberTypeEditfrm As New MemberTypeEdit
        ' Quotes are doubled for the SQL literal, so a name O'Neil is sent as 'O''Neil'.
        Dim SQLStr As String = "select 名称,说明  from 会员类型 Where 名称='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim Rs As OleDb.OleDbDataReader = OperatData.GetRecords(SQLStr)
        If Rs.Read Then
            MemberTypeEditfrm.TypeName.Text = Rs("名称") & ""
            MemberTypeEditfrm.Explain.Text = Rs("说明") & ""
            MemberTypeEditfrm.IsAddRecord = False
            ' Holds the name as read, so the dialog keeps the original key even if TypeName is
            ' changed.
            MemberTypeEditfrm.KeyString = Rs("名称") & ""
        End If
        ' Closed before the modal dialog opens, so the reader does not stay open while the user
        ' edits.
        Rs.Close()
        MemberTypeEditfrm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Nothing is set on the dialog, so it opens with its own default values.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim MemberTypeEditfrm As New MemberTypeEdit
        MemberTypeEditfrm.ShowDialog(Me)
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim KeyString As String
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            KeyString = Trim(ListView1.FocusedItem.Text & "")
            ' Success is judged only by a positive affected-row count. Zero, for example when the
            ' row is already gone, shows the failure message.
            If OperatData.DeleteRecords("delete * from 会员类型 where 名称='" & Replace(KeyString, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ToolDel.Enabled = False
                ToolEdit.Enabled = False
                ' The deleted row is no longer selected, so edit and delete are disabled before
                ' the timer reloads the list.
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goes through the timer rather than calling FillData, the same as after a delete.
    ''' </summary>
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' PerformClick does nothing on a disabled item, so entry 1 is enabled first in case no
    ''' right-click has enabled it.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The same as the Add menu item.
    ''' </summary>
    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        Dim MemberTypeEditfrm As New MemberTypeEdit
        MemberTypeEditfrm.ShowDialog(Me)
    End Sub

    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        ' Guards against no focused row before building the query. The rest matches the Edit menu
        ' handler.
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim MemberTypeEditfrm As New MemberTypeEdit
        Dim SQLStr As String = "select 名称,说明  from 会员类型 Where 名称='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim Rs As OleDb.OleDbDataReader = OperatData.GetRecords(SQLStr)
        If Rs.Read Then
            MemberTypeEditfrm.TypeName.Text = Rs("名称") & ""
            MemberTypeEditfrm.Explain.Text = Rs("说明") & ""
            MemberTypeEditfrm.IsAddRecord = False
            MemberTypeEditfrm.KeyString = Rs("名称") & ""
        End If
        Rs.Close()
        MemberTypeEditfrm.ShowDialog(Me)
    End Sub

    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        ' The same guard, followed by the same delete flow as the Delete menu item.
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim KeyString As String
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            KeyString = Trim(ListView1.FocusedItem.Text & "")
            If OperatData.DeleteRecords("delete * from 会员类型 where 名称='" & Replace(KeyString, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ToolDel.Enabled = False
                ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only shows a fixed notice; no help content is opened.
    ''' </summary>
    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        MsgBox("测试版不提供帮助文件！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
    End Sub
End Class
