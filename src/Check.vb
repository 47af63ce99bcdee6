''' <summary>
''' Shows the records of the 其它收支 table in ListView1 and copies the focused row's full record into
''' this form's detail controls. The form also lends its menu items, Timer1 and ListView1 to Mainfrm
''' while it is loaded or activated, and withdraws them when it closes. Each lookup, edit and delete
''' finds its record by the 序号 held in the focused item's text. Refresh and delete only re-enable
''' Timer1, and FillData rebuilds the list on the next tick.
''' </summary>
Public Class Check
    ''' <summary>
    ''' Shared by the edit, click and delete handlers for single-record queries and deletes; it is
    ''' created with each form instance.
    ''' </summary>
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)
    '用于添加该菜单显示的记录
    Public Sub FillData()
        ' The column order matters: 序号 becomes the item text and the other columns become subitems
        ' in this order, so it must match ListView1's columns.
        Dim Sql As String = "select " _
       + "序号,用途,类型,金额 ,经手人,日期,说明" _
       + " from 其它收支"
        Dim OleDBDataAdapter As OleDb.OleDbDataAdapter
        Dim DataSet As DataSet
        Dim Item As ListViewItem
        Dim I As Integer
        Dim J As Integer
        Dim T As String
        Try
            OleDBDataAdapter = New OleDb.OleDbDataAdapter(Sql, Access.Connection.Connect)
            DataSet = New DataSet
            OleDBDataAdapter.Fill(DataSet)
            With Me
                .ListView1.Items.Clear()
                For I = 0 To DataSet.Tables(0).Rows.Count - 1
                    ' The key text is stored as the item text so later handlers can read it back
                    ' with Val; the row index is also passed as the item's image index.
                    T = Trim$(DataSet.Tables(0).Rows(I).Item(0))
                    Item = New ListViewItem(T, I)
                    For J = 1 To DataSet.Tables(0).Columns.Count - 1
                        ' Non-string columns holding a numeric value are written back through
                        ' CDbl, so a stored 100.00 is shown as "100". Other values are only
                        ' trimmed, and appending "" lets a null field come out as empty text.
                        If DataSet.Tables(0).Columns(J).DataType IsNot GetType(String) AndAlso IsNumeric(Trim$(DataSet.Tables(0).Rows(I).Item(J) & "")) = True Then
                            Item.SubItems.Add(CStr(CDbl(DataSet.Tables(0).Rows(I).Item(J) & "")))
                        Else
                            Item.SubItems.Add(Trim$(DataSet.Tables(0).Rows(I).Item(J) & ""))
                        End If
                    Next J
                    ' Rows are added one at a time, so a failure partway through leaves the rows
                    ' read before it in the list.
                    .ListView1.Items.AddRange(New ListViewItem() {Item})
                Next I
            End With

        Catch ex As System.Exception
            ' Any failure, whether from the connection, the query or a conversion, ends in this
            ' same message.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    '定时器
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 starts enabled, so the first tick stops it and loads the list once. Refresh and
        ' delete re-enable it to reload on the next tick.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub Check_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ActiveObj = "Check"
        With Mainfrm
            ''''''''''''''''''''添加菜单
            .ToolMenuAdd = Me.添加AToolStripMenuItem
            .ToolMenuEdit = Me.修改EToolStripMenuItem
            .ToolMenuDel = Me.删除DToolStripMenuItem
            .ToolMenuDetailed = Me.详细XToolStripMenuItem
            .ToolMenuPrint = Me.打印PToolStripMenuItem
            .ToolMenuFind = Me.查找FToolStripMenuItem
            .ToolMenuReFresh = Me.刷新RToolStripMenuItem
            .ToolMenuTimer = Me.Timer1
            .ToolMenuListView = Me.ListView1
            .ToolAdd.Enabled = True
            .ToolDel.Enabled = False
            .ToolEdit.Enabled = False
            .ToolFind.Enabled = True
            .ToolPrint.Enabled = True
        End With
    End Sub

    Private Sub Check_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        With Mainfrm
            ''''''''''''''''''''添加菜单
            .ToolMenuAdd = Nothing
            .ToolMenuEdit = Nothing
            .ToolMenuDel = Nothing
            .ToolMenuDetailed = Nothing
            .ToolMenuPrint = Nothing
            .ToolMenuFind = Nothing
            .ToolMenuReFresh = Nothing
            .ToolMenuTimer = Nothing
            .ToolMenuListView = Nothing
            ' Every reference is cleared and the tools are disabled, so Mainfrm keeps no link to
            ' the closed form's controls.
            .ToolAdd.Enabled = False
            .ToolDel.Enabled = False
            .ToolEdit.Enabled = False
            .ToolFind.Enabled = False
            .ToolPrint.Enabled = False
        End With
    End Sub

    Private Sub Check_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim I As Integer
        Dim W As Integer
        With Me
            I = 0
            W = 0
            ' The loop sums all columns except the last, and the last column takes the rest less
            ' 20. For example, a width of 600 with 430 used gives a last column of 150.
            For I = 0 To .ListView1.Columns.Count - 2
                W = W + .ListView1.Columns.Item(I).Width
            Next I
            .ListView1.Columns.Item(.ListView1.Columns.Count - 1).Width = .ListView1.Width - W - 20
        End With
    End Sub

    Private Sub Check_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ActiveObj = "Check"
        With Mainfrm
            ''''''''''''''''''''添加菜单
            .ToolMenuAdd = Me.添加AToolStripMenuItem
            .ToolMenuEdit = Me.修改EToolStripMenuItem
            .ToolMenuDel = Me.删除DToolStripMenuItem
            .ToolMenuDetailed = Me.详细XToolStripMenuItem
            .ToolMenuPrint = Me.打印PToolStripMenuItem
            .ToolMenuFind = Me.查找FToolStripMenuItem
            .ToolMenuReFresh = Me.刷新RToolStripMenuItem
            .ToolMenuTimer = Me.Timer1
            .ToolMenuListView = Me.ListView1
            .ToolAdd.Enabled = True
            .ToolDel.Enabled = False
            .ToolEdit.Enabled = False
            .ToolFind.Enabled = True
            .ToolPrint.Enabled = True
        End With
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' Unlike the edit handler, this sets no fields on CheckEdit, so IsAddRecord and KeyString
        ' keep whatever values the new form starts with.
        Dim F As New CheckEdit
        F.Show()
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        ' The form is shown before it is filled. Its fields come from a fresh query on the focused
        ' row's 序号, not from the list text.
        Dim F As New CheckEdit
        F.Show()
        Dim DataReader As OleDb.OleDbDataReader
        Dim Sql As String = "select  " _
                    + "序号,用途,类型 ,金额 ,经手人,日期,说明 " _
                    + " from 其它收支 " _
                    + " Where 序号=" & Val(Trim$(Me.ListView1.FocusedItem.Text))
        DataReader = OperatData.GetRecords(Sql)
        ' If no row matches, CheckEdit stays open with its fields unfilled.
        If DataReader.Read = True Then
            F.CheckID.Text = DataReader.Item("序号") & ""
            F.CmbUseFor.Text = DataReader.Item("用途") & ""
            F.CmbPayOrGet.Text = DataReader.Item("类型") & ""
            F.Money.Text = DataReader.Item("金额") & ""
            F.CmbDoMan.Text = DataReader.Item("经手人") & ""
            F.DTHappen.Text = DataReader.Item("日期") & ""
            F.Explain.Text = DataReader.Item("说明") & ""
            ' These are the two values the add handler never sets; KeyString carries the record's
            ' 序号.
            F.IsAddRecord = False
            F.KeyString = DataReader.Item("序号") & ""
        End If
        DataReader.Close()
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The list is not reloaded here; the reload happens on the next Timer1 tick.
        Timer1.Enabled = True
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ' Any answer other than Yes leaves the record in place.
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim ID As String
        ID = Trim$(Me.ListView1.FocusedItem.Text & "")
        ' A positive result counts as success. Edit and Delete are then disabled, because the
        ' focused row is about to vanish when the list reloads.
        If OperatData.DeleteRecords("delete * from 其它收支 where 序号=" & Val(ID)) > 0 Then
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
            Timer1.Enabled = True
        Else
            MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
        End If
    End Sub

    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' The record is looked up from FocusedItem rather than from the selection, and its fields
        ' go into this form's own controls.
        If ListView1.SelectedItems.Count >= 1 Then
            Dim Sql As String = "select  " _
                    + "序号,用途,类型 ,金额 ,经手人,日期,说明 " _
                    + " from 其它收支 " _
                    + " Where 序号=" & Val(Trim$(Me.ListView1.FocusedItem.Text))
            Dim DataReader As OleDb.OleDbDataReader
            DataReader = OperatData.GetRecords(Sql)
            If DataReader.Read = True Then
                CheckID.Text = DataReader.Item("序号") & ""
                CmbUseFor.Text = DataReader.Item("用途") & ""
                CmbPayOrGet.Text = DataReader.Item("类型") & ""
                Money.Text = DataReader.Item("金额") & ""
                CmbDoMan.Text = DataReader.Item("经手人") & ""
                DTHappen.Text = DataReader.Item("日期") & ""
                Explain.Text = DataReader.Item("说明") & ""

            End If
            DataReader.Close()
        End If
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context menu items 1, 2 and 4 are chosen by position, so reordering the menu in the
        ' designer changes which items follow the selection.
        If e.Button = Windows.Forms.MouseButtons.Right Then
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
        ' This part runs for any mouse button, keeping Mainfrm's Edit and Delete in step with the
        ' selection.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' Item 1 is enabled first so PerformClick still runs it even if an earlier MouseUp
            ' disabled it.
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click

    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Dim F As New PrintOtherCheck
        F.Show()
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Passing the key event in as a click reloads the detail fields when the arrow keys move
        ' the focus.
        Call ListView1_Click(sender, e)
    End Sub
End Class
