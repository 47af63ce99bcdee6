' A form that saves a sales record and its item lines to the database, in either add or edit mode.
' The save button checks the order number and rejects duplicates, writes the item lines through
' SaveMaterial, then inserts or updates the main record and refreshes Mainfrm. The item list and
' the customer's discount together produce the total in AllCount. Changing the customer or
' removing an item recalculates that total. The caller sets IsAddRecord and KeyString before
' showing the form.
Imports Wuming

Public Class SaleEdit
    ''' <summary>
    ''' True selects the insert path on save; False selects the update path, which is keyed by
    ''' KeyString.
    ''' </summary>
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Order number of the record being edited; it locates both the main record and its item lines,
    ''' so it must hold the pre-edit value.
    ''' </summary>
    Public KeyString As String = ""
    Dim OperatData As New Operation(Access.Connection.Connect)

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(OrderID.Text) = "" Then
            MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
            OrderID.Focus()
            Exit Sub
        End If
        If IsAddRecord = True Then
            ' Appending "" turns the lookup result into a string so it can be compared with the
            ' entered number; a match means the number is already taken.
            If OperatData.GetUniqueValue("select 单号 from 销售记录 where 单号='" & Replace(Trim(OrderID.Text), "'", "''") & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            Call SaveMaterial()
            ' Text fields have single quotes doubled before being placed in the SQL; the two
            ' amounts go in as bare numbers through Val.
            If OperatData.InsertRecords("insert into 销售记录 (单号,客户编号,客户名称,业务员,总额,已收,日期,说明) " _
                                        & " values ( '" & Replace(Trim(OrderID.Text), "'", "''") & "','" & Replace(Trim(CmbGuestID.Text), "'", "''") & "'" _
                                          & ",'" & Replace(Trim(GuestName.Text), "'", "''") & "','" & Replace(Trim(CmbDutyMan.Text), "'", "''") & "'" _
                                           & "," & Val(AllCount.Text) & "," & Val(AlreadyGet.Text) & ",'" & Trim(DTHappen.Text) & "'" _
                                           & ",'" & Replace(Trim(Explain.Text), "'", "''") & "')") Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加销售记录成功！", MsgBoxStyle.Information, "提示")
                Mainfrm.ToolMenuReFresh.PerformClick()
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False

            End If
        Else
            ' An unchanged number is allowed in edit mode; the duplicate check only runs when the
            ' user typed a different number.
            If Trim(OrderID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 单号 from 销售记录 where 单号='" & Replace(Trim(OrderID.Text), "'", "''") & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If

            Call SaveMaterial()
            ' The WHERE clause uses KeyString, so renaming the order number updates the existing
            ' row; success requires at least one affected row.
            If OperatData.UpdateRecords("Update  销售记录 Set 单号='" & Replace(Trim(OrderID.Text), "'", "''") _
                                    & "',客户编号='" & Replace(Trim(CmbGuestID.Text), "'", "''") & "'" _
                                    & ",客户名称='" & Replace(Trim(GuestName.Text), "'", "''") & "'" _
                                     & ",业务员='" & Replace(Trim(CmbDutyMan.Text), "'", "''") _
                                    & "',总额=" & Val(AllCount.Text) & ",已收=" & Val(AlreadyGet.Text) _
                                    & ",日期='" & Trim(DTHappen.Text) & "',说明='" & Replace(Trim(Explain.Text), "'", "''") _
                                     & "' Where 单号='" & Replace(KeyString, "'", "''") & "'") > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改销售信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub SaleEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the salesperson list from the employee table each time the form loads.
        Dim RecordD As OleDb.OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
        CmbDutyMan.Items.Clear()
        While RecordD.Read

            CmbDutyMan.Items.Add(RecordD("姓名"))

        End While
        RecordD.Close()

    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim BrowsePcModels As New HairdressingMaterialListForSelect
        BrowsePcModels.ShowDialog()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ' Removes the focused row, then recomputes the total from the remaining rows' amount
        ' column (index 4).
        ListView1.FocusedItem.Remove()
        Dim AllMaterialCount As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            AllMaterialCount += Val(ListView1.Items(i).SubItems(4).Text)
        Next
        ' Val reads the leading number of a label such as "8折" as 8; with a 100 subtotal the total
        ' becomes 100*8/10 = 80, while an empty or out-of-range label leaves the subtotal
        ' unchanged.
        If Val(LabDiscount.Text) + 0 > 0 And Val(LabDiscount.Text) + 0 < 10 Then
            AllCount.Text = AllMaterialCount * (Val(LabDiscount.Text) + 0) / 10
        Else
            AllCount.Text = AllMaterialCount
        End If
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Browse.PerformClick()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ' Context menu entry 1 is enabled only when a row is selected, so the remove
                ' handler has a row to act on.
                ContextMenuStrip1.Items(1).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
            End If

        End If
    End Sub

    Private Sub CmbGuestID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGuestID.SelectedIndexChanged
        ' The two bracketed entries are not real customer numbers, so only other values are looked
        ' up for a discount, which is kept only if it lies strictly between 0 and 10.
        If CmbGuestID.Text <> "[浏览....]" And CmbGuestID.Text <> "[临时客户]" Then
            Dim Temp As Single
            Temp = Val(OperatData.GetUniqueValue("select 折扣 from 会员信息 Where 客户编号='" & Replace(Trim(CmbGuestID.Text), "'", "''") & "'") & "")
            If Temp > 0 And Temp < 10 Then
                LabDiscount.Text = Temp & "折"
            Else
                LabDiscount.Text = ""
            End If
        Else
            LabDiscount.Text = ""
        End If
        If CmbGuestID.Text = "[浏览....]" Then
            Dim bb As New GuestListForSelect
            bb.ShowDialog()

        ElseIf CmbGuestID.Text = "[临时客户]" Then
            GuestName.Text = ""
        End If
        ' If the browse entry is still selected after the dialog closes, it is replaced with the
        ' other bracketed entry.
        If CmbGuestID.Text = "[浏览....]" Then
            CmbGuestID.Text = "[临时客户]"
        End If
        ' Recomputes the total from the item amounts using the discount label just set, the same
        ' way as the remove handler.
        Dim AllMaterialCount As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            AllMaterialCount += Val(ListView1.Items(i).SubItems(4).Text)
        Next
        If Val(LabDiscount.Text) + 0 > 0 And Val(LabDiscount.Text) + 0 < 10 Then
            AllCount.Text = AllMaterialCount * (Val(LabDiscount.Text) + 0) / 10
        Else
            AllCount.Text = AllMaterialCount
        End If
    End Sub
    ''' <summary>
    ''' Replaces all item lines: it deletes the rows filed under KeyString, then inserts one row per
    ''' list item under the current order number, so a renamed order keeps its items.
    ''' </summary>
    Public Sub SaveMaterial()
        OperatData.DeleteRecords("delete * from  销售记录材料 where 单号='" & Replace(Trim(KeyString), "'", "''") & "'")
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            ' List columns map as 0 item number, 1 name, 2 quantity, 3 unit price, 4 amount; each
            ' row gets the discount read from the label.
            OperatData.InsertRecords("Insert into 销售记录材料 (单号,材料编号,材料名称,数量,折扣,单价,金额) values " _
                                                  & "( '" & Replace(Trim(OrderID.Text), "'", "''") & "','" _
                                                  & Replace(Trim(ListView1.Items(i).SubItems(0).Text.ToString), "'", "''") _
                                                   & "','" & Replace(Trim(ListView1.Items(i).SubItems(1).Text.ToString), "'", "''") & "'," & Val(ListView1.Items(i).SubItems(2).Text.ToString) & "," & Val(LabDiscount.Text) & "," & Val(ListView1.Items(i).SubItems(3).Text.ToString) _
                                                  & "," & Val(ListView1.Items(i).SubItems(4).Text.ToString) & ")")

        Next

    End Sub


End Class
