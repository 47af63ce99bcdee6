''' <summary>
''' Shows the rows of table 客户类型 in ListView1 and lets the user add, edit or delete them through the
''' GuestType dialog. FillData rebuilds the whole list, and the delete and refresh paths trigger it
''' indirectly by enabling Timer1, whose Tick handler turns itself off and calls FillData once. On
''' Load and Activated the form hands its menu items, timer and list view to shared fields on
''' Mainfrm and sets Mainfrm's toolbar buttons. FormClosed clears those fields and disables the
''' buttons, so Mainfrm's toolbar acts on whichever list form set them last. Edit and delete both
''' find their row by the focused item's text, which holds the 名称 value.
''' </summary>
Public Class GuestTypeList
    ''' <summary>
    ''' Used by the edit and delete handlers to read one record or run a delete, and built from the
    ''' same Access.Connection.Connect that FillData passes to its adapter.
    ''' </summary>
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Clears ListView1, then adds one item per row, with column 0 (名称) as the item text and each
    ''' later column as a sub-item, so a row ("A ", " note") becomes item "A" with sub-item "note".
    ''' If the query or the fill fails, the user sees only a message box, and the list keeps
    ''' whatever rows were added before the error.
    ''' </summary>
    Public Sub FillData()
        Dim sa As String = "select 名称,说明 from 客户类型"
        Try
            Dim myAdapter As New OleDb.OleDbDataAdapter(sa, Access.Connection.Connect)
            Dim MSds As New DataSet
            myAdapter.Fill(MSds)
            Dim i, j As Integer
            Me.ListView1.Items.Clear()
            For i = 0 To MSds.Tables(0).Rows.Count - 1
                Dim Str1 As String = Trim(MSds.Tables(0).Rows(i).Item(0))
                ' The row index is also passed as the image index, so item i uses image i of the
                ' list view's image list when one is set.
                Dim Lvw As New ListViewItem(Str1, i)

                For j = 1 To MSds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull cell into an empty string before the test;
                    ' IsNumeric("") is False, so a null 说明 becomes an empty, trimmed sub-item.
                    ' Values that look numeric are added untrimmed.
                    If IsNumeric(Trim((MSds.Tables(0).Rows(i).Item(j) & ""))) Then
                        Lvw.SubItems.Add(MSds.Tables(0).Rows(i).Item(j) & "")
                    Else
                        Lvw.SubItems.Add(Trim(MSds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New Windows.Forms.ListViewItem() {Lvw})
            Next

        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes each enable a one-shot reload: callers set Enabled = True, and
        ' this tick switches it off before reloading.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' Enables whatever context-menu item sits at index 1 and clicks it, so a double-click does
        ' exactly what that menu item does.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Me.ContextMenuStrip1.Items(1).Enabled = True
            Me.ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Runs every time the form regains focus, so Mainfrm's shared fields point back at this form
    ''' after another form has taken them. Del, Edit and Find start disabled until MouseUp sees a
    ''' selected row.
    ''' </summary>
    Private Sub GuestTypeList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Access.ActiveObj = "GuestType"
        Mainfrm.ToolMenuAdd = Me.添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = Me.修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = Me.删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = Me.详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = Me.打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = Me.查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = Me.刷新RToolStripMenuItem

        Mainfrm.ToolMenuTimer = Me.Timer1
        Mainfrm.ToolMenuListView = Me.ListView1

        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Drops every reference given to Mainfrm, so its toolbar no longer drives a closed form, and
    ''' disables all five main toolbar buttons.
    ''' </summary>
    Private Sub GuestTypeList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    ''' Performs the same hand-over as Activated, so the fields are set even before the first
    ''' activation.
    ''' </summary>
    Private Sub GuestTypeList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Access.ActiveObj = "GuestType"
        Mainfrm.ToolMenuAdd = Me.添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = Me.修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = Me.删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = Me.详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = Me.打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = Me.查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = Me.刷新RToolStripMenuItem

        Mainfrm.ToolMenuTimer = Me.Timer1
        Mainfrm.ToolMenuListView = Me.ListView1

        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context-menu items 1, 2, 4 and 5 are updated only on a right click, to match whether a
        ' row is selected; items 0 and 3 are never changed here.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                Me.ContextMenuStrip1.Items(1).Enabled = True
                Me.ContextMenuStrip1.Items(2).Enabled = True
                Me.ContextMenuStrip1.Items(4).Enabled = True
                Me.ContextMenuStrip1.Items(5).Enabled = True
            Else
                Me.ContextMenuStrip1.Items(1).Enabled = False
                Me.ContextMenuStrip1.Items(2).Enabled = False
                Me.ContextMenuStrip1.Items(4).Enabled = False
                Me.ContextMenuStrip1.Items(5).Enabled = False
            End If
        End If
        ' After any mouse button, the edit and delete buttons on both Mainfrm's toolbar and this
        ' form's own toolbar follow the selection.
        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
            Me.ToolDel.Enabled = True
            Me.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
            Me.ToolDel.Enabled = False
            Me.ToolEdit.Enabled = False
        End If
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ' Single quotes in the name are doubled, so a'b is sent as 'a''b' inside the SQL literal.
        ' A count above zero disables edit and delete and schedules a reload through Timer1; a
        ' count of zero shows the failure message instead.
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            Dim GuestTypeMc As String = Trim(Me.ListView1.FocusedItem.Text & "")
            If OperatData.DeleteRecords("delete * from 客户类型 where 名称='" & Replace(GuestTypeMc, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Me.Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        ' Fills a new GuestType dialog with the focused row's 名称 and 说明, marks it as an edit, and
        ' keeps the original name in KeyString. If no row matches, those properties are left as
        ' the dialog sets them. The reader is closed before the modal dialog opens.
        Dim GuestTypeEdit As New GuestType
        Dim strSQL As String = "select 名称,说明  from 客户类型 Where 名称='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim reader As OleDb.OleDbDataReader = OperatData.GetRecords(strSQL)
        If reader.Read() Then
            GuestTypeEdit.TypeName.Text = (reader.Item("名称") & "")
            GuestTypeEdit.Explain.Text = (reader.Item("说明") & "")
            GuestTypeEdit.IsAddRecord = False
            GuestTypeEdit.KeyString = (reader.Item("名称") & "")
        End If
        reader.Close()
        GuestTypeEdit.ShowDialog(Me)
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' Opens a new GuestType dialog without setting IsAddRecord or KeyString.
        Dim GuestTypeAdd As New GuestType
        GuestTypeAdd.ShowDialog(Me)
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The list reloads on the next Timer1 tick, not right away.
        Me.Timer1.Enabled = True
    End Sub

    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        ' Does the same as the Add menu item, for the form's own toolbar.
        Dim GuestTypeAdd As New GuestType
        GuestTypeAdd.ShowDialog(Me)
    End Sub

    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        ' Returns early when no item is focused, then loads the row the same way as the Edit menu
        ' handler.
        If Me.ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim GuestTypeEdit As New GuestType
        Dim strSQL As String = "select 名称,说明  from 客户类型 Where 名称='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim reader As OleDb.OleDbDataReader = OperatData.GetRecords(strSQL)
        If reader.Read() Then
            GuestTypeEdit.TypeName.Text = (reader.Item("名称") & "")
            GuestTypeEdit.Explain.Text = (reader.Item("说明") & "")
            GuestTypeEdit.IsAddRecord = False
            GuestTypeEdit.KeyString = (reader.Item("名称") & "")
        End If
        reader.Close()
        GuestTypeEdit.ShowDialog(Me)
    End Sub

    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        ' Checks for a focused item before asking, then deletes the same way as the Delete menu
        ' handler.
        If Me.ListView1.FocusedItem Is Nothing Then Exit Sub
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            Dim GuestTypeMc As String = Trim(Me.ListView1.FocusedItem.Text & "")
            If OperatData.DeleteRecords("delete * from 客户类型 where 名称='" & Replace(GuestTypeMc, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Me.Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        ' Shows only an information message box.
        MsgBox("测试版不提供帮助文件！", MsgBoxStyle.Information, "提示")
    End Sub
End Class
