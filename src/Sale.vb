''' <summary>
''' Lists the sale records in ListView1, shows the chosen record in a detail panel, and lends this
''' form's menu items, timer and list to Mainfrm's shared toolbar while it is open. Loading is done
''' by FillData, which runs only through Timer1: refresh and a successful delete enable the timer,
''' and its next tick reloads once. Load and Activated both register this form's items with Mainfrm,
''' and FormClosed clears them again. Add and edit both dispose the form held in
''' Access.SaleTargetForm and replace it with a new SaleEdit; for edit, this form copies the header
''' fields and the material lines into it.
''' </summary>
Public Class Sale
    ''' <summary>
    ''' Data-access helper on the shared connection. Only GetRecords, which returns a reader the
    ''' caller must close, and DeleteRecords, whose result is tested as a count, are used here.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Rebuilds ListView1 from every sale row. Column 0 becomes the item text and the other columns
    ''' become subitems in query order, so subitem k holds query column k. Any exception, whether
    ''' from connecting or converting, shows one message and stops, leaving the list cleared or only
    ''' partly filled.
    ''' </summary>
    Sub FillData()
        Dim fi As Integer
        Dim fj As Integer
        Dim dtset As DataSet
        Dim sql As String
        Dim oleadp As OleDb.OleDbDataAdapter
        Dim CrTemp As System.Windows.Forms.ListViewItem
        Dim CrKey As String
        sql = "select 单号,客户编号,客户名称,业务员 ,总额,已收,日期,说明 from 销售记录"
        Try
            oleadp = New OleDb.OleDbDataAdapter(sql, Access.Connection.Connect)
            dtset = New DataSet
            oleadp.Fill(dtset)
            ListView1.Items.Clear()
            For fi = 0 To dtset.Tables(0).Rows.Count - 1
                ' This trimmed key is the text that the click, edit and delete handlers later send
                ' back to the database as 单号.
                CrKey = Trim(dtset.Tables(0).Rows(fi).Item(0))
                ' The second argument is an image index, so each row gets the index of its own
                ' position.
                CrTemp = New ListViewItem(CrKey, fi)
                For fj = 1 To dtset.Tables(0).Columns.Count - 1
                    ' A non-string column whose text is numeric is shown through CDbl, so a total
                    ' of 1200.50 appears as 1200.5. Dates and string columns are shown as trimmed
                    ' text, so a string value of 0012 keeps its zeros. A null value becomes an
                    ' empty string through & "".
                    If dtset.Tables(0).Columns(fj).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dtset.Tables(0).Rows(fi).Item(fj) & "")) Then
                        CrTemp.SubItems.Add(CDbl(dtset.Tables(0).Rows(fi).Item(fj) & ""))
                    Else
                        CrTemp.SubItems.Add(Trim(dtset.Tables(0).Rows(fi).Item(fj) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {CrTemp})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Enabling Timer1 is how this form asks for a refresh. The next tick turns the timer off and
    ''' reloads the list once. The designer starts it enabled, so the first load happens just
    ''' after the form opens.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Repeats the Load registration whenever the form becomes active, so Mainfrm points at this
    ''' form's items again. Delete and Edit start disabled until MouseUp sees a selection.
    ''' </summary>
    Private Sub Sale_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        '动态设置菜单
        Access.ActiveObj = "SaleMaterial"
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
    ''' Drops every reference Mainfrm holds to this form's controls and disables all five toolbar
    ''' buttons, so nothing reaches a closed form.
    ''' </summary>
    Private Sub Sale_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    ''' Stretches the last column to fill what the others leave, less 20 pixels. For example, a
    ''' width of 800 with other columns of 100, 150 and 200 gives the last column 330. At least one
    ''' column is required, because with none the index becomes -1.
    ''' </summary>
    Private Sub Sale_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim fi As Integer = 0
        Dim Temps As Integer = 0
        For fi = 0 To ListView1.Columns.Count - 2
            Temps = Temps + ListView1.Columns.Item(fi).Width
        Next
        ListView1.Columns.Item(ListView1.Columns.Count - 1).Width = ListView1.Width - Temps - 20

    End Sub

    Private Sub Sale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '动态设置菜单
        Access.ActiveObj = "SaleMaterial"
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
    ''' This fills the detail panel below the list with the clicked sale. If no row matches, the
    ''' panel is left as it was.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count < 1 Then
            Exit Sub
        End If
        Dim dtrs As OleDb.OleDbDataReader
        Dim Sqlstr As String
        ' The lookup uses the focused item, not the selection collection. Single quotes are
        ' doubled, so a key of A'1 is sent as 'A''1'.
        Sqlstr = "select 单号,客户编号,客户名称,业务员 ,总额,已收,日期,说明 from 销售记录 Where 单号='" & Replace(Trim((ListView1.FocusedItem.Text & "")), "'", "''") & "'"
        dtrs = OperatData.GetRecords(Sqlstr)
        ' Only the first matching row is read.
        If dtrs.Read Then
            OrderID.Text = dtrs("单号") & ""
            ' CmbGuestID is a DropDownList, so setting its Text only takes effect when a matching
            ' item exists. The ID is added first for that reason, once.
            If Not CmbGuestID.Items.Contains(dtrs("客户编号") & "") Then CmbGuestID.Items.Add(dtrs("客户编号") & "")
            CmbGuestID.Text = dtrs("客户编号") & ""
            GuestName.Text = dtrs("客户名称") & ""
            If Not CmbDutyMan.Items.Contains(dtrs("业务员") & "") Then CmbDutyMan.Items.Add(dtrs("业务员") & "")
            CmbDutyMan.Text = dtrs("业务员") & ""
            AllCount.Text = dtrs("总额") & ""
            AlreadyGet.Text = dtrs("已收") & ""
            DTHappen.Text = dtrs("日期") & ""
            Explain.Text = dtrs("说明") & ""
        End If
        ' The reader is closed whether or not a row was found.
        dtrs.Close()
    End Sub

    ''' <summary>
    ''' Enables context items 1, 2 and 4 only when a row is selected. These positions must stay in
    ''' step with the menu's item order, because the double-click handler treats item 1 as edit.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = MouseButtons.Right Then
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
        ' The toolbar's Delete and Edit follow the selection after any mouse button, not only the
        ' right one.
        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Relies on Access.SaleTargetForm already holding a form, because Dispose is called on it
    ''' before a fresh SaleEdit replaces it.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Access.SaleTargetForm.Dispose()
        Access.SaleTargetForm = New SaleEdit
        Access.SaleTargetForm.Show()
    End Sub

    ''' <summary>
    ''' The order's material lines are deleted first and the header after that. Success is judged
    ''' only by the header delete's count; when it is above zero, the timer reloads the list.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim SqlStr As String
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            SqlStr = Replace(Trim((ListView1.FocusedItem.Text & "")), "'", "''")
            OperatData.DeleteRecords("delete * from  销售记录材料 where 单号='" & SqlStr & "'")
            If OperatData.DeleteRecords("delete * from 销售记录 where 单号='" & SqlStr & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The new SaleEdit is shown before it is filled. When no record matches, it stays open and
    ''' empty.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Access.SaleTargetForm.Dispose()
        Access.SaleTargetForm = New SaleEdit
        Access.SaleTargetForm.Show()
        Dim sqlstr As String = "select 单号,客户编号,客户名称,业务员 ,总额,已收,日期,说明 from 销售记录 Where 单号='" & Replace(Trim((ListView1.FocusedItem.Text & "")), "'", "''") & "'"
        Dim DtrsTarget As OleDb.OleDbDataReader = OperatData.GetRecords(sqlstr)
        If DtrsTarget.Read Then
            Access.SaleTargetForm.OrderID.Text = DtrsTarget("单号") & ""
            ' The ID is added as an item before Text is set, matching the detail panel, so the
            ' value can be shown.
            Access.SaleTargetForm.CmbGuestID.Items.Add(DtrsTarget("客户编号") & "")
            Access.SaleTargetForm.CmbGuestID.Text = DtrsTarget("客户编号") & ""
            Access.SaleTargetForm.GuestName.Text = DtrsTarget("客户名称") & ""
            Access.SaleTargetForm.CmbDutyMan.Text = DtrsTarget("业务员") & ""
            Access.SaleTargetForm.AllCount.Text = DtrsTarget("总额") & ""
            Access.SaleTargetForm.AlreadyGet.Text = DtrsTarget("已收") & ""
            Access.SaleTargetForm.DTHappen.Text = DtrsTarget("日期") & ""
            Access.SaleTargetForm.Explain.Text = DtrsTarget("说明") & ""
            ' Marks the form as editing an existing record, and KeyString holds the order number
            ' it was opened with.
            Access.SaleTargetForm.IsAddRecord = False
            Access.SaleTargetForm.KeyString = DtrsTarget("单号") & ""
        Else
            DtrsTarget.Close()
            Exit Sub
        End If
        Dim fi As Integer
        Dim fj As Integer
        Dim dtset As DataSet
        Dim sql As String
        Dim oleadp As OleDb.OleDbDataAdapter
        Dim CrTemp As System.Windows.Forms.ListViewItem
        Dim CrKey As String
        ' The order number is read here, before the reader is closed on the next line. Reading it
        ' after Close would fail.
        sql = "select 材料编号,材料名称,数量,单价,金额 from 销售记录材料 Where 单号='" & Replace(DtrsTarget("单号") & "", "'", "''") & "'"
        DtrsTarget.Close()
        Try
            oleadp = New OleDb.OleDbDataAdapter(sql, Access.Connection.Connect)
            dtset = New DataSet
            oleadp.Fill(dtset)
            ' Fills the edit form's list with the same conversion rules as FillData, one row per
            ' material line of this order.
            Access.SaleTargetForm.ListView1.Items.Clear()
            For fi = 0 To dtset.Tables(0).Rows.Count - 1
                CrKey = Trim(dtset.Tables(0).Rows(fi).Item(0))
                CrTemp = New ListViewItem(CrKey, fi)
                For fj = 1 To dtset.Tables(0).Columns.Count - 1
                    If dtset.Tables(0).Columns(fj).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dtset.Tables(0).Rows(fi).Item(fj) & "")) Then
                        CrTemp.SubItems.Add(CDbl(dtset.Tables(0).Rows(fi).Item(fj) & ""))
                    Else
                        CrTemp.SubItems.Add(Trim(dtset.Tables(0).Rows(fi).Item(fj) & ""))
                    End If
                Next
                Access.SaleTargetForm.ListView1.Items.AddRange(New ListViewItem() {CrTemp})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Enabling the timer requests a single reload on its next tick.
    ''' </summary>
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The search dialog is modal, so this form waits until it is closed.
    ''' </summary>
    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim fm As SaleFind = New SaleFind
        fm.ShowDialog()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        '双击事件
        If ListView1.SelectedItems.Count > 0 Then
            '如果选定了列表中的一项，则双击相当于【编辑】
            ContextMenuStrip1.Items(1).Enabled = True
            ' Item 1 is enabled first, because PerformClick does nothing on a disabled item. The
            ' click then runs whatever handler item 1 carries.
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub


    ''' <summary>
    ''' Each print request opens a new, non-modal report form.
    ''' </summary>
    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Dim P As rptPrintSale
        P = New rptPrintSale
        P.Show()
    End Sub

    ''' <summary>
    ''' Keyboard moves of the selection refill the detail panel the same way a click does.
    ''' </summary>
    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        '按键操作
        ListView1_Click(sender, e)
    End Sub
End Class
