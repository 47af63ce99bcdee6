' Lists supplier types (the name and description columns of table 供应商类型) in ListView1 and lets the
' user add, edit or delete them through ContextMenuStrip1, the MainFrm toolbar and modal
' ProviderTypeEdit dialogs. In this form the list is reloaded only by Timer1: its tick turns the
' timer off and calls FillData, so enabling Timer1 asks for one refresh. Load and Activated hand
' this form's menu items, timer and list to MainFrm so the shared toolbar acts on this form, and
' FormClosed clears those references and greys the toolbar. Lookups and deletes go through
' OperatData, while FillData uses its own adapter.
Imports System.Data.OleDb
Public Class ProviderType
#Region "字段"
    ''' <summary>
    ''' Built on Connection.Connect, the same connection FillData's adapter uses; the edit handlers
    ''' read through it and the delete handlers delete through it.
    ''' </summary>
    Private OperatData As New Wuming.Operation(Connection.Connect)
#End Region
#Region "函数"
    ''' <summary>
    ''' Rebuilds the list from scratch: the first column becomes the item text and each later column
    ''' a subitem, so the ListView's columns must follow the select list's order. Any exception
    ''' shows the same "cannot open database" message and leaves the list with whatever items were
    ''' added before it.
    ''' </summary>
    Public Sub FillData()
        Dim sqlstring As String = "select 名称,说明 from 供应商类型"
        Try
            Dim ad As New OleDbDataAdapter(sqlstring, Connection.Connect)
            Dim ds = New DataSet
            ad.Fill(ds)
            Dim lvi As ListViewItem
            ListView1.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The row number i is also used as the item's image index.
                Dim s As String = Trim(ds.Tables(0).Rows(i)(0))
                lvi = New ListViewItem(s, i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull cell into an empty string, which IsNumeric
                    ' rejects, so null cells fall to the Else branch and show as blank text.
                    If ds.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(i)(j) & "")) Then
                        ' The Double round trip rewrites numbers outside text columns, for example
                        ' 1.50 becomes 1.5; a note "007" keeps its zeros.
                        lvi.SubItems.Add(CType(ds.Tables(0).Rows(i)(j) & "", Double))
                    Else
                        lvi.SubItems.Add(Trim(ds.Tables(0).Rows(i)(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {lvi})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
#End Region
#Region "事件"
    ''' <summary>
    ''' Disabling the timer before FillData makes each enable a one-shot reload rather than a
    ''' repeating one.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub
#End Region

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A double-click on a selected row runs item 1 of ContextMenuStrip1; it is enabled first
    ''' because PerformClick raises no click on a disabled item.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub



    ''' <summary>
    ''' Runs each time the form becomes active, so the shared toolbar follows the form activated
    ''' last; edit and delete start disabled until a mouse release on a selected row turns them on.
    ''' </summary>
    Private Sub ProviderType_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        '使用MyBase.Activated为在单文件重复打开状态消除了很多的BUG
        ActiveObj = "ProviderType"
        '供应商类型
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1
        MainFrm.ToolAdd.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Drops every reference MainFrm held to this form's controls, so the toolbar cannot act on a
    ''' closed form.
    ''' </summary>
    Private Sub ProviderType_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainFrm.ToolMenuAdd = Nothing
        MainFrm.ToolMenuEdit = Nothing
        MainFrm.ToolMenuDel = Nothing
        MainFrm.ToolMenuDetailed = Nothing
        MainFrm.ToolMenuPrint = Nothing
        MainFrm.ToolMenuFind = Nothing
        MainFrm.ToolMenuReFresh = Nothing
        MainFrm.ToolMenuTimer = Nothing
        MainFrm.ToolMenuListView = Nothing
        MainFrm.ToolAdd.Enabled = False
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = False
    End Sub

    Private Sub ProviderType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ActiveObj = "ProviderType"
        '供应商类型
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1
        MainFrm.ToolAdd.Enabled = True  '放到这里是必须的，否则 重复打开父窗体，工具栏会全不亮
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' A right-button release switches context items 1, 2, 4 and 5 together by whether any row is
    ''' selected; items 0 and 3 keep their state.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items(1).Enabled = True : ContextMenuStrip1.Items(2).Enabled = True
                ContextMenuStrip1.Items(4).Enabled = True
                ContextMenuStrip1.Items(5).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False : ContextMenuStrip1.Items(2).Enabled = False
                ContextMenuStrip1.Items(4).Enabled = False
                ContextMenuStrip1.Items(5).Enabled = False
            End If
        End If
        ' Runs for any mouse button, so even a left click that clears the selection greys the
        ' toolbar's edit and delete buttons.
        If ListView1.SelectedItems.Count > 0 Then
            MainFrm.ToolDel.Enabled = True
            MainFrm.ToolEdit.Enabled = True

        Else
            MainFrm.ToolDel.Enabled = False
            MainFrm.ToolEdit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens a blank dialog owned by this form; the list is not reloaded here.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim NewProviderTypeForm As New ProviderTypeEdit
        NewProviderTypeForm.ShowDialog(Me)
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            ' The key is the focused row's name. Single quotes are doubled for the SQL literal,
            ' e.g. A'B becomes 'A''B'.
            Dim KeyValue As String = Trim(ListView1.FocusedItem.Text & "")
            ' A count above zero means a row was removed; edit and delete are greyed because no
            ' row is selected any more, and the timer schedules the reload.
            If OperatData.DeleteRecords("delete * from 供应商类型 where 名称='" & Replace(KeyValue, "'", "''") & "'") > 0 Then
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the row again by the focused item's name rather than trusting the list's text. If no
    ''' row matches, the dialog still opens without the fields, IsAddRecord or KeyString being set.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim ProviderTypeFrom As New ProviderTypeEdit
        Dim sqlstr As String = "select 名称,说明 from 供应商类型 Where 名称='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim reader As OleDbDataReader = OperatData.GetRecords(sqlstr)
        If reader.Read Then
            ProviderTypeFrom.TypeName.Text = reader("名称") & ""
            ProviderTypeFrom.Explain.Text = reader("说明") & ""
            ProviderTypeFrom.IsAddRecord = False
            ' KeyString gets the stored name apart from the editable TypeName box.
            ProviderTypeFrom.KeyString = reader("名称") & ""
        End If
        ' The reader is closed before the modal dialog so it is not held open while the user
        ' edits.
        reader.Close()
        ProviderTypeFrom.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Only arms the timer; the reload happens on its next tick.
    ''' </summary>
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as the context-menu add: a blank dialog with no reload afterwards.
    ''' </summary>
    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        Dim NewProviderTypeForm As New ProviderTypeEdit
        NewProviderTypeForm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Same steps as the context-menu edit handler, so a change to one needs the same change in the
    ''' other.
    ''' </summary>
    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim ProviderTypeFrom As New ProviderTypeEdit
        Dim sqlstr As String = "select 名称,说明 from 供应商类型 Where 名称='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim reader As OleDbDataReader = OperatData.GetRecords(sqlstr)
        If reader.Read Then
            ProviderTypeFrom.TypeName.Text = reader("名称") & ""
            ProviderTypeFrom.Explain.Text = reader("说明") & ""
            ProviderTypeFrom.IsAddRecord = False
            ProviderTypeFrom.KeyString = reader("名称") & ""
        End If
        reader.Close()
        ProviderTypeFrom.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Same as the context-menu delete, but returns first when no item has focus.
    ''' </summary>
    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            Dim KeyValue As String = Trim(ListView1.FocusedItem.Text & "")
            If OperatData.DeleteRecords("delete * from 供应商类型 where 名称='" & Replace(KeyValue, "'", "''") & "'") > 0 Then
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub
End Class
