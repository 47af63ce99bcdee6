' Lists the rows of the 车型 table in ListView1 and offers add, edit, delete and refresh on them
' through a context menu, the form's own tool buttons and the main form's toolbar. FillData does
' the loading. Delete and refresh set Timer1 running, and its tick calls FillData. On load and
' activation the form hands its menu items, timer and list to Mainfrm so the shared toolbar acts
' on this form. On close it takes them back.
Imports System.Windows.Forms
Public Class CarType
    ''' <summary>
    ''' Shared helper for the single-record lookups in the edit handlers and the deletes. FillData
    ''' opens its own adapter instead.
    ''' </summary>
    Private OperatData As New Wuming.Operation(Connection.Connect)
    ''' <summary>
    ''' Column 0 (名称) becomes the item text and the other columns become subitems. The edit and
    ''' delete handlers later use that text as the record key.
    ''' </summary>
    Public Sub FillData()
        Dim s As String
        s = "select 名称,说明 from 车型"
        Try
            Dim MyDb As OleDb.OleDbDataAdapter
            Dim x As Integer, y As Integer
            MyDb = New OleDb.OleDbDataAdapter(s, Connection.Connect)
            Dim MyDs As New DataSet
            MyDb.Fill(MyDs)
            ' The list is cleared only after Fill succeeds. If the query fails, the old rows stay
            ' on screen.
            ListView1.Items.Clear()
            ' Clearing the list removes any selection, so the local edit and delete buttons must
            ' go off. MouseUp turns them on again.
            Me.ToolDel.Enabled = False
            Me.ToolEdit.Enabled = False
            Dim MyItem As ListViewItem
            Dim sCode As String
            For x = 0 To MyDs.Tables(0).Rows.Count - 1
                sCode = Trim(MyDs.Tables(0).Rows(x).Item(0))
                ' The second argument is the image index, so row x asks for image x.
                MyItem = New ListViewItem(sCode, x)
                ' Starts at 1 because column 0 is already the item text.
                For y = 1 To MyDs.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string. Numbers outside text
                    ' columns are reformatted through CDbl, so 12.50 shows as 12.5.
                    If MyDs.Tables(0).Columns(y).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(MyDs.Tables(0).Rows(x).Item(y) & "")) Then
                        MyItem.SubItems.Add(CStr(CDbl(MyDs.Tables(0).Rows(x).Item(y) & "")))
                    Else
                        MyItem.SubItems.Add(Trim(MyDs.Tables(0).Rows(x).Item(y) & ""))
                    End If
                Next y
                ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {MyItem})
            Next x
        Catch ex As Exception
            ' If a row fails partway through the loop, the list keeps the rows added before it.
            MsgBox("无法打开数据库！", MsgBoxStyle.Critical, " 连接数据库")
        End Try
    End Sub

   
    ''' <summary>
    ''' Timer1 serves as a deferred reload. Delete and refresh only enable it. It is also passed to
    ''' Mainfrm as ToolMenuTimer, so code there can start a reload too.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off before the fill is what makes each reload run once instead of on
        ' every tick.
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Re-registers on every activation, so with several child forms the shared toolbar follows
    ''' whichever one is active. Delete and edit start off until a mouse-up finds a selection.
    ''' </summary>
    Private Sub CarType_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ActiveObj = "CarType"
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
    ''' Clears every reference Load and Activated gave Mainfrm, so the toolbar no longer drives this
    ''' form's closed controls.
    ''' </summary>
    Private Sub CarType_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    ''' Same registration as Activated. The two must be changed together.
    ''' </summary>
    Private Sub CarType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ActiveObj = "CarType"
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
    ''' Indices 1, 2 and 4 point at context-menu entries by position. Reordering ContextMenuStrip1
    ''' changes which entries this enables.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Me.ListView1.SelectedItems.Count > 0 Then
                Me.ContextMenuStrip1.Items.Item(1).Enabled = True
                Me.ContextMenuStrip1.Items.Item(2).Enabled = True
                Me.ContextMenuStrip1.Items.Item(4).Enabled = True
            Else
                Me.ContextMenuStrip1.Items.Item(1).Enabled = False
                Me.ContextMenuStrip1.Items.Item(2).Enabled = False
                Me.ContextMenuStrip1.Items.Item(4).Enabled = False
            End If
        End If
        ' Runs for any mouse button. Selection changes made with the keyboard do not reach this
        ' code.
        If Me.ListView1.SelectedItems.Count > 0 Then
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

    ''' <summary>
    ''' Acts on FocusedItem, not SelectedItems, and matches the row by its trimmed 名称.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            Dim s As String
            s = Trim(Me.ListView1.FocusedItem.Text & "")
            ' Single quotes are doubled, so a name such as a'b is sent as 'a''b'. A return above 0
            ' counts as success.
            If OperatData.DeleteRecords("delete * from 车型 where 名称='" & Replace(s, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ' Only the main form's buttons are turned off here. The reload run by the timer
                ' turns off the local ones.
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the focused row again by 名称 and loads it into the dialog. If no row matches, the
    ''' dialog keeps whatever values CarTypeEdit starts with.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim W As New CarTypeEdit
        Dim s As String
        s = "select 名称,说明  from 车型 Where 名称='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim q As OleDb.OleDbDataReader = OperatData.GetRecords(s)
        If q.Read Then
            W.TypeName.Text = q("名称") & ""
            W.Explain.Text = q("说明") & ""
            W.IsAddRecord = False
            ' KeyString holds the name as it was read, separate from the TypeName field the user
            ' may change.
            W.KeyString = q("名称") & ""
        End If
        ' The reader is closed before the modal dialog opens, so it is not held open during
        ' editing.
        q.Close()

        W.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens an empty dialog. This handler does not reload the list afterwards.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim W As New CarTypeEdit
        W.ShowDialog(Me)
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

   
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' PerformClick does nothing on a disabled item. That is why entry 1 is enabled first,
        ' because the MouseUp handler may have turned it off.
        If Me.ListView1.SelectedItems.Count > 0 Then Me.ContextMenuStrip1.Items.Item(1).Enabled = True : Me.ContextMenuStrip1.Items.Item(1).PerformClick()
    End Sub

    ''' <summary>
    ''' Same as the context-menu add.
    ''' </summary>
    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        Dim W As New CarTypeEdit
        W.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Repeats the context-menu edit, but this one passes the form as the dialog's owner.
    ''' </summary>
    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        Dim W As New CarTypeEdit
        Dim s As String
        s = "select 名称,说明  from 车型 Where 名称='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim q As OleDb.OleDbDataReader = OperatData.GetRecords(s)
        If q.Read Then
            W.TypeName.Text = q("名称") & ""
            W.Explain.Text = q("说明") & ""
            W.IsAddRecord = False
            W.KeyString = q("名称") & ""
        End If
        q.Close()

        W.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Repeats the context-menu delete, including its use of FocusedItem and the timer-driven
    ''' reload.
    ''' </summary>
    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            Dim s As String
            s = Trim(Me.ListView1.FocusedItem.Text & "")
            If OperatData.DeleteRecords("delete * from 车型 where 名称='" & Replace(s, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub
End Class
