' Shows the rows of table 车辆年季审记录 in ListView1 and registers this form's menu items, timer and
' list in Mainfrm's shared toolbar slots on Load and Activated, then clears them on FormClosed.
' Reloads always go through Timer1: delete and refresh only enable the timer, and its Tick handler
' switches it off before calling FillData. Mouse-up on the list decides which context-menu entries
' and toolbar buttons are usable. The edit handler opens a fresh SaleEdit and fills its fields and
' list from 销售记录 and 销售记录材料, using the focused item's text as the key.
Imports System.Data.OleDb
Public Class YearSeasonCheck
    ''' <summary>
    ''' Helper used for DeleteRecords and GetRecords, built once per form on Connection.Connect; the
    ''' list loaders open their own adapters instead.
    ''' </summary>
    Private OperatData As New Wuming.Operation(Connection.Connect)

    ''' <summary>
    ''' Rebuilds ListView1 from the table: column 0 becomes the item text and the later columns
    ''' become subitems in select order, so the ListView columns must follow that order. Items are
    ''' cleared only after Fill succeeds, so a failed Fill leaves the old rows on screen and shows
    ''' one message box.
    ''' </summary>
    Sub FillData()
        Dim sqlstr As String = "select ID,车牌号,客户名称,车型,开始日期 ,结束日期,下次审日期,开单日期,备注 from 车辆年季审记录"
        Try
            Dim da As New OleDb.OleDbDataAdapter(sqlstr, Connection.Connect)
            Dim ds As New DataSet
            da.Fill(ds)
            Me.ListView1.Items.Clear()

            Dim i As Integer
            Dim j As Integer

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Item(0) lacks the & "" guard used for the subitems, so a DBNull ID would raise
                ' and end the load in the catch.
                Dim str0 As String = Trim(ds.Tables(0).Rows(i).Item(0))
                ' The row index is also passed as the image index.
                Dim Lvi As New ListViewItem(str0, i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Numeric-looking values are added untrimmed and all others trimmed; for
                    ' example " 12" passes IsNumeric after Trim but is stored as " 12" with its
                    ' space.
                    If IsNumeric(Trim(ds.Tables(0).Rows(i).Item(j) & "")) Then
                        Lvi.SubItems.Add(ds.Tables(0).Rows(i).Item(j) & "")
                    Else
                        Lvi.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {Lvi})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Switching the timer off first makes it a one-shot trigger, so each enable elsewhere
        ' gives a single reload.
        Me.Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub YearSeasonCheck_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Re-registers this form in Mainfrm each time it gains focus, so the main toolbar acts on
        ' the child activated last; Delete and Edit start disabled until ListView1_MouseUp sees a
        ' selection.
        ActiveObj = "SaleMaterial"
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

    Private Sub YearSeasonCheck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Empties every slot set in Load and Activated and disables all five toolbar buttons, so
        ' Mainfrm keeps no reference to this closed form's controls.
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
    ''' Gives the last column the remaining width: it sums all the other column widths and subtracts
    ''' them and 20 pixels from the list width. For example, a 600-wide list whose other columns sum
    ''' to 450 gives the last column 130.
    ''' </summary>
    Private Sub YearSeasonCheck_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i1 As Integer = 0
        Dim j1 As Integer = 0
        For i1 = 0 To Me.ListView1.Columns.Count - 2
            j1 = j1 + Me.ListView1.Columns(i1).Width
        Next
        Me.ListView1.Columns(Me.ListView1.Columns.Count - 1).Width = Me.ListView1.Width - j1 - 20
    End Sub

    Private Sub YearSeasonCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Does the same registration as Activated.
        ActiveObj = "SaleMaterial"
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

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context items 1, 2, 4 and 5 follow the selection only on a right-click, while the
        ' toolbar Delete and Edit buttons follow it on any mouse button.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Me.ListView1.SelectedItems.Count > 0 Then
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
        If Me.ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' Disposes the previous SaleTargetForm before showing a new SaleEdit, so that shared
        ' variable holds one edit window at a time.
        SaleTargetForm.Dispose()
        SaleTargetForm = New SaleEdit
        SaleTargetForm.Show()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim keystr As String
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            ' FocusedItem.Text holds the ID column, and Val turns it into a number for the where
            ' clause; for example "17" gives ID=17.
            keystr = Trim(Me.ListView1.FocusedItem.Text & "")
            ' On success the toolbar buttons are disabled because the deleted row was the
            ' selection, and Timer1 triggers the reload.
            If OperatData.DeleteRecords("delete * from 车辆年季审记录 where ID=" & Val(keystr)) > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Me.Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        SaleTargetForm.Dispose()
        SaleTargetForm = New SaleEdit
        SaleTargetForm.Show()
        ' Single quotes in the key are doubled so that the key can sit inside the quoted literal.
        Dim sqlstr As String = "select 单号,客户编号,客户名称,业务员 ,总额,已收,日期,说明 from 销售记录 Where 序号='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim Readerx As OleDb.OleDbDataReader = OperatData.GetRecords(sqlstr)

        Dim orderNo As String = ""
        ' Only the first matching row is read. With no match, orderNo stays empty and IsAddRecord
        ' and KeyString are left untouched, while the material query below still runs with an
        ' empty 单号.
        If Readerx.Read Then
            orderNo = Readerx("单号") & ""
            SaleTargetForm.OrderID.Text = Readerx("单号") & ""
            SaleTargetForm.CmbGuestID.Items.Add(Readerx("客户编号") & "")
            SaleTargetForm.CmbGuestID.Text = Readerx("客户编号") & ""
            SaleTargetForm.GuestName.Text = Readerx("客户名称") & ""
            SaleTargetForm.CmbDutyMan.Text = Readerx("业务员") & ""
            SaleTargetForm.AllCount.Text = Readerx("总额") & ""
            SaleTargetForm.AlreadyGet.Text = Readerx("已收") & ""
            SaleTargetForm.DTHappen.Text = Readerx("日期") & ""
            SaleTargetForm.Explain.Text = Readerx("说明") & ""
            SaleTargetForm.IsAddRecord = False
            SaleTargetForm.KeyString = Readerx("单号") & ""
        End If
        Readerx.Close()
        Dim sqlstr1 As String = "select 材料编号,材料名称,数量,单价,金额 from 销售记录材料 Where 单号='" & Replace(orderNo, "'", "''") & "'"
        Try
            Dim da As New OleDb.OleDbDataAdapter(sqlstr1, Connection.Connect)
            Dim ds As New DataSet
            da.Fill(ds)
            SaleTargetForm.ListView1.Items.Clear()

            Dim i As Integer
            Dim j As Integer

            ' Uses the same item-building rules as FillData, here for the order's material rows in
            ' SaleEdit's list.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim str0 As String = Trim(ds.Tables(0).Rows(i).Item(0))
                Dim Lvi As New ListViewItem(str0, i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    If IsNumeric(Trim(ds.Tables(0).Rows(i).Item(j) & "")) Then
                        Lvi.SubItems.Add(ds.Tables(0).Rows(i).Item(j) & "")
                    Else
                        Lvi.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                SaleTargetForm.ListView1.Items.AddRange(New ListViewItem() {Lvi})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Refresh reuses the one-shot timer instead of calling FillData directly.
        Me.Timer1.Enabled = True
    End Sub
End Class
