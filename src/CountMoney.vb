' Builds a money summary form: one ListView1 row each for purchases, sales, hairdressing, other
' expenses and other income, each row holding a label, a summed total and a second summed or
' tagged amount. Load sets up the main form's toolbar, fills the purchase row itself and then
' calls the four loader methods in a fixed order, which fixes the row order. Every query, delete
' and insert goes through the shared OperatData field. After the rows are built, Load and the
' print handler both empty 财务统计 and copy every ListView row into it, and the print handler then
' opens PrintMoneyCountRpt.
Imports System.Data.OleDb
Public Class CountMoney
    ''' <summary>
    ''' Created with the form from Access.Connection.Connect, and shared by every method below, so
    ''' all queries and the 财务统计 rewrite use one Wuming.Operation object.
    ''' </summary>
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)
    '加载其它收入记录
    Public Sub GetOtherCheckMoneyIn()

        Dim count As Double '保存其他收入总金额
        Dim litemta As ListViewItem
        ' Each amount is read with Val and added into a Double, so the running sum keeps its
        ' fractions; an empty table leaves it 0 and the row shows "0".
        Dim Result As OleDb.OleDbDataReader = OperatData.GetRecords("select 金额 from 其它收支 where 类型='收入'")
        Do While Result.Read
            count = count + Val(Result("金额"))
        Loop
        Result.Close()
        litemta = New ListViewItem("其它收入：")
        ' Both subitems get the same sum, and only the third adds the "(收入)" tag: totals of 120.5
        ' and 30 give "150.5" and "150.5(收入)".
        litemta.SubItems.Add(count & "")
        litemta.SubItems.Add(count & "(收入)")
        ListView1.Items.AddRange(New ListViewItem() {litemta})
    End Sub
    ''' <summary>
    ''' Follows the same steps as GetOtherCheckMoneyIn, with 类型='支出' as the filter and "(支出)" as the
    ''' tag, and appends its row after any rows already present.
    ''' </summary>
    Public Sub GetOtherCheckMoneyOut()

        Dim count As Double '保存其他支出总金额
        Dim litemta As ListViewItem
        Dim Result As OleDb.OleDbDataReader = OperatData.GetRecords("select 金额 from 其它收支 where 类型='支出'")
        Do While Result.Read
            count = count + Val(Result("金额"))
        Loop
        Result.Close()
        litemta = New ListViewItem("其它支出：")
        litemta.SubItems.Add(count & "")
        litemta.SubItems.Add(count & "(支出)")
        ListView1.Items.AddRange(New ListViewItem() {litemta})
    End Sub

    '加载总额与已收记录
    Public Sub GetSaleMoney()

        Dim Result As OleDb.OleDbDataReader '获取已收数据
        Dim count As Double '保存销售总金额
        Dim litemta As ListViewItem

        Dim counts As Double '保存已收总金额
        '获取总额数据
        Dim Results As OleDb.OleDbDataReader = OperatData.GetRecords("select 总额 from 销售记录 ")
        Do While Results.Read
            count = count + Val(Results("总额"))
        Loop
        ' The first reader is closed before the second query opens its own reader.
        Results.Close()
        '获取已收数据
        Result = OperatData.GetRecords("select 已收 from 销售记录 ")
        Do While Result.Read
            counts = counts + Val(Result("已收"))
        Loop
        Result.Close()
        litemta = New ListViewItem("销售材料：")
        litemta.SubItems.Add(count & "")
        litemta.SubItems.Add(counts & "(已收)")
        ListView1.Items.AddRange(New ListViewItem() {litemta})
    End Sub
    ''' <summary>
    ''' Uses the same two-pass sum as GetSaleMoney, but over 美容记录, with 总计 as the total column.
    ''' </summary>
    Public Sub GetHairdressingMoney()
        Dim Result As OleDb.OleDbDataReader '获取已收数据
        Dim count As Double '保存美容总金额
        Dim litemta As ListViewItem
        Dim counts As Double '保存已收总金额
        '获取总计数据
        Dim Results As OleDb.OleDbDataReader = OperatData.GetRecords("select 总计 from 美容记录 ")
        Do While Results.Read
            count = count + Val(Results("总计"))
        Loop
        Results.Close()
        '获取已收数据
        Result = OperatData.GetRecords("select 已收 from 美容记录 ")
        Do While Result.Read
            counts = counts + Val(Result("已收"))
        Loop
        Result.Close()
        litemta = New ListViewItem("美容材料：")
        litemta.SubItems.Add(count & "")
        litemta.SubItems.Add(counts & "(已收)")
        ListView1.Items.AddRange(New ListViewItem() {litemta})
    End Sub

    Public Sub FillData()

    End Sub

    ''' <summary>
    ''' Runs every time the form is activated and rewires the main form's shared toolbar hooks for
    ''' this form, so they do not keep pointing at another child form's items.
    ''' </summary>
    Private Sub CountMoney_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing
        ' ToolMenuPrint is cleared with the other hooks above and then pointed at this form's
        ' print item, so print is the only hooked action and ToolPrint the only button enabled
        ' here.
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolAdd.Enabled = False
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = True

    End Sub

    ''' <summary>
    ''' Repeats the toolbar setup from Activated, then builds the purchase row from 采购记录 (总额 against
    ''' 已付) before the other rows.
    ''' </summary>
    Private Sub CountMoney_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolAdd.Enabled = False
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = True
        Dim Result As OleDb.OleDbDataReader '获取已付数据
        Dim count As Double '保存采购总金额
        Dim litemta As ListViewItem
        Dim counts As Double '保存已付总金额
        '获取总额数据
        Dim Results As OleDb.OleDbDataReader = OperatData.GetRecords("select 总额 from 采购记录 ")
        Do While Results.Read
            count = count + Val(Results("总额"))
        Loop
        Results.Close()
        '获取已付数据
        Result = OperatData.GetRecords("select 已付 from 采购记录 ")
        Do While Result.Read
            counts = counts + Val(Result("已付"))
        Loop
        Result.Close()
        litemta = New ListViewItem("采购材料：")
        litemta.SubItems.Add(count & "")
        litemta.SubItems.Add(counts & "(已付)")
        ListView1.Items.AddRange(New ListViewItem() {litemta})
        ' The order of these calls sets the row order: purchases, sales, hairdressing, other
        ' expenses, other income. The 财务统计 copy below keeps that order.
        GetSaleMoney()
        GetHairdressingMoney()
        GetOtherCheckMoneyOut()
        GetOtherCheckMoneyIn()
        '把listviewitem上的数据加入到临时表用于打印
        Dim count1 As Integer = 0
        ' The table is emptied first, so each load replaces the stored rows instead of adding to
        ' rows from an earlier load.
        OperatData.DeleteRecords("Delete * from 财务统计")
        For count1 = 0 To Me.ListView1.Items.Count - 1
            ' The row's three texts go into 项目名称, 总计 and 已交易 as quoted literals. Each single quote
            ' is doubled so the literal is not cut short, so a text like a'b is sent as a''b.
            OperatData.InsertRecords("Insert Into 财务统计 (项目名称,总计,已交易) Values ( '" & Replace(Me.ListView1.Items(count1).SubItems(0).Text, "'", "''") & "','" & Replace(Me.ListView1.Items(count1).SubItems(1).Text, "'", "''") & "','" & Replace(Me.ListView1.Items(count1).SubItems(2).Text, "'", "''") & "')")
        Next
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        '把listviewitem上的数据加入到临时表用于打印
        Dim count1 As Integer = 0
        ' Rebuilds the 财务统计 snapshot from the ListView as it is now, then opens a new
        ' PrintMoneyCountRpt window.
        OperatData.DeleteRecords("Delete * from 财务统计")
        For count1 = 0 To Me.ListView1.Items.Count - 1
            OperatData.InsertRecords("Insert Into 财务统计 (项目名称,总计,已交易) Values ( '" & Replace(Me.ListView1.Items(count1).SubItems(0).Text, "'", "''") & "','" & Replace(Me.ListView1.Items(count1).SubItems(1).Text, "'", "''") & "','" & Replace(Me.ListView1.Items(count1).SubItems(2).Text, "'", "''") & "')")
        Next
        Dim frm As New PrintMoneyCountRpt
        frm.Show()
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
