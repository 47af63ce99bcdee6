' Lists the rows of the 车牌前导 table (key and 备注) in ListView1 and lets the user add, edit and
' delete them through menu items, toolbar buttons, the context menu and double-click. Loading
' always goes through FillData, which runs on Timer1's tick; Refresh and successful deletes only
' re-enable the timer. Edits re-read the focused row by its key with OperatData and open a
' CarIDPioneerEdit dialog preloaded with its values, while adds open the dialog without them. On
' Load and on every Activated the form hands its menu items, timer and list view to Mainfrm and
' sets Mainfrm's toolbar buttons; closing clears those references and disables the buttons.
Imports System.Data.OleDb

Public Class CarIDPioneer

    ''' <summary>
    ''' Shared by the edit and delete handlers for their reader query and delete statement; FillData
    ''' instead opens its own adapter on the same connection.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Rebuilds ListView1 from a fresh DataSet: column 0 becomes the item text and the other
    ''' columns become subitems in query order. Any exception shows one message box. A failure
    ''' before Clear leaves the old list, and a failure inside the loop keeps the rows already
    ''' added.
    ''' </summary>
    Public Sub FillData()
        Dim SRSql As String = "select 车牌前导,备注 from 车牌前导"
        Dim ADtCmd As OleDbDataAdapter
        Dim i As Integer
        Dim J As Integer
        Dim LVItm As ListViewItem
        Dim TempString As String

        Try
            ADtCmd = New OleDbDataAdapter(SRSql, Access.Connection.Connect)
            Dim ds As New DataSet
            ADtCmd.Fill(ds)
            ListView1.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                TempString = Trim(ds.Tables(0).Rows(i).Item(0))
                ' The row index doubles as the image index, so row 3 asks for image 3 of the list
                ' view's image list.
                LVItm = New ListViewItem(TempString, i)
                ' Starts at 1 because column 0 is already the item text; with the two selected
                ' columns this loop runs once per row, for 备注.
                For J = 1 To ds.Tables(0).Columns.Count - 1
                    ' A number outside the text columns is shown as a Double, so 1.50 shows as
                    ' 1.5; a note "007" keeps its zeros.
                    If ds.Tables(0).Columns(J).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(i).Item(J) & "")) Then
                        LVItm.SubItems.Add(CDbl(ds.Tables(0).Rows(i).Item(J) & ""))
                    Else
                        LVItm.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(J) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {LVItm})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 starts enabled, so this first tick switches itself off and then loads the list once
    ''' after the form opens. Refresh and a successful delete re-enable it, making the timer a
    ''' one-shot deferred reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Repeats the Load registration on every activation, so Mainfrm's shared fields point at this
    ''' form's controls again, whatever was assigned to them in between.
    ''' </summary>
    Private Sub CarIDPioneer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ActiveObj = "CarIDPioneer"

        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        ' Add and Print start enabled; Delete and Edit stay off until a selection is seen on
        ' mouse-up, and Find is only ever disabled by this form.
        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears every reference given to Mainfrm and disables all five toolbar buttons, so Mainfrm
    ''' keeps none of this form's controls after close.
    ''' </summary>
    Private Sub CarIDPioneer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    ''' Same registration as Activated, done once when the form first loads.
    ''' </summary>
    Private Sub CarIDPioneer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ActiveObj = "CarIDPioneer"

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
    ''' Runs on every mouse-up: only a right click updates context entries 1, 2 and 4, but the
    ''' selection check below always syncs Edit and Delete on both Mainfrm's toolbar and this form's
    ''' own.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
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

        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
            ToolEdit.Enabled = True
            ToolDel.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
            ToolDel.Enabled = False
            ToolEdit.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Uses the focused item's trimmed text as the key to delete.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim DelCmd As String
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") _
                            = MsgBoxResult.Yes Then
            DelCmd = Trim(ListView1.FocusedItem.Text & "")
            ' Quotes in the key are doubled, so a key O'K is sent as 'O''K'. Only a positive count
            ' from DeleteRecords is treated as success.
            If OperatData.DeleteRecords("delete * from 车牌前导 where 车牌前导='" & Replace(DelCmd, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ' The list is not reloaded here; the timer reloads it on its next tick.
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the focused row from the table by its key, fills the dialog with key and note,
    ''' marks it as an edit and passes the stored key as KeyString. If no row matches, the dialog
    ''' opens with none of these set.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim TempString As String
        Dim CarIDPioneerEdit As New CarIDPioneerEdit
        TempString = "select 车牌前导,备注  from 车牌前导 Where 车牌前导='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim RecSet As OleDbDataReader = OperatData.GetRecords(TempString)
        If RecSet.Read Then
            CarIDPioneerEdit.Pioneer.Text = RecSet.Item("车牌前导") & ""
            CarIDPioneerEdit.Explain.Text = RecSet.Item("备注") & ""
            CarIDPioneerEdit.IsAddRecord = False
            CarIDPioneerEdit.KeyString = RecSet.Item("车牌前导") & ""
        End If
        ' The reader is closed before the modal dialog opens, so no query stays open while the
        ' dialog runs.
        RecSet.Close()
        CarIDPioneerEdit.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Opens the dialog with IsAddRecord and KeyString left unset and, unlike ToolAdd, without this
    ''' form as owner.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim mCarIDPioneerEdit As New CarIDPioneerEdit
        mCarIDPioneerEdit.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only arms the timer; the list reloads on the next tick.
    ''' </summary>
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Reuses context entry 1, enabling it first because an earlier right click with nothing
    ''' selected may have disabled it.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        MsgBox("测试版不提供帮助文件！", MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Same as the menu add, but with this form as the dialog's owner.
    ''' </summary>
    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        Dim mCarIDPioneerEdit As New CarIDPioneerEdit
        mCarIDPioneerEdit.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Same steps as the menu edit, except that it returns early when no item has focus.
    ''' </summary>
    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        Dim TempString As String
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim CarIDPioneerEdit As New CarIDPioneerEdit
        TempString = "select 车牌前导,备注  from 车牌前导 Where 车牌前导='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim RecSet As OleDbDataReader = OperatData.GetRecords(TempString)
        If RecSet.Read Then
            CarIDPioneerEdit.Pioneer.Text = RecSet.Item("车牌前导") & ""
            CarIDPioneerEdit.Explain.Text = RecSet.Item("备注") & ""
            CarIDPioneerEdit.IsAddRecord = False
            CarIDPioneerEdit.KeyString = RecSet.Item("车牌前导") & ""
        End If
        RecSet.Close()
        CarIDPioneerEdit.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' Same steps as the menu delete, except that it returns early when no item has focus.
    ''' </summary>
    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        Dim DelCmd As String
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") _
                            = MsgBoxResult.Yes Then
            DelCmd = Trim(ListView1.FocusedItem.Text & "")
            If OperatData.DeleteRecords("delete * from 车牌前导 where 车牌前导='" & Replace(DelCmd, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub
End Class
