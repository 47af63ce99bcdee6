''' <summary>
''' Lists beauty-service orders from the 美容记录 table in ListView1 and lets the user view, add, edit,
''' delete, take payment on, release, find and print them. FillData loads one summary row per order,
''' and clicking a row or releasing a key loads that order's full record into the form's own fields.
''' Editing builds a fresh HairdressingOrderEdit in Access.EditHairdressingOrderMessage and copies
''' into it the order plus its rows from 美容记录材料 and 美容记录项目. On Load and Activated the form hands its
''' menu items, Timer1 and ListView1 to Mainfrm so the main toolbar drives this list, and it clears
''' those references on close. Reloads go through Timer1: delete and refresh enable it, and its tick
''' disables it again and calls FillData.
''' </summary>
Public Class HairdressingOrders
    ''' <summary>
    ''' Shared by every reader, single-value and delete query in this form. The list loads instead
    ''' open their own OleDbDataAdapter on the same connection string.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    '把值放入 SQL 字符串常量时转义单引号
    Private Function SqlText(ByVal Value As Object) As String
        ' Appending "" turns Nothing or a null field into an empty string before quotes are
        ' doubled, so O'Neil becomes O''Neil inside a '...' literal.
        Return Replace(Value & "", "'", "''")
    End Function

    '填充数据
    Sub FillData()
        ' Column order matters: 单号 becomes the item text and the other eight columns become
        ' subitems in this order, so they must line up with ListView1's columns.
        Dim SQL As String = "select 单号,会员卡号,车牌号,客户名称,接单员,主修,总计,已收,说明 from 美容记录"
        Try
            Dim adapter As OleDb.OleDbDataAdapter = _
        New OleDb.OleDbDataAdapter(SQL, Access.Connection.Connect)
            Dim dataset As New DataSet
            ' The adapter opens and closes the connection itself. Any failure from here on lands
            ' in the Catch below.
            adapter.Fill(dataset)
            ListView1.Items.Clear()
            ' Each table row becomes one ListViewItem, so 25 orders give 25 items in query order.
            For i As Integer = 0 To dataset.Tables(0).Rows.Count - 1
                ' The trimmed 单号 is the key that every later lookup reads back through
                ' FocusedItem.Text. The second argument is used as the image index.
                Dim tmp As String = Trim(dataset.Tables(0).Rows(i)(0))
                Dim item As New ListViewItem(tmp, i)
                For j As Integer = 1 To dataset.Tables(0).Columns.Count - 1
                    ' Numbers outside text columns are shown through Double, so 80.50 appears as
                    ' 80.5; a card number or plate keeps its zeros.
                    If dataset.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dataset.Tables(0).Rows(i)(j) & "")) Then
                        ' Through CDbl a stored 80.50 shows as 80.5 and 100.00 as 100. Only
                        ' non-text columns that read as numbers take this path.
                        item.SubItems.Add(CDbl(dataset.Tables(0).Rows(i)(j) & ""))
                    Else
                        item.SubItems.Add(Trim(dataset.Tables(0).Rows(i)(j) & ""))
                    End If
                Next
                ' Items are added one by one, so if an error is raised part-way the rows already
                ' added stay in the cleared list.
                ListView1.Items.AddRange(New ListViewItem() {item})
            Next
        Catch ex As Exception
            ' Every exception from the query or the loop gets the same message, and the list is
            ' left as far as it got.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes each enable produce a single reload. This lets delete
        ' and refresh just switch Timer1 on and return, with FillData running on the next tick.
        Timer1.Enabled = False  'Timer1 设置为慢循环，禁止它
        '填充数据
        FillData()
    End Sub
    Private Sub HairdressingOrders_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated repeats the Load hookup so that returning to this window points Mainfrm's
        ' shared menu, timer and list references back at this form's controls.
        ActiveObj = "HairdressingOrders"
        '菜单添加指针指向
        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        '工具条添加指针指向
        Mainfrm.ToolAdd.Enabled = True
        ' Delete and Edit start off and are switched on only by ListView1_MouseUp once a row is
        ' selected.
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = True


    End Sub

    Private Sub HairdressingOrders_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '菜单添加指针指向
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing
        '工具条添加指针指向
        Mainfrm.ToolAdd.Enabled = False
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = False
    End Sub

    Private Sub HairdressingOrders_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '设置客户信息条目栏的宽度
        Dim i As Integer = 0
        Dim ColumnWidth As Integer = 0
        ' All columns except the last are summed, and the last one takes the rest. With widths
        ' 100, 80, 60 plus a last column and a list 400 wide, the last becomes 400 - 240 - 20 =
        ' 140.
        For i = 0 To Me.ListView1.Columns.Count - 2  '-2表示取消最后一项，将多余部分填充
            ColumnWidth += Me.ListView1.Columns(i).Width
        Next
        Me.ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - ColumnWidth - 20 '-20表示去除滚动条尺寸
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' With nothing selected the detail fields keep whatever they last showed.
        If ListView1.SelectedItems.Count > 0 Then
            '''''''''''''显示基本信息''''''''''''''''''''''''' 
            Dim SQL As String = "select 单号,会员卡号,卡余额,卡类型,车牌号,车型,客户编号,客户名称, 电话,车架,引擎,进厂时间,出厂时间,其它费用,结算员,接单员,主修,总计,已收,说明 from 美容记录 Where 单号='" & SqlText(Trim(ListView1.FocusedItem.Text & "")) & "'"
            Dim RecordSet As OleDb.OleDbDataReader = OperatData.GetRecords(SQL)
            ' When no record matches, the fields are left unchanged and the reader is still closed
            ' below.
            If RecordSet.Read Then
                Me.OrderID.Text = RecordSet.Item("单号")
                ' MemberCard is a DropDownList, whose Text only takes a value already in Items, so
                ' the stored card number is added first if it is not listed yet.
                If Not Me.MemberCard.Items.Contains(RecordSet.Item("会员卡号") & "") Then Me.MemberCard.Items.Add(RecordSet.Item("会员卡号") & "")
                ' Setting Text succeeds only because the value was ensured in Items on the line
                ' before.
                Me.MemberCard.Text = RecordSet.Item("会员卡号") & ""
                Me.SurplusValue.Text = RecordSet.Item("卡余额") & ""
                Me.CardType.Text = RecordSet.Item("卡类型") & ""
                Me.CarID.Text = RecordSet.Item("车牌号") & ""
                Me.CarType.Text = RecordSet.Item("车型") & ""
                Me.CmbGuestID.Text = RecordSet.Item("客户编号") & ""
                Me.GuestName.Text = RecordSet.Item("客户名称") & ""
                Me.Phone.Text = RecordSet.Item("电话") & ""
                Me.CarPosition.Text = RecordSet.Item("车架") & ""
                Me.CarEngine.Text = RecordSet.Item("引擎") & ""
                Me.DTInFactory.Text = RecordSet.Item("进厂时间") & ""
                Me.DTOutFactory.Text = RecordSet.Item("出厂时间") & ""
                Me.OtherExpenses.Text = RecordSet.Item("其它费用") & ""
                Me.CmbComputMan.Text = RecordSet.Item("结算员") & ""
                Me.AcceptOrderMan.Text = RecordSet.Item("接单员") & ""
                Me.MainFix.Text = RecordSet.Item("主修") & ""
                Me.AllCount.Text = RecordSet.Item("总计") & ""
                Me.AlreadyGetMoney.Text = RecordSet.Item("已收") & ""
                Me.Explain.Text = RecordSet.Item("说明") & ""
            End If
            ' The reader is closed whether or not a row was read.
            RecordSet.Close()

            ' '''''''''''''''''''''''''''''''''''''''
        End If
    End Sub
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp

        '显示右键菜单
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ' Context items 1, 2, 4, 8 and 9 are the ones that need a selected order. They are
                ' set only on a right-button release, before the menu is used.
                ContextMenuStrip1.Items(1).Enabled = True
                ContextMenuStrip1.Items(2).Enabled = True
                ContextMenuStrip1.Items(4).Enabled = True
                ContextMenuStrip1.Items(8).Enabled = True
                ContextMenuStrip1.Items(9).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
                ContextMenuStrip1.Items(2).Enabled = False
                ContextMenuStrip1.Items(4).Enabled = False
                ContextMenuStrip1.Items(8).Enabled = False
                ContextMenuStrip1.Items(9).Enabled = False
            End If
        End If
        ' The toolbar's Delete and Edit follow the selection after every mouse button release, not
        ' only the right one.
        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub


    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' Whatever edit window is held in Access.EditHairdressingOrderMessage is disposed before a
        ' blank new one replaces it and is shown.
        Access.EditHairdressingOrderMessage.Dispose()
        Access.EditHairdressingOrderMessage = New HairdressingOrderEdit()
        Access.EditHairdressingOrderMessage.Show()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ' GetUniqueValue reads the exit and entry times separately and compares them. With entry
        ' 09:00 and exit 15:00 the order counts as already released and cannot be deleted. With
        ' exit earlier than entry, deletion continues to the prompt.
        If (OperatData.GetUniqueValue("Select 出厂时间 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'") >= OperatData.GetUniqueValue("Select 进厂时间 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'")) Then
            MsgBox("车辆已经出厂 ,不能再删除信息 ！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        If (MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes) Then
            Dim TmpStr As String
            TmpStr = Trim(ListView1.FocusedItem.Text & "")
            ' Child rows in 美容记录项目 and 美容记录材料 go first and the header row last. Only the header
            ' delete's row count decides success, so the child rows are removed even when the
            ' header delete reports 0.
            OperatData.DeleteRecords("delete * from  美容记录项目 where 单号='" & SqlText(TmpStr) & "'")
            OperatData.DeleteRecords("delete * from  美容记录材料 where 单号='" & SqlText(TmpStr) & "'")
            If OperatData.DeleteRecords("delete * from 美容记录 where 单号='" & SqlText(TmpStr) & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ' The list reloads on Timer1's next tick rather than here.
                Me.Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The new edit form is shown at once, and the fields below are then filled on the visible
    ''' form.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Access.EditHairdressingOrderMessage.Dispose()
        Access.EditHairdressingOrderMessage = New HairdressingOrderEdit()
        Access.EditHairdressingOrderMessage.Show()
        Dim SQL As String = "select 单号,会员卡号,卡余额,卡类型,车牌号,车型,客户编号,客户名称, 电话,车架,引擎,进厂时间,出厂时间,其它费用,结算员,接单员,主修,总计,已收,说明 from 美容记录 Where 单号='" & SqlText(Trim(ListView1.FocusedItem.Text & "")) & "'"
        Dim RecordSet As OleDb.OleDbDataReader = OperatData.GetRecords(SQL) '取得数据集

        '修改基本信息
        If RecordSet.Read Then
            Access.EditHairdressingOrderMessage.OrderID.Text = RecordSet.Item("单号") & ""
            ' The edit form's MemberCard list is new and empty, so the card number is added
            ' without a Contains check before Text is set.
            Access.EditHairdressingOrderMessage.MemberCard.Items.Add(RecordSet.Item("会员卡号") & "")
            Access.EditHairdressingOrderMessage.MemberCard.Text = RecordSet.Item("会员卡号") & ""
            Access.EditHairdressingOrderMessage.SurplusValue.Text = RecordSet.Item("卡余额") & ""
            Access.EditHairdressingOrderMessage.CardType.Text = RecordSet.Item("卡类型") & ""
            Access.EditHairdressingOrderMessage.CarID.Text = RecordSet.Item("车牌号") & ""
            Access.EditHairdressingOrderMessage.CarType.Text = RecordSet.Item("车型") & ""
            Access.EditHairdressingOrderMessage.CmbGuestID.Text = RecordSet.Item("客户编号") & ""
            Access.EditHairdressingOrderMessage.GuestName.Text = RecordSet.Item("客户名称") & ""
            Access.EditHairdressingOrderMessage.Phone.Text = RecordSet.Item("电话") & ""
            Access.EditHairdressingOrderMessage.CarPosition.Text = RecordSet.Item("车架") & ""
            Access.EditHairdressingOrderMessage.CarEngine.Text = RecordSet.Item("引擎") & ""
            Access.EditHairdressingOrderMessage.DTInFactory.Text = RecordSet.Item("进厂时间") & ""
            Access.EditHairdressingOrderMessage.DTOutFactory.Text = RecordSet.Item("出厂时间") & ""
            Access.EditHairdressingOrderMessage.OtherExpenses.Text = RecordSet.Item("其它费用") & ""
            Access.EditHairdressingOrderMessage.CmbComputMan.Text = RecordSet.Item("结算员") & ""
            Access.EditHairdressingOrderMessage.AcceptOrderMan.Text = RecordSet.Item("接单员") & ""
            Access.EditHairdressingOrderMessage.MainFix.Text = RecordSet.Item("主修") & ""
            Access.EditHairdressingOrderMessage.AllCount.Text = RecordSet.Item("总计") & ""
            Access.EditHairdressingOrderMessage.AlreadyGetMoney.Text = RecordSet.Item("已收") & ""
            Access.EditHairdressingOrderMessage.Explain.Text = RecordSet.Item("说明") & ""
            ' IsAddRecord = False together with KeyString = 单号 marks the edit form as changing
            ' this existing order rather than adding one.
            Access.EditHairdressingOrderMessage.IsAddRecord = False
            Access.EditHairdressingOrderMessage.KeyString = RecordSet.Item("单号") & ""
            ' The member's 折扣 is looked up by card number in 会员信息.
            Dim TmpStr As String = OperatData.GetUniqueValue("select 折扣 from 会员信息 Where 卡号 ='" & SqlText(RecordSet.Item("会员卡号")) & "'")
            ' Only values strictly between 0 and 10 are shown. For example 8.5 shows "8.5折", while
            ' 10, 0 or an empty value (Val gives 0) leave the label blank.
            If (Val(TmpStr) > 0 And Val(TmpStr) < 10) Then
                Access.EditHairdressingOrderMessage.LabDiscount.Text = TmpStr & "折"
            Else
                Access.EditHairdressingOrderMessage.LabDiscount.Text = ""
            End If
        Else
            ' With no matching record the edit form stays open with its blank fields, and no
            ' material or item rows are loaded.
            RecordSet.Close()
            Exit Sub
        End If

        '''''''''''''修改材料信息'''''''''''
        SQL = "select 材料编号,材料名称,数量,单价,金额 from 美容记录材料 Where 单号='" & SqlText(RecordSet.Item("单号")) & "'"
        Try

            Dim adapter As OleDb.OleDbDataAdapter = _
        New OleDb.OleDbDataAdapter(SQL, Access.Connection.Connect)
            Dim dataset As New DataSet
            adapter.Fill(dataset)
            ' Materials go into the edit form's ListView2 and service items into its ListView1.
            ' Both use the same number-or-text conversion as FillData.
            Access.EditHairdressingOrderMessage.ListView2.Items.Clear()
            For i As Integer = 0 To dataset.Tables(0).Rows.Count - 1
                Dim tmp As String = Trim(dataset.Tables(0).Rows(i)(0))
                Dim item As New ListViewItem(tmp, i)
                For j As Integer = 1 To dataset.Tables(0).Columns.Count - 1
                    If dataset.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dataset.Tables(0).Rows(i)(j) & "")) Then
                        item.SubItems.Add(CDbl(dataset.Tables(0).Rows(i)(j) & ""))
                    Else
                        item.SubItems.Add(Trim(dataset.Tables(0).Rows(i)(j) & ""))
                    End If
                Next
                Access.EditHairdressingOrderMessage.ListView2.Items.AddRange(New ListViewItem() {item})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
        '''''''''''''''''''''''''''''''''''''''''

        '''''''''''''修改美容项目'''''''''''''''''
        SQL = "select 项目编号,项目名称,工时,工时价,计费方式 from 美容记录项目 Where  单号='" & SqlText(RecordSet.Item("单号")) & "'"
        Try
            Dim adapter As OleDb.OleDbDataAdapter = _
        New OleDb.OleDbDataAdapter(SQL, Access.Connection.Connect)
            Dim dataset As New DataSet
            adapter.Fill(dataset)
            Access.EditHairdressingOrderMessage.ListView1.Items.Clear()
            For i As Integer = 0 To dataset.Tables(0).Rows.Count - 1
                Dim tmp As String = Trim(dataset.Tables(0).Rows(i)(0))
                Dim item As New ListViewItem(tmp, i)
                For j As Integer = 1 To dataset.Tables(0).Columns.Count - 1
                    If dataset.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dataset.Tables(0).Rows(i)(j) & "")) Then
                        item.SubItems.Add(CDbl(dataset.Tables(0).Rows(i)(j) & ""))
                    Else
                        item.SubItems.Add(Trim(dataset.Tables(0).Rows(i)(j) & ""))
                    End If
                Next
                Access.EditHairdressingOrderMessage.ListView1.Items.AddRange(New ListViewItem() {item})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
        '''''''''''''''''''''''''''''''''''''''''''
        Access.EditHairdressingOrderMessage.FrashMaterialValue()    '更新以选择材料的金额
        Access.EditHairdressingOrderMessage.FrashObjValue() '更新项目的价格
        RecordSet.Close()
    End Sub

    Private Sub HairdressingOrders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Same hookup as Activated, so Mainfrm points at this form from its first display on.
        ActiveObj = "HairdressingOrders"
        '菜单添加指针指向
        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        '工具条添加指针指向
        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = True
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Refresh only arms Timer1, and FillData runs on its next tick.
        Me.Timer1.Enabled = True
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        ' Shown modally, so this form waits until the find dialog closes.
        Dim Frm As New HairdressingOrderFind
        Frm.ShowDialog()

    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub
    '双击显示修改窗口
    Private Sub ListView1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' A double-click enables context item 1 and fires its Click, whatever MouseUp last set. A
        ' double-click with no selection does nothing.
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 付款FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 付款FToolStripMenuItem.Click
        Dim PayMoneyFRM As New PayMoney
        ' Uses the same exit-time test as delete. The PayMoney form is created before the test but
        ' is shown only when the test does not stop it.
        If (OperatData.GetUniqueValue("Select 出厂时间 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'") >= OperatData.GetUniqueValue("Select 进厂时间 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'")) Then
            MsgBox("车辆已经出厂 ,不能再修改信息 ！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If

        PayMoneyFRM.Show()
        ' Val turns the stored total and amount paid into numbers, so "120" shows 120 and an empty
        ' value shows 0. The labels are set after Show, on the visible form.
        PayMoneyFRM.Label4.Text = Val(OperatData.GetUniqueValue("Select 总计 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'"))
        PayMoneyFRM.Label5.Text = Val(OperatData.GetUniqueValue("Select 已收 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'"))
        ' The payment form receives the order number as its key.
        PayMoneyFRM.TempOrderID = Trim(Me.ListView1.FocusedItem.Text)

    End Sub

    Private Sub 出车OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 出车OToolStripMenuItem.Click
        Dim OutCar As New OutCar
        ' An order whose exit time is not earlier than its entry time is treated as already
        ' released.
        If (OperatData.GetUniqueValue("Select 出厂时间 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'") >= OperatData.GetUniqueValue("Select 进厂时间 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'")) Then
            MsgBox("车辆已经出厂 ,不能再次出厂 ！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If

        '计算未付清的金额
        Dim DifferValue As Double = Val(OperatData.GetUniqueValue("Select 总计 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'")) - Val(OperatData.GetUniqueValue("Select 已收 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'"))
        If DifferValue > 0 Then
            ' Yes falls through the empty branch to the release form, and No leaves the method.
            If (MsgBox("就前车辆还有：" & DifferValue & "　没有付清！是否继续出车？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
            Else
                Exit Sub
            End If
        End If

        ' The plate number, entry time and order key are set after the release form is already
        ' showing.
        OutCar.Show()
        OutCar.Label4.Text = OperatData.GetUniqueValue("Select 车牌号 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'")
        OutCar.Label5.Text = OperatData.GetUniqueValue("Select 进厂时间 from 美容记录 Where 单号='" & SqlText(Trim(Me.ListView1.FocusedItem.Text)) & "'")
        OutCar.KeyString = Trim(Me.ListView1.FocusedItem.Text)
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' The print form opens without modality and is given no order number from this list.
        Dim PrintMeiRongFRM As New PrintMeiRong
        PrintMeiRongFRM.Show()
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Moving through the list with the keyboard reloads the detail fields the same way a click
        ' does. The KeyEventArgs is passed on as a plain EventArgs.
        ListView1_Click(sender, e)
    End Sub
End Class
