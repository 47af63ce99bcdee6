Public Class HairdressingMaterial
    ''' <summary>
    ''' Built once per form from Access.Connection.Connect. The click, edit and delete handlers use
    ''' its GetRecords and DeleteRecords, while FillData uses its own adapter on the same connection
    ''' value.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Reloads every row of 美容材料 into ListView1. The first selected column (材料编号) becomes the item
    ''' text, and the other seven become sub-items in select-list order, so the list view's column
    ''' order must match that list. Any exception shows a message box and keeps whatever rows were
    ''' added before it.
    ''' </summary>
    Sub FillData()
        Dim tmpStr As String = "select 材料编号,材料名称,车型,单位 ,进货价,销售价,仓位,备注 from 美容材料"
        Try
            Dim dadUser As New System.Data.OleDb.OleDbDataAdapter(tmpStr, Access.Connection.Connect)
            Dim dsUser As New DataSet()
            dadUser.Fill(dsUser)
            ListView1.Items.Clear()
            Me.ListView1.Enabled = True
            For i As Integer = 0 To dsUser.Tables(0).Rows.Count - 1
                Dim tmpcount As Double = 0
                Dim tmpKey As String = Trim(dsUser.Tables(0).Rows(i)(0))
                ' The row index is also passed as the image index, so item i refers to image i of
                ' any attached image list.
                Dim tmpArr As New ListViewItem(tmpKey, i)
                For tmpField As Integer = 1 To dsUser.Tables(0).Columns.Count - 1
                    ' Non-string columns whose trimmed text is numeric are added as Double, so a
                    ' price stored as 12.50 shows as "12.5". String columns and nulls (which
                    ' become "" through & "") are added as trimmed text.
                    If dsUser.Tables(0).Columns(tmpField).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dsUser.Tables(0).Rows(i)(tmpField) & "")) Then
                        tmpArr.SubItems.Add(CDbl(dsUser.Tables(0).Rows(i)(tmpField) & ""))
                    Else
                        tmpArr.SubItems.Add(Trim(dsUser.Tables(0).Rows(i)(tmpField) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {tmpArr})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 works as a one-shot deferred reload: whatever sets Enabled = True gets exactly one
    ''' FillData on the next tick, and disabling it first stops the tick from repeating.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        Call FillData()
    End Sub

    ''' <summary>
    ''' Each activation re-registers this form's menu items, timer and list view with Mainfrm and
    ''' marks it as Access.ActiveObj, so the shared toolbar acts on the child form activated last.
    ''' Delete and Edit start disabled until a row is picked again in MouseUp.
    ''' </summary>
    Private Sub HairdressingMaterial_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Access.ActiveObj = "HairdressingMaterial"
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
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears every reference handed to Mainfrm and disables all five toolbar buttons, so none of
    ''' them acts on the closed form.
    ''' </summary>
    Private Sub HairdressingMaterial_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    ''' Stretches the last column over the remaining width. With a 600-pixel list and earlier
    ''' columns summing to 500, the last column becomes 600 - 500 - 20 = 80. The 20 pixels are held
    ''' back from the total.
    ''' </summary>
    Private Sub HairdressingMaterial_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i As Integer = 0
        Dim nWidth As Integer = 0
        For i = 0 To Me.ListView1.Columns.Count - 2
            nWidth = nWidth + Me.ListView1.Columns(i).Width
        Next
        Me.ListView1.Columns(Me.ListView1.Columns.Count - 1).Width = Me.ListView1.Width - nWidth - 20
    End Sub

    ''' <summary>
    ''' Performs the same registration as the Activated handler, so the toolbar is wired at load
    ''' time as well.
    ''' </summary>
    Private Sub HairdressingMaterial_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Access.ActiveObj = "HairdressingMaterial"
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
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the row whose 材料编号 equals the focused item's text and copies its eight fields into the
    ''' detail controls, with nulls shown as empty text. Quotes in the key are doubled so a key such
    ''' as A'1 stays inside the SQL string literal.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If (Me.ListView1.SelectedItems.Count >= 1) Then
            Dim SelectString As String = "select 材料编号,材料名称,车型,单位,进货价,销售价,仓位,备注  from 美容材料 Where 材料编号='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
            Dim dr As OleDb.OleDbDataReader = OperatData.GetRecords(SelectString)
            If (dr.Read() = True) Then
                MaterialID.Text = dr.Item("材料编号") & ""
                MaterialName.Text = dr.Item("材料名称") & ""
                CmbCarType.Text = dr.Item("车型") & ""
                MaterialUnit.Text = dr.Item("单位") & ""
                InPrice.Text = dr.Item("进货价") & ""
                OutPrice.Text = dr.Item("销售价") & ""
                InAddress.Text = dr.Item("仓位") & ""
                Explain.Text = dr.Item("备注") & ""
            End If
            ' The reader is closed whether or not a row matched.
            dr.Close()
        End If
    End Sub

    ''' <summary>
    ''' On a right click, context menu entries 1, 2, 4 and 5 are enabled only when a row is
    ''' selected, and entries 0 and 3 are left as they are. The toolbar Delete/Edit state is updated
    ''' for every mouse button.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Me.ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items(1).Enabled = True
                ContextMenuStrip1.Items(2).Enabled = True
                ContextMenuStrip1.Items(4).Enabled = True
                ContextMenuStrip1.Items(5).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
                ContextMenuStrip1.Items(2).Enabled = False
                ContextMenuStrip1.Items(4).Enabled = False
                ContextMenuStrip1.Items(5).Enabled = False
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

    ''' <summary>
    ''' After a Yes confirmation, the focused row is deleted. A positive affected-row count disables
    ''' Delete/Edit and arms Timer1 to reload the list. A count of zero shows the failure message
    ''' instead.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click

        If (MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes) Then

            Dim mKey As String = Trim(Me.ListView1.FocusedItem.Text & "")
            If (OperatData.DeleteRecords("delete * from 美容材料 where 材料编号='" & Replace(mKey, "'", "''") & "'")) > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Me.Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows a new edit form first, then fills it from the database. IsAddRecord = False and
    ''' KeyString (the original 材料编号) are set only when the row is found, so an unmatched key leaves
    ''' the form in its default mode.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim frmeditData As New HairdressingMaterialEdit
        frmeditData.Show()

        Dim dr As OleDb.OleDbDataReader
        Dim SelectString As String = "select 材料编号,材料名称,车型,单位,进货价,销售价,仓位,备注  from 美容材料 Where 材料编号='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        dr = OperatData.GetRecords(SelectString)
        If dr.Read() Then
            frmeditData.MaterialID.Text = dr.Item("材料编号") & ""
            frmeditData.MaterialName.Text = dr.Item("材料名称") & ""
            frmeditData.CmbCarType.Text = dr.Item("车型") & ""
            frmeditData.MaterialUnit.Text = dr.Item("单位") & ""
            frmeditData.InPrice.Text = dr.Item("进货价") & ""
            frmeditData.OutPrice.Text = dr.Item("销售价") & ""
            frmeditData.InAddress.Text = dr.Item("仓位") & ""
            frmeditData.Explain.Text = dr.Item("备注") & ""
            frmeditData.IsAddRecord = False
            frmeditData.KeyString = dr.Item("材料编号") & ""
        End If
        dr.Close()
    End Sub

    ''' <summary>
    ''' Opens an empty edit form with no fields or flags set here.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim frmeditData As New HairdressingMaterialEdit
        frmeditData.Show()
    End Sub

    ''' <summary>
    ''' Refresh only arms Timer1, so the reload always runs through Timer1_Tick.
    ''' </summary>
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Me.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The find form is shown modally, so this handler waits until it closes.
    ''' </summary>
    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim frmeditData As New HairdressingMaterialFind
        frmeditData.ShowDialog()
    End Sub

    ''' <summary>
    ''' A double-click reuses context menu entry 1 by enabling it and clicking it in code. The
    ''' action that entry runs is whatever its designer-wired handler does.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If Me.ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Key releases reuse the click handler, so the detail fields follow arrow-key movement through
    ''' the list.
    ''' </summary>
    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ListView1_Click(sender, e)
    End Sub

End Class
