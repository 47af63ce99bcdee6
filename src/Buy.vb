''' <summary>
''' The purchase list, held in Access.BuyMessage: a mirror of Sale on 采购记录 and 采购配件材料.
''' </summary>
Public Class Buy
    ''' <summary>
    ''' This Operation serves the delete and the edit loads. FillData builds its own adapter
    ''' instead.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Rebuilds the list from every 采购记录 row. Column 0 (单号) becomes the item text, and the other
    ''' seven columns become subitems in select order. So FocusedItem.Text is the key that the
    ''' delete and edit handlers use.
    ''' </summary>
    Sub FillData()
        Dim fi As Integer
        Dim fj As Integer
        Dim dtset As DataSet
        Dim oleadp As OleDb.OleDbDataAdapter
        Dim CrTemp As System.Windows.Forms.ListViewItem
        Try
            oleadp = New OleDb.OleDbDataAdapter("select 单号,供应商编号,供应商名称,导购员,总额,已付,日期,说明 from 采购记录", Access.Connection.Connect)
            dtset = New DataSet
            oleadp.Fill(dtset)
            ListView1.Items.Clear()
            For fi = 0 To dtset.Tables(0).Rows.Count - 1
                ' The second argument is the image index, set to the row number.
                CrTemp = New ListViewItem(Trim(dtset.Tables(0).Rows(fi).Item(0)), fi)
                For fj = 1 To dtset.Tables(0).Columns.Count - 1
                    ' A cell in a column not typed String that reads as a number goes through
                    ' CDbl: a 总额 of 120.50 shows as "120.5". A String column keeps its text as
                    ' stored, so "007" stays "007". A Null cell becomes empty text through & "",
                    ' and IsNumeric("") is False.
                    If dtset.Tables(0).Columns(fj).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dtset.Tables(0).Rows(fi).Item(fj) & "")) Then
                        CrTemp.SubItems.Add(CDbl(dtset.Tables(0).Rows(fi).Item(fj) & ""))
                    Else
                        CrTemp.SubItems.Add(Trim(dtset.Tables(0).Rows(fi).Item(fj) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {CrTemp})
            Next
        Catch ex As Exception
            ' Any failure during the load gives this one message. Rows added before the failure
            ' stay in the list.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first, so each enabling triggers exactly one reload. Refresh
        ' and delete enable it rather than calling FillData directly.
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>Load and every activation hand this window's menu items to the main toolbar.</summary>
    Private Sub Buy_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.Load
        ' Load and Activated both run this, so Mainfrm holds this window's menu items, timer and
        ' list while it is in front.
        Access.ActiveObj = "Buy"
        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        ' This list offers no print item.
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        Mainfrm.ToolAdd.Enabled = True
        ' Delete and edit stay off until MouseUp sees a selected row.
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears every reference Mainfrm holds to this window's controls and disables all toolbar
    ''' buttons, so nothing points at the closed form.
    ''' </summary>
    Private Sub Buy_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = MouseButtons.Right Then
            ' Context items 1, 2 and 4 need a selected row. They are picked by index, so
            ' reordering the menu changes which items are toggled.
            ContextMenuStrip1.Items(1).Enabled = ListView1.SelectedItems.Count > 0
            ContextMenuStrip1.Items(2).Enabled = ListView1.SelectedItems.Count > 0
            ContextMenuStrip1.Items(4).Enabled = ListView1.SelectedItems.Count > 0
        End If
        ' The toolbar follows the selection after any mouse button, not only a right click.
        Mainfrm.ToolDel.Enabled = ListView1.SelectedItems.Count > 0
        Mainfrm.ToolEdit.Enabled = ListView1.SelectedItems.Count > 0
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' The old editor is disposed before a new one is made. Access.BuyTargetForm then refers to
        ' the one live BuyEdit, which BuyMaterialListForSelect writes into.
        Access.BuyTargetForm.Dispose()
        Access.BuyTargetForm = New BuyEdit
        Access.BuyTargetForm.Show()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            ' The key is the focused row's text, its 单号.
            Dim Key As String = Trim(ListView1.FocusedItem.Text & "")
            ' The lines are deleted first, and their count is not checked, so an order with no
            ' lines can still be deleted. Only the header's row count decides success.
            OperatData.DeleteRecords("delete from 采购配件材料 where 单号=?", Key)
            If OperatData.DeleteRecords("delete from 采购记录 where 单号=?", Key) > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ' The list reloads on the next timer tick.
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    ''' <summary>A new editor becomes Access.BuyTargetForm, filled with the order and its lines.</summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        ' The key is read before the old editor is disposed.
        Dim Key As String = Trim(ListView1.FocusedItem.Text & "")
        Access.BuyTargetForm.Dispose()
        Access.BuyTargetForm = New BuyEdit
        ' Show runs before the fields are filled. The editor's Load handler has therefore already
        ' run, and the record's values overwrite anything it set.
        Access.BuyTargetForm.Show()
        Dim Target As OleDb.OleDbDataReader = OperatData.GetRecords("select 单号,供应商编号,供应商名称,导购员,总额,已付,日期,说明 from 采购记录 Where 单号=?", Key)
        If Target.Read Then
            Access.BuyTargetForm.OrderID.Text = Target("单号") & ""
            ' The stored supplier number is added to the combo's items before it becomes the Text,
            ' so the value appears in the list.
            Access.BuyTargetForm.CmbProviderID.Items.Add(Target("供应商编号") & "")
            Access.BuyTargetForm.CmbProviderID.Text = Target("供应商编号") & ""
            Access.BuyTargetForm.ProviderName.Text = Target("供应商名称") & ""
            Access.BuyTargetForm.CmbDutyMan.Text = Target("导购员") & ""
            Access.BuyTargetForm.AllCount.Text = Target("总额") & ""
            Access.BuyTargetForm.AlreadyGet.Text = Target("已付") & ""
            Access.BuyTargetForm.DTHappen.Text = Target("日期") & ""
            Access.BuyTargetForm.Explain.Text = Target("说明") & ""
            ' These two fields are set only when the order was found. Otherwise the editor keeps
            ' its defaults.
            Access.BuyTargetForm.IsAddRecord = False
            Access.BuyTargetForm.KeyString = Target("单号") & ""
        End If
        ' Close releases the reader's rows; the reader can't be read after this.
        Target.Close()
        ' The line columns arrive in the same order BuyMaterialListForSelect appends: code, name,
        ' quantity, price, amount. Amount is SubItems(4), the column that picker sums.
        Dim Lines As DataTable = OperatData.GetDataTable("select 材料编号,材料名称,数量,单价,金额 from 采购配件材料 Where 单号=?", Key)
        Access.BuyTargetForm.ListView1.Items.Clear()
        For Each Line As DataRow In Lines.Rows
            Dim Item As New ListViewItem(Trim(Line(0) & ""))
            For fj As Integer = 1 To Lines.Columns.Count - 1
                Item.SubItems.Add(Line(fj) & "")
            Next
            Access.BuyTargetForm.ListView1.Items.Add(Item)
        Next
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Refresh only enables the timer, which reloads once on its next tick.
        Timer1.Enabled = True
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim fm As New BuyFind
        ' The find dialog is modal, so this handler waits until it closes.
        fm.ShowDialog()
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' A double-click on a selected row performs context item 1, the same item MouseUp
            ' enables only when there is a selection.
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub
End Class
