' Lists member card records from the 会员信息 table in ListView1 and shows the focused record's full
' details in the form's own fields. On load and on activation the form registers its menu items,
' timer and list with Mainfrm, and it clears them on close, so the main toolbar acts on whichever
' form is current. Reloads are deferred: delete and refresh only enable Timer1, and its tick
' switches itself off and calls FillData. Editing opens a MemberEdit form filled from the focused
' row's card number, while adding opens one without filling any fields.
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports Wuming
Public Class MemberCard
    ''' <summary>
    ''' Created once per form instance and shared by the edit, click and delete handlers, which run
    ''' their lookups and deletes through it.
    ''' </summary>
    Dim OperatData As New Operation(Connection.Connect)

    Public Sub FillData()
        ' Column order matters: column 0 (卡号) becomes the item text and the other columns become
        ' subitems in this order, so the list must match ListView1's column headers.
        Dim sql_select = "select 卡号,客户名称,发卡日期,卡余额 ,折扣,状态,车牌号,备注 from 会员信息"
        Try
            Dim OleDbData As New OleDbDataAdapter(sql_select, Connection.Connect)
            Dim ds As New DataSet()
            OleDbData.Fill(ds)
            ' The list is cleared only after Fill succeeds, so a failed query leaves the rows
            ' already shown in place.
            ListView1.Items.Clear()

            Dim i, j As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim temp As String
                temp = ds.Tables(0).Rows(i).Item(0)
                ' The row index is also passed as the item's image index.
                Dim lvFirstItem As New ListViewItem(Trim(temp), i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string. A non-text column holding
                    ' numeric text goes through Double, so a stored 100.50 shows as "100.5". Text
                    ' columns and values that aren't numeric are shown as trimmed text.
                    If ds.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(i).Item(j) & "")) Then
                        lvFirstItem.SubItems.Add(CStr(CDbl(ds.Tables(0).Rows(i).Item(j) & "")))
                    Else
                        lvFirstItem.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next j
                ListView1.Items.AddRange(New ListViewItem() {lvFirstItem})
            Next i

        Catch ex As Exception
            ' Any exception raised while filling or while building items ends up here, so the list
            ' can be left partly populated.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " 连接数据库")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes each enable cause exactly one reload.
        Timer1.Enabled = False
        Call FillData()
    End Sub

    Private Sub MemberCard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This repeats the Load registration, so switching back to this form points Mainfrm's
        ' toolbar at this form's items again. Delete and Edit stay off until a selection is made
        ' (see MouseUp).
        ActiveObj = "Member"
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
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' The references are released and the toolbar is disabled so the main form stops acting on a
    ''' closed form.
    ''' </summary>
    Private Sub MemberCard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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

    Private Sub MemberCard_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i, lvwidth As Integer
        i = 0
        lvwidth = 0
        ' Sums every column width except the last one. The last column then takes the remaining
        ' width minus 20. For example, a list 600 wide whose other columns total 450 gives the
        ' last column 130.
        For i = 0 To ListView1.Columns.Count - 2
            lvwidth = lvwidth + ListView1.Columns(i).Width
        Next
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - lvwidth - 20
    End Sub
    Private Sub MemberCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ActiveObj = "Member"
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
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' The edit form is shown without any prefilled fields.
        Dim icform As New MemberEdit
        icform.Show()
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        ' The form is shown before its fields are filled. IsAddRecord and KeyString are set only
        ' when the card number is found.
        Dim icform As New MemberEdit
        icform.Show()
        ' The focused item, not the selection, picks the record. Doubling single quotes keeps the
        ' card number inside the SQL string literal.
        Dim sql_record As String = "select 卡号,卡类型,客户编号,客户名称,发卡日期,身份证号,电话,地址,折扣,状态,卡余额,备注,车牌号,车型,司机 from 会员信息 Where 卡号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim sole As OleDbDataReader = OperatData.GetRecords(sql_record)
        If sole.Read Then
            icform.MemberCard.Text = sole("卡号")
            icform.GuestID.Text = sole("客户编号") & ""
            icform.GuestName.Text = sole("客户名称") & ""
            icform.DTIssueCard.Text = sole("发卡日期") & ""
            icform.IDCard.Text = sole("身份证号") & ""
            icform.Phone.Text = sole("电话") & ""
            icform.Address.Text = sole("地址") & ""
            icform.Discount.Text = sole("折扣") & ""
            icform.Appearance.Text = sole("状态") & ""
            icform.SurplusValue.Text = sole("卡余额") & ""
            icform.Explain.Text = sole("备注") & ""
            icform.CarID.Text = sole("车牌号") & ""
            icform.CmbCarType.Text = sole("车型") & ""
            icform.DriverName.Text = sole("司机") & ""
            icform.CmbCardType.Text = sole("卡类型") & ""
            icform.IsAddRecord = False
            icform.KeyString = sole("卡号")
        End If
        ' The reader is closed whether or not a row was found.
        sole.Close()
    End Sub
    ''' <summary>
    ''' KeyUp also calls this, so the detail fields follow keyboard movement as well as mouse
    ''' clicks.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count >= 1 Then
            Dim sql_record As String = "select 卡号,卡类型,客户编号,客户名称,发卡日期,身份证号,电话,地址,折扣,状态,卡余额,备注,车牌号,车型,司机 from 会员信息 Where 卡号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
            Dim sole As OleDbDataReader = OperatData.GetRecords(sql_record)
            If sole.Read Then
                MemberID.Text = sole("卡号")
                GuestID.Text = sole("客户编号") & ""
                GuestName.Text = sole("客户名称") & ""
                DTIssueCard.Text = sole("发卡日期") & ""
                IDCard.Text = sole("身份证号") & ""
                Phone.Text = sole("电话") & ""
                Address.Text = sole("地址") & ""
                Discount.Text = sole("折扣") & ""
                Appearance.Text = sole("状态") & ""
                SurplusValue.Text = sole("卡余额") & ""
                Explain.Text = sole("备注") & ""
                CarID.Text = sole("车牌号") & ""
                ' A stored value missing from the preset list is added first so the combo can
                ' display it. These additions remain for later clicks.
                If Not CmbCarType.Items.Contains(sole("车型") & "") Then CmbCarType.Items.Add(sole("车型") & "")
                CmbCarType.Text = sole("车型") & ""
                DriverName.Text = sole("司机") & ""
                If Not CmbCardType.Items.Contains(sole("卡类型") & "") Then CmbCardType.Items.Add(sole("卡类型") & "")
                CmbCardType.Text = sole("卡类型") & ""
            End If
            sole.Close()
        End If
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Only context menu positions 1, 2 and 4 depend on there being a selection; the other
        ' positions are left as they are.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items.Item(1).Enabled = True
                ContextMenuStrip1.Items.Item(2).Enabled = True
                ContextMenuStrip1.Items.Item(4).Enabled = True
            Else
                ContextMenuStrip1.Items.Item(1).Enabled = False
                ContextMenuStrip1.Items.Item(2).Enabled = False
                ContextMenuStrip1.Items.Item(4).Enabled = False
            End If
        End If
        ' The toolbar's Delete and Edit follow the selection after a release of any mouse button.
        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            Dim temp As String
            temp = Trim(ListView1.FocusedItem.Text & "")
            ' A count greater than zero means a row was removed. Delete and Edit are then switched
            ' off because the selected row is gone, and the timer reloads the list on its next
            ' tick.
            If OperatData.DeleteRecords("delete * from 会员信息 where 卡号='" & Replace(temp, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "删除")
            End If
        End If
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The list is not reloaded here; Timer1's next tick does it.
        Timer1.Enabled = True
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim icform As New MemberFind
        icform.ShowDialog()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' This runs whatever handler is attached to context menu position 1, and enables that item
    ''' first so PerformClick takes effect.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items.Item(1).Enabled = True
            ContextMenuStrip1.Items.Item(1).PerformClick()
        End If
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Dim icform As New PrintMember
        icform.Show()
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Reuses the click handler so the detail fields track arrow-key moves.
        ListView1_Click(sender, e)
    End Sub
End Class
