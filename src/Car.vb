''' <summary>
''' Lists vehicle records from the 车辆信息 table in ListView1 and, for the selected vehicle, shows its
''' details and starts the add, edit, delete, find, print and beauty-service actions. Within this
''' class the list is filled only from Timer1's Tick, so delete and refresh just enable Timer1 and
''' the reload happens on the next tick. On load and on every activation the form hands its menu
''' items, timer and list to Mainfrm so the main toolbar can drive them, and it clears those
''' references when it closes. Clicking a row or releasing a key re-queries the full record by the
''' focused item's plate number and copies it into the detail controls; the edit and beauty-service
''' actions query the same table again.
''' </summary>
Public Class Car

    'Private建立只能在当前窗体使用的编程数据库操作类
    Private OperatData As Wuming.Operation = New Wuming.Operation(Access.Connection.Connect)


    '======================================窗口事件处理============================================
    Private Sub Car_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on each activation, so when several child forms are open, Mainfrm holds the menu
        ' items, timer and list of whichever form was activated last.
        ActiveObj = "Car"
        '对于工具栏设置
        Mainfrm.ToolMenuAdd = Me.添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = Me.修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = Me.删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = Me.详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = Me.打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = Me.查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = Me.刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Me.Timer1
        Mainfrm.ToolMenuListView = Me.ListView1


        ' Delete and Edit start disabled because no row is selected yet; ListView1_MouseUp turns
        ' them on once a row is selected.
        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = True
        Mainfrm.ToolPrint.Enabled = True
        '如果要其它功能可用，请修改主窗体中的工具栏状态

    End Sub
    Private Sub Car_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '在窗体卸部时，设置在主窗体中的工具按钮状态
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
    Private Sub Car_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Repeats the Activated setup so the toolbar hooks are in place as soon as the form loads.
        ActiveObj = "Car"
        '对于工具栏设置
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
    '=========================================数据库添加=============================================
    '声明一个填充列表数据在列表中
    Sub FillData()
        Dim SqlStr As String
        Dim Element As System.Data.OleDb.OleDbDataAdapter    '声明数据适配器
        Dim ItemNum As Integer
        Dim SubItemNum As Integer
        Dim ItemData As System.Data.DataSet
        Dim LvHeader As System.Windows.Forms.ListViewItem
        Dim Field As String

        ' Column order matters: column 0 becomes the item text and columns 1 to 8 become SubItems
        ' 1 to 8, so SubItems(1) is 客户名称 and SubItems(5) is 车型, which the beauty-service handler
        ' reads by index.
        SqlStr = "select 车牌号,客户名称,联系人,司机,电话,车型,发动机号,座位数,备注 from 车辆信息"
        Try
            Element = New System.Data.OleDb.OleDbDataAdapter(SqlStr, Access.Connection.Connect)
            ItemData = New System.Data.DataSet()
            Element.Fill(ItemData)

            '先清空列表中所有项
            ListView1.Items.Clear()

            '将查找的客户记录添加到listview中
            For ItemNum = 0 To ItemData.Tables(0).Rows.Count - 1
                '将字段的第一个值放在插入行的标题中
                Field = Trim(ItemData.Tables(0).Rows(ItemNum)(0))
                ' The second argument is the image index, set here to the row's position in the
                ' result.
                LvHeader = New System.Windows.Forms.ListViewItem(Field, ItemNum)
                For SubItemNum = 1 To ItemData.Tables(0).Columns.Count - 1
                    ' Numbers outside text columns go through CDbl, so 1.50 shows as 1.5. Text,
                    ' such as "007", is only trimmed.
                    If ItemData.Tables(0).Columns(SubItemNum).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ItemData.Tables(0).Rows(ItemNum)(SubItemNum) & "")) Then
                        LvHeader.SubItems.Add(CDbl(ItemData.Tables(0).Rows(ItemNum)(SubItemNum) & ""))
                    Else
                        LvHeader.SubItems.Add(Trim(ItemData.Tables(0).Rows(ItemNum)(SubItemNum) & ""))
                    End If
                    '将紧跟着的字段的值放在列表框紧跟的子项目中
                Next
                ' Adds one row at a time, so rows already added stay in the list if a later row
                ' throws.
                ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {LvHeader})

            Next

        Catch ex As Exception
            ' Any exception from the query or the fill loop ends up here, not only a failed
            ' connection, and any rows added before it stay in the list.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub
    '刚进入窗口添加
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so each enable produces exactly one reload; delete and
        ' refresh re-enable it to request the next one.
        Timer1.Enabled = False      '禁止定时器的动作
        '将数据库中的记录加入到列表中
        FillData()
    End Sub

    '==========================================ListView操作=============================================
    'Listview1中单拾记录，显示在标签中，方便更信息
    Private Sub Car_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim ItemNum As Integer = 0
        Dim SpanWidth As Integer = 0

        ' The loop ends at Count - 2, so it sums every column except the last. The last column
        ' then takes the remaining width minus 20; for example, a list 800 wide whose other
        ' columns total 600 gives the last column 180. The list needs at least one column.
        For ItemNum = 0 To ListView1.Columns.Count - 2
            SpanWidth += ListView1.Columns(ItemNum).Width   '取得前n-2个的坐标
        Next

        '取得最后一个(备注)的宽度
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - SpanWidth - 20
    End Sub
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        Dim SqlStr As String
        Dim DataReader As System.Data.OleDb.OleDbDataReader
        If ListView1.SelectedItems.Count > 0 Then
            ''检索SqlStr的字符进行查找
            SqlStr = ("select 车牌号,客户编号,客户名称,联系人,司机,电话,手机,地址,车型,年份,油量,发动机号,座位数,里程,里程单位,卡号,客户类型,车主生日,下次养护日,下次年审日,下次季审日,下次保险日,备注 from 车辆信息 Where 车牌号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'")
            DataReader = OperatData.GetRecords(SqlStr)
            ' Only the first matching row is read; if none matches, the detail controls keep their
            ' previous values.
            If (DataReader.Read()) Then
                ' Only the plate is assigned without & "", since the row was found by that value;
                ' the other fields use & "" so a null becomes empty text.
                CarID.Text = DataReader("车牌号")
                GuestID.Text = DataReader("客户编号") & ""
                GuestName.Text = DataReader("客户名称") & ""
                ConnectMan.Text = DataReader("联系人") & ""
                DriverName.Text = DataReader("司机") & ""
                Phone.Text = DataReader("电话") & ""
                MovePhone.Text = DataReader("手机") & ""
                Address.Text = DataReader("地址") & ""
                ' The stored value is added to the combo's items first so the combo can show a
                ' value it did not already offer; each value added this way stays in the list for
                ' later rows.
                If Not CmbCarType.Items.Contains(DataReader("车型") & "") Then CmbCarType.Items.Add(DataReader("车型") & "")
                CmbCarType.Text = DataReader("车型") & ""
                If Not CmbYear.Items.Contains(DataReader("年份") & "") Then CmbYear.Items.Add(DataReader("年份") & "")
                CmbYear.Text = DataReader("年份") & ""
                OilNum.Text = DataReader("油量") & ""
                MotiveID.Text = DataReader("发动机号") & ""
                SeatNum.Text = DataReader("座位数") & ""
                RoadNum.Text = DataReader("里程") & ""
                RoadUnit.Text = DataReader("里程单位") & ""
                MemberCard.Text = DataReader("卡号") & ""
                If Not GuestType.Items.Contains(DataReader("客户类型") & "") Then GuestType.Items.Add(DataReader("客户类型") & "")
                GuestType.Text = DataReader("客户类型") & ""
                ' Each date must parse and fall inside the picker's MinDate/MaxDate range from the
                ' designer. An empty field shows as empty text, and an empty date resets its picker.
                DTDriverBrith.Text = DataReader("车主生日") & ""
                DTNextProtect.Text = DataReader("下次养护日") & ""
                DTNextYear.Text = DataReader("下次年审日") & ""
                DTNextSeason.Text = DataReader("下次季审日") & ""
                DTNextInsurance.Text = DataReader("下次保险日") & ""
                Explain.Text = DataReader("备注") & ""
            End If
            DataReader.Close()
        End If

    End Sub
    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Reuses the click handler, so moving through the list with the keyboard refreshes the
        ' details. Every key release runs the query again, even when the selection has not
        ' changed.
        ListView1_Click(sender, e)
    End Sub
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        '判断鼠标是否落在选中的物品的子项上面
        If ListView1.SelectedItems.Count > 0 Then
            ' Relies on ContextMenuStrip1.Items(1) being the edit item; reordering the menu in the
            ' designer changes what a double-click does.
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Only a right-click changes the context items, and the indices 1, 2, 4 and 9 depend on
        ' the designer order of ContextMenuStrip1.
        If e.Button = Windows.Forms.MouseButtons.Right Then     '鼠标是否右键
            If ListView1.SelectedItems.Count > 0 Then     '判断右键时列表框是否有选择行
                Me.ContextMenuStrip1.Items(1).Enabled = True '修改(&E)
                Me.ContextMenuStrip1.Items(2).Enabled = True  '删除(&D)
                Me.ContextMenuStrip1.Items(4).Enabled = True  '分隔符
                Me.ContextMenuStrip1.Items(9).Enabled = True  '添加美容(&H)
            Else
                Me.ContextMenuStrip1.Items(1).Enabled = False '修改(&E)
                Me.ContextMenuStrip1.Items(2).Enabled = False  '删除(&D)
                Me.ContextMenuStrip1.Items(4).Enabled = False  '分隔符
                Me.ContextMenuStrip1.Items(9).Enabled = False  '添加美容(&H)
            End If
        End If

        ' Runs for any mouse button, so the toolbar's Delete and Edit buttons always match whether
        ' a row is selected.
        If ListView1.SelectedItems.Count > 0 Then     '判断列表框是否有选择行
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub
    '================================================添加=================================================
    '添加时调用添加子窗体
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        '添加记录
        Dim AddCar As New EditCar
        ' Opens an empty EditCar without a dialog; this list is not reloaded when that form
        ' closes.
        AddCar.Show()
    End Sub
    '================================================删除=================================================
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim TextString As String

        Dim TextString1 As String               '删除字符

        If MsgBox("确认要删除这条记录吗？", vbYesNo + MsgBoxStyle.Question, "删除") = vbYes Then
            '取得要删除记录的车牌号
            TextString1 = Trim(ListView1.FocusedItem.Text & "")

            '将SQL命令放在textstring中
            TextString = "delete * from 车辆信息 where 车牌号='" + Replace(TextString1, "'", "''") + "'"
            ' Success means at least one row was affected. Delete and Edit are then disabled
            ' because the row is gone, and the timer reloads the list on its next tick. Zero rows
            ' affected shows the failure message.
            If OperatData.DeleteRecords(TextString) > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Timer1.Enabled = True              '定时器开启
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If

    End Sub
    '================================================刷新=================================================
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Does not reload directly; enabling the timer makes FillData run on the next tick.
        Timer1.Enabled = True
    End Sub
    '================================================修改=================================================
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim editform As New EditCar
        ' The form is shown before its fields are filled, so it appears and then receives the
        ' record values below.
        editform.Show()

        Dim SqlStr As String
        Dim DataReader As System.Data.OleDb.OleDbDataReader
        ''检索SqlStr的字符进行查找
        SqlStr = ("select 车牌号,客户编号,客户名称,联系人,司机,电话,手机,地址,车型,年份,油量,发动机号,座位数,里程,里程单位,卡号,客户类型,车主生日,下次养护日,下次年审日,下次季审日,下次保险日,备注 from 车辆信息 Where 车牌号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'")
        DataReader = OperatData.GetRecords(SqlStr)
        If (DataReader.Read()) Then
            editform.CarID.Text = DataReader("车牌号")
            editform.GuestID.Text = DataReader("客户编号") & ""
            editform.GuestName.Text = DataReader("客户名称") & ""
            editform.ConnectMan.Text = DataReader("联系人") & ""
            editform.DriverName.Text = DataReader("司机") & ""
            editform.Phone.Text = DataReader("电话") & ""
            editform.MovePhone.Text = DataReader("手机") & ""
            editform.Address.Text = DataReader("地址") & ""
            ' Unlike ListView1_Click, the combo values are written to Text without first being
            ' added to the combos' items.
            editform.CmbCarType.Text = DataReader("车型") & ""
            editform.CmbYear.Text = DataReader("年份") & ""
            editform.OilNum.Text = DataReader("油量") & ""
            editform.MotiveID.Text = DataReader("发动机号") & ""
            editform.SeatNum.Text = DataReader("座位数") & ""
            editform.RoadNum.Text = DataReader("里程") & ""
            editform.RoadUnit.Text = DataReader("里程单位") & ""
            editform.MemberCard.Text = DataReader("卡号") & ""
            editform.GuestType.Text = DataReader("客户类型") & ""
            editform.DTDriverBrith.Text = DataReader("车主生日") & ""
            editform.DTNextProtect.Text = DataReader("下次养护日") & ""
            editform.DTNextYear.Text = DataReader("下次年审日") & ""
            editform.DTNextSeason.Text = DataReader("下次季审日") & ""
            editform.DTNextInsurance.Text = DataReader("下次保险日") & ""
            editform.Explain.Text = DataReader("备注") & ""

            ' Edit mode and the original plate key are set only when the record is found; if no
            ' row matches, the form stays open without these settings.
            editform.IsAddRecord = False
            editform.KeyString = DataReader("车牌号")
        End If
        DataReader.Close()
    End Sub
    '=======================================================================================================
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
    '============================================查找===================================================
    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim findform As New CarFind
        ' A modal dialog, so this form waits until the find form closes.
        findform.ShowDialog()
    End Sub
    '============================================打印===================================================
    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Dim printform As New PrintCar
        ' The print form opens without a dialog, and this handler returns at once.
        printform.Show()
    End Sub

    '========================================添加美容=================================================
    Private Sub 添加美容HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加美容HToolStripMenuItem.Click
        '在客户单位信息表中获得车主的客户编号，然后查询客户信息，获得客户名称，
        '自动添加到添加美容记录表中
        Try
            Dim CustNum_Detial As String
            Dim CustNum As String

            Dim CustName_Detial As String

            '命令子窗体的实例，以处置早已被关闭而删除字体
            Access.EditHairdressingOrderMessage.Dispose()

            ' The previously held order form is disposed and replaced, so
            ' Access.EditHairdressingOrderMessage always points at the form opened last. If that
            ' field holds Nothing, Dispose throws and the catch shows the failure message before
            ' any form opens.
            Access.EditHairdressingOrderMessage = New HairdressingOrderEdit
            Access.EditHairdressingOrderMessage.Show()
            '在车辆信息中获得车牌号，车型
            Access.EditHairdressingOrderMessage.CarID.Text = ListView1.FocusedItem.SubItems(0).Text & ""
            Access.EditHairdressingOrderMessage.CarType.Text = ListView1.FocusedItem.SubItems(5).Text & ""


            '在客户编号中加入[临时客户]信息
            Access.EditHairdressingOrderMessage.CmbGuestID.Items.Add("[临时客户]")
            ' [临时客户] is added and selected first as the fallback, so the order has a customer even
            ' when the lookups below find none.
            Access.EditHairdressingOrderMessage.CmbGuestID.Text = "[临时客户]"

            '在客户信息中找出该车辆的客户编号
            CustNum_Detial = OperatData.GetUniqueValue("select 客户编号 from 车辆信息 Where 车牌号='" & Replace(Trim(ListView1.FocusedItem.SubItems(0).Text), "'", "''") & "'")
            '在客户信息中核对该客户编号
            CustNum = OperatData.GetUniqueValue("select 客户编号 from 客户信息 where 客户编号='" & Replace(CustNum_Detial, "'", "''") & "'")
            '显示客户编号和客户名称
            If CustNum <> "" Then
                ' Replaces the fallback only when the vehicle's customer number also exists in
                ' 客户信息; otherwise [临时客户] stays selected.
                Access.EditHairdressingOrderMessage.CmbGuestID.Items.Add("" & CustNum & "")
                Access.EditHairdressingOrderMessage.CmbGuestID.Text = "" & CustNum & ""
            End If

            '在客户信息中出客户编号对应的名称
            Access.EditHairdressingOrderMessage.GuestName.Text = "" & ListView1.FocusedItem.SubItems(1).Text & ""

            ' The name from the list is shown first and is then overwritten by the table's 客户名称
            ' whenever that value is non-empty.
            CustName_Detial = OperatData.GetUniqueValue("select 客户名称 from 车辆信息 Where 车牌号='" & Replace(Trim(ListView1.FocusedItem.SubItems(0).Text), "'", "''") & "'")

            If CustName_Detial <> "" Then
                Access.EditHairdressingOrderMessage.GuestName.Text = CustName_Detial
            End If

            If Trim(CustNum) = "" Then
                ' Shown when the customer number could not be confirmed in 客户信息, telling the user
                ' the order stays under [临时客户].
                MsgBox("由于当前" & ListView1.FocusedItem.SubItems(1).Text & "客户没有在客户信息中登记，" & vbCrLf & "所以现在还是[临时客户]!如果要成为正式客户" & vbCrLf & "请在[客户信息]中登记！", MsgBoxStyle.Information, "提示")
            End If


        Catch ex As Exception
            ' Any failure in the sequence shows this one message, and the order form may already
            ' be open and partly filled.
            MsgBox("无法添加美容记录！", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

End Class
