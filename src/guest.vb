' Lists the customer records of table 客户信息 in ListView1 and shows the full record of the focused
' row in this form's own fields. While the form is active, it hands its menu items, Timer1 and
' ListView1 to Mainfrm and sets Mainfrm's toolbar buttons, then clears those references when it
' closes. Loading always goes through Timer1: enabling the timer makes its next tick call
' FillData, so refresh and a successful delete only re-enable it. Edit, add, find, print and
' add-car open other forms, and edit prefills GuestEdit from a reader returned by OperatData.
Imports Wuming
Public Class guest
    ''' <summary>
    ''' Each caller here closes the reader that GetRecords returns. The delete handler treats a
    ''' DeleteRecords result above zero as success.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Connection.Connect)
    ''' <summary>
    ''' Repeats the Load registration so that Mainfrm's shared references point back at this form
    ''' whenever it regains activation after another form has taken them. Del and Edit start
    ''' disabled because no selection is known yet; MouseUp turns them on.
    ''' </summary>
    Private Sub guest_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ActiveObj = "Guest"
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
    ''' Every reference given to Mainfrm is set to Nothing and all five buttons are disabled, so
    ''' Mainfrm is not left holding this closed form's controls.
    ''' </summary>
    Private Sub guest_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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

    Private Sub guest_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    End Sub

    ''' <summary>
    ''' Same registration as Activated; a menu item added to one handler should be added to the
    ''' other as well.
    ''' </summary>
    Private Sub guest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ActiveObj = "Guest"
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
    ''' Rebuilds the whole list on each call. ListView1 is cleared only after Fill succeeds, so a
    ''' failing query leaves the old rows in place and shows the message.
    ''' </summary>
    Public Sub FillData()
        Dim Sql As String
        ' The column order here sets the list layout: the first column becomes the item text and
        ' the other seven become subitems in the same order.
        Sql = "select 客户编号,客户名称,客户类型,联系人 ,电话,手机,传真,备注 from 客户信息"
        Try
            Dim OleDbDataAdapter1 As New OleDb.OleDbDataAdapter(Sql, Connection.Connect)
            Dim ds As New DataSet
            OleDbDataAdapter1.Fill(ds)
            ListView1.Items.Clear()

            Dim I, K As Integer
            For I = 0 To ds.Tables(0).Rows.Count - 1
                Dim ListItem1 As System.Windows.Forms.ListViewItem
                Dim ICO As String
                ICO = Trim(ds.Tables(0).Rows(I).Item(0))
                ' The second argument is the image index, set to the row position, so row 0 uses
                ' image 0, row 1 uses image 1, and so on.
                ListItem1 = New ListViewItem(ICO, I)
                For K = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull into an empty string before Trim. Column 5 is
                    ' always trimmed, and numeric-looking values in other columns are added
                    ' untrimmed, so " 123" keeps its spaces while " abc" becomes "abc".
                    If K = 5 Then
                        ListItem1.SubItems.Add(Trim(ds.Tables(0).Rows(I).Item(K) & ""))
                    ElseIf IsNumeric(Trim(ds.Tables(0).Rows(I).Item(K) & "")) = True Then
                        ListItem1.SubItems.Add(ds.Tables(0).Rows(I).Item(K) & "")
                    Else
                        ListItem1.SubItems.Add(Trim(ds.Tables(0).Rows(I).Item(K) & ""))
                    End If
                Next K
                '将列表项添加到列表中
                ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListItem1})
            Next I
        Catch ex As Exception
            ' Shown for any exception raised while loading or filling the list, not only for a
            ' failed connection.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 starts enabled, so the first tick after the form opens stops it and loads the list
    ''' once. Refresh and delete re-enable it to reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so it does not tick again while FillData runs or after it
        ' fails.
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Stretches the last column over the remaining width. With columns of 100, 80 and a last one,
    ''' in a 500-wide ListView1, the last becomes 500 - 180 - 20 = 300.
    ''' </summary>
    Private Sub guest_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim l, j As Integer
        j = 0
        For l = 0 To ListView1.Columns.Count - 2
            j = j + ListView1.Columns(l).Width
        Next
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - j - 20
    End Sub

    ''' <summary>
    ''' Queries by the focused item's text, which is the first column, and copies every field into
    ''' this form's controls.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count >= 1 Then
            Dim Sql As String
            ' Single quotes in the key are doubled so the value stays one SQL string literal, for
            ' example O'Neil becomes 'O''Neil'.
            Sql = "select 客户编号,客户名称,客户类型,联系人,电话," & _
            "手机,传真,邮编,Email,网址,税号,银行帐号,开户行,所属地区," & _
            "地址,备注,卡号,生日 from 客户信息 Where 客户编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"

            Dim Tmp As OleDb.OleDbDataReader
            Tmp = OperatData.GetRecords(Sql)
            ' Only the first matching row is read. If none matches, the fields keep whatever they
            ' showed before.
            If Tmp.Read = True Then
                GuestID.Text = Tmp.Item("客户编号") & ""
                GuestName.Text = Tmp.Item("客户名称") & ""
                CmbGuestType.Text = Tmp.Item("客户类型") & ""
                ConnectMan.Text = Tmp.Item("联系人") & ""
                Phone.Text = Tmp.Item("电话") & ""
                MovePhone.Text = Tmp.Item("手机") & ""
                Fax.Text = Tmp.Item("传真") & ""
                PostCode.Text = Tmp.Item("邮编") & ""
                Email.Text = Tmp.Item("Email") & ""
                NetAddress.Text = Tmp.Item("网址") & ""
                TaxLaw.Text = Tmp.Item("税号") & ""
                BankID.Text = Tmp.Item("银行帐号") & ""
                OpenBank.Text = Tmp.Item("开户行") & ""
                BelongTo.Text = Tmp.Item("所属地区") & ""
                Address.Text = Tmp.Item("地址") & ""
                Explain.Text = Tmp.Item("备注") & ""
                MemberID.Text = Tmp.Item("卡号") & ""
                DTBrithday.Text = Tmp.Item("生日") & ""

            End If
            ' Closes the reader whether or not a row was read.
            Tmp.Close()
        End If
    End Sub

    ''' <summary>
    ''' The indexes 1, 2, 4 and 8 are positions in ContextMenuStrip1, so reordering its items
    ''' changes which ones are toggled. For any mouse button, Mainfrm's Del and Edit buttons then
    ''' follow whether a row is selected.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items.Item(1).Enabled = True
                ContextMenuStrip1.Items.Item(2).Enabled = True
                ContextMenuStrip1.Items.Item(4).Enabled = True
                ContextMenuStrip1.Items.Item(8).Enabled = True
            Else
                ContextMenuStrip1.Items.Item(1).Enabled = False
                ContextMenuStrip1.Items.Item(2).Enabled = False
                ContextMenuStrip1.Items.Item(4).Enabled = False
                ContextMenuStrip1.Items.Item(8).Enabled = False
            End If
        End If

        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            Dim tmp As String

            tmp = Trim(ListView1.FocusedItem.Text & "")
            ' Fewer than one deleted row, for example when the key no longer exists, shows the
            ' failure message and leaves the list as it is.
            If OperatData.DeleteRecords("delete * from 客户信息 where 客户编号='" & Replace(tmp, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                ' Del and Edit are disabled because the row is gone, and re-enabling Timer1
                ' reloads the list on its next tick.
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If

        End If
    End Sub

    ''' <summary>
    ''' GuestEdit is shown first and then filled. IsAddRecord and KeyString are set only when the
    ''' row is found, with KeyString holding the key as it was read.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim TmpForm As New GuestEdit
        TmpForm.Show()

        Dim Sql As String
        Sql = "select 客户编号,客户名称,客户类型,联系人,电话," & _
        "手机,传真,邮编,Email,网址,税号,银行帐号,开户行,所属地区," & _
        "地址,备注,卡号,生日 from 客户信息 Where 客户编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"

        Dim Tmp As OleDb.OleDbDataReader
        Tmp = OperatData.GetRecords(Sql)
        If Tmp.Read = True Then
            TmpForm.GuestID.Text = Tmp.Item("客户编号") & ""
            TmpForm.GuestName.Text = Tmp.Item("客户名称") & ""
            TmpForm.CmbGuestType.Text = Tmp.Item("客户类型") & ""
            TmpForm.ConnectMan.Text = Tmp.Item("联系人") & ""
            TmpForm.Phone.Text = Tmp.Item("电话") & ""
            TmpForm.MovePhone.Text = Tmp.Item("手机") & ""
            TmpForm.Fax.Text = Tmp.Item("传真") & ""
            TmpForm.PostCode.Text = Tmp.Item("邮编") & ""
            TmpForm.Email.Text = Tmp.Item("Email") & ""
            TmpForm.NetAddress.Text = Tmp.Item("网址") & ""
            TmpForm.TaxLaw.Text = Tmp.Item("税号") & ""
            TmpForm.BankID.Text = Tmp.Item("银行帐号") & ""
            TmpForm.OpenBank.Text = Tmp.Item("开户行") & ""
            TmpForm.BelongTo.Text = Tmp.Item("所属地区") & ""
            TmpForm.Address.Text = Tmp.Item("地址") & ""
            TmpForm.Explain.Text = Tmp.Item("备注") & ""
            TmpForm.MemberID.Text = Tmp.Item("卡号") & ""
            TmpForm.DTBrithday.Text = Tmp.Item("生日") & ""
            TmpForm.IsAddRecord = False
            TmpForm.KeyString = Tmp("客户编号") & ""

        End If
        Tmp.Close()
    End Sub

    ''' <summary>
    ''' Opens GuestEdit without setting IsAddRecord or KeyString, leaving both at whatever GuestEdit
    ''' itself sets.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim TmpForm As New GuestEdit
        TmpForm.Show()
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Defers the reload to the next Timer1 tick instead of running it inside the click.
        Timer1.Enabled = True
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim TmpForm As New GuestFind
        ' Modal, so this form waits until GuestFind closes.
        TmpForm.ShowDialog()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' The item is enabled before PerformClick because a disabled ToolStripItem does not
            ' raise Click. Double-click therefore always runs context item 1 when a row is
            ' selected.
            ContextMenuStrip1.Items.Item(1).Enabled = True
            ContextMenuStrip1.Items.Item(1).PerformClick()
        End If
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Dim TmpForm As New PrintGuest
        TmpForm.Show()
    End Sub

    Private Sub 添加车辆CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加车辆CToolStripMenuItem.Click
        ' Replaces the shared CarMessage form with a fresh Car form under Mainfrm, so the add-car
        ' action always works on a newly created instance.
        CarMessage.Dispose()
        CarMessage = New Car
        CarMessage.MdiParent = Mainfrm
        CarMessage.Show()

        Dim TmpForm As New EditCar
        TmpForm.Show()
        ' SubItems(0) is the item text, the customer key; SubItems(1) is the second listed column.
        TmpForm.GuestID.Text = ListView1.FocusedItem.SubItems.Item(0).Text
        TmpForm.GuestName.Text = ListView1.FocusedItem.SubItems.Item(1).Text
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Reuses the Click handler so that moving the focus with the keyboard also refreshes the
        ' detail fields, on every key release.
        ListView1_Click(sender, e)
    End Sub
End Class
