' Edits one hairdressing order. The form holds the order header, a list of service items
' (ListView1) and a list of materials (ListView2), with a service subtotal, a material subtotal
' and a grand total. Picker dialogs are opened for services, materials, members and guests. Each
' delete, member change or refresh recomputes subtotals from the list rows and the discount label,
' and sets AllCount to service plus material plus other expenses. On save, IsAddRecord chooses
' between inserting and updating the 美容记录 row, after SaveMaterial and SaveObj rewrite the line
' tables. All SQL is built by concatenation: text goes through EscapeSql and numbers through Val.
Imports System.Data.OleDb
Imports System.Math

Public Class HairdressingOrderEdit
    ''' <summary>
    ''' Chooses the branch in ButSave: True inserts a new order, False updates the row whose 单号
    ''' equals KeyString.
    ''' </summary>
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' The order number the form was opened with. Updates match on it, and SaveMaterial and SaveObj
    ''' delete old line rows by it, so a renamed order's lines are rewritten under the new number.
    ''' </summary>
    Public KeyString As String = ""
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub BrowseMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseMaterial.Click
        Dim material As New HairdressingOrderMaterialListForSelect
        material.ShowDialog()
    End Sub

    ''' <summary>
    ''' The context-menu entry reuses the button's handler, so both paths open the same material
    ''' picker.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        BrowseMaterial.PerformClick()
    End Sub

    ''' <summary>
    ''' Removes the focused material row, then rebuilds the material subtotal from column 4 (amount)
    ''' of every remaining row.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        If ListView2.SelectedItems.Count > 0 Then
            ListView2.FocusedItem.Remove()
        Else
            MsgBox("请选择要删除目标选项！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim temp As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView2.Items.Count - 1
            temp = temp + Val(ListView2.Items(i).SubItems(4).Text)
        Next
        ' A discount strictly between 0 and 10 is read in tenths. A sum of 200 with discount 8
        ' gives 200 * 8 / 10 = 160. A discount of 0, empty text or 10 and above leaves the sum
        ' undiscounted.
        If Val(Me.LabDiscount.Text) + 0 > 0 And Val(Me.LabDiscount.Text) + 0 < 10 Then
            Me.MaterialMoneyCount.Text = temp * (Val(Me.LabDiscount.Text) + 0) / 10
        Else
            Me.MaterialMoneyCount.Text = temp
        End If
        Me.AllCount.Text = Val(ObjMoneyCount.Text) + Val(MaterialMoneyCount.Text) + Val(Me.OtherExpenses.Text)
    End Sub

    ''' <summary>
    ''' On right-click, the second context-menu entry (delete) is enabled only while a material row
    ''' is selected.
    ''' </summary>
    Private Sub ListView2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            If ListView2.SelectedItems.Count > 0 Then
                ContextMenuStrip2.Items(1).Enabled = True
            Else
                ContextMenuStrip2.Items(1).Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the material list: delete is offered only while a service row is selected.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items(1).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing the browse entry opens the member picker modally. Afterwards both subtotals are
    ''' recomputed, because the discount label may now hold a different value.
    ''' </summary>
    Private Sub MemberCard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemberCard.SelectedIndexChanged
        If Me.MemberCard.Text = "[浏览...]" Then
            Dim objEdit As New HairdressingOrderMemberForSelect
            objEdit.ShowDialog()
        End If
        '判断材料折扣
        Dim temp As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView2.Items.Count - 1
            temp = temp + Val(ListView2.Items(i).SubItems(4).Text)
        Next
        If Val(Me.LabDiscount.Text) + 0 > 0 And Val(Me.LabDiscount.Text) + 0 < 10 Then
            Me.MaterialMoneyCount.Text = temp * (Val(Me.LabDiscount.Text) + 0) / 10
        Else
            Me.MaterialMoneyCount.Text = temp
        End If

        ' Service rows whose billing method (column 4) is "赠送" add nothing. The others add column
        ' 3, the hour price; the subtotal uses that price alone, not multiplied by column 2.
        Dim objMonet As Double = 0
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(4).Text = "赠送" Then
                Continue For
            Else
                objMonet = objMonet + Val(ListView1.Items(i).SubItems(3).Text)
            End If
        Next
        If Val(Me.LabDiscount.Text) + 0 > 0 And Val(Me.LabDiscount.Text) + 0 < 10 Then
            Me.ObjMoneyCount.Text = objMonet * (Val(Me.LabDiscount.Text) + 0) / 10
        Else
            Me.ObjMoneyCount.Text = objMonet

        End If
        Me.AllCount.Text = Val(ObjMoneyCount.Text) + Val(MaterialMoneyCount.Text) + Val(Me.OtherExpenses.Text)
        ' If the combo still shows the browse entry after the dialog closes, it is replaced by the
        ' non-member entry, so the browse text is never saved as a card number.
        If Me.MemberCard.Text = "[浏览...]" Then
            Me.MemberCard.Text = "[非会员]"
        End If

    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        BrowseObj.PerformClick()
    End Sub

    Private Sub BrowseObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseObj.Click
        Dim objEdit As New HairdressingOrdersObjForSelect
        objEdit.ShowDialog()
    End Sub

    ''' <summary>
    ''' Removes the focused service row and rebuilds the service subtotal. Unlike
    ''' MemberCard_SelectedIndexChanged, this compares the trimmed billing method.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.FocusedItem.Remove()
        Else
            MsgBox("请选择要删除目标选项！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim temp As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            If Trim(ListView1.Items(i).SubItems(4).Text) = "赠送" Then
                Continue For
            Else
                temp = temp + Val(ListView1.Items(i).SubItems(3).Text)
            End If
        Next
        If Val(Me.LabDiscount.Text) + 0 > 0 And Val(Me.LabDiscount.Text) + 0 < 10 Then
            Me.ObjMoneyCount.Text = temp * (Val(Me.LabDiscount.Text) + 0) / 10
        Else
            Me.ObjMoneyCount.Text = temp
        End If
        Me.AllCount.Text = Val(ObjMoneyCount.Text) + Val(MaterialMoneyCount.Text) + Val(Me.OtherExpenses.Text)
    End Sub

    ''' <summary>
    ''' Fills the three staff combos with every 姓名 in 员工档案, then disables the timer, so the lists
    ''' load once for each time the timer is enabled. The combos are cleared first, so a repeat load
    ''' does not duplicate names.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim tempRecord As OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
        Me.AcceptOrderMan.Items.Clear()
        Me.MainFix.Items.Clear()
        Me.CmbComputMan.Items.Clear()
        Do While tempRecord.Read
            Me.AcceptOrderMan.Items.Add(tempRecord("姓名"))
            Me.MainFix.Items.Add(tempRecord("姓名"))
            Me.CmbComputMan.Items.Add(tempRecord("姓名"))
        Loop
        tempRecord.Close()
        Me.Timer1.Enabled = False

    End Sub

    Private Sub ButSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSave.Click
        Try
            ' Any exception in this date comparison is swallowed and the save continues. A new
            ' order has no row yet, so only a stored order can be out.
            If Not IsAddRecord AndAlso OperatData.GetUniqueValue("Select 出厂时间 from 美容记录 Where 单号='" & EscapeSql(KeyString) & "'") >= OperatData.GetUniqueValue("Select 进厂时间 from 美容记录 Where 单号='" & EscapeSql(KeyString) & "'") Then
                MsgBox("车辆已经出厂 ,不能再修改信息 ！", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
        Catch ex As Exception

        End Try


        ' An empty or all-blank order number is rejected before any database write.
        If Trim(Me.OrderID.Text) = "" Then
            MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
            Me.OrderID.Focus()
            Exit Sub
        End If
        If IsAddRecord Then


            ' GetUniqueValue & "" turns the result into a string. An existing row is detected when
            ' that string equals the trimmed order number entered.
            If OperatData.GetUniqueValue("select 单号 from 美容记录 where 单号='" & EscapeSql(Trim(Me.OrderID.Text)) & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            Else
                ' Material and service rows are written only once the order-number checks passed.
                SaveMaterial()
                SaveObj()
                ' Text fields are quoted and escaped; 卡余额, 其它费用, 总计 and 已收 are unquoted numbers
                ' from Val, so non-numeric text is stored as 0. On success the main list is
                ' refreshed, the form closes, and the main form's delete and edit buttons are
                ' disabled.
                If OperatData.InsertRecords("insert into 美容记录 (单号,会员卡号,卡余额,卡类型,车牌号,车型,客户编号,客户名称,电话,车架,引擎,接单员,进厂时间,出厂时间,主修,其它费用,结算员,总计,已收,说明)  values ( '" & EscapeSql(Trim(OrderID.Text)) & "','" & EscapeSql(Trim(Me.MemberCard.Text)) & "'," & Val(SurplusValue.Text) & ",'" & EscapeSql(Trim(CardType.Text)) & "','" & EscapeSql(Trim(CarID.Text)) & "','" & EscapeSql(Trim(CarType.Text)) & "','" & EscapeSql(Trim(CmbGuestID.Text)) & "','" & EscapeSql(Trim(GuestName.Text)) & "','" & EscapeSql(Trim(Phone.Text)) & "','" & EscapeSql(Trim(CarPosition.Text)) & "','" & EscapeSql(Trim(CarEngine.Text)) & "','" & EscapeSql(Trim(AcceptOrderMan.Text)) & "','" & EscapeSql(Trim(DTInFactory.Text)) & "','" & EscapeSql(Trim(DTOutFactory.Text)) & "','" & EscapeSql(Trim(MainFix.Text)) & "'," & Val(OtherExpenses.Text) & ",'" & EscapeSql(Trim(CmbComputMan.Text)) & "'," & Val(AllCount.Text) & "," & Val(AlreadyGetMoney.Text) & ",'" & EscapeSql(Trim(Explain.Text)) & "')") Then
                    Mainfrm.ToolMenuReFresh.PerformClick()
                    MsgBox("添加美容记录成功！", MsgBoxStyle.Information, "提示")
                    Me.Close()
                    Mainfrm.ToolDel.Enabled = False
                    Mainfrm.ToolEdit.Enabled = False
                End If

            End If
        Else

            ' In edit mode the duplicate check runs only when the number was changed. Keeping the
            ' order's own number never matches itself as a clash.
            If Trim(Me.OrderID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 单号 from 美容记录 where 单号='" & EscapeSql(Trim(Me.OrderID.Text)) & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            Else
                SaveMaterial()
                SaveObj()
                ' The WHERE uses KeyString, not the new number, so a renamed order updates its
                ' original row. Success is judged by a positive affected-row count.
                If OperatData.UpdateRecords("Update 美容记录 Set 单号='" & EscapeSql(Trim(Me.OrderID.Text)) & "',会员卡号='" & EscapeSql(Trim(Me.MemberCard.Text)) & "',卡余额=" & Val(SurplusValue.Text) & ",卡类型='" & EscapeSql(Trim(CardType.Text)) & "',车牌号='" & EscapeSql(Trim(Me.CarID.Text)) & "',车型='" & EscapeSql(Trim(Me.CarType.Text)) & "',客户编号='" & EscapeSql(Trim(CmbGuestID.Text)) & "',客户名称='" & EscapeSql(Trim(GuestName.Text)) & "',电话='" & EscapeSql(Trim(Phone.Text)) & "',车架='" & EscapeSql(Trim(CarPosition.Text)) & "',引擎='" & EscapeSql(Trim(Me.CarEngine.Text)) & "',接单员='" & EscapeSql(Trim(AcceptOrderMan.Text)) & "',进厂时间='" & EscapeSql(Trim(DTInFactory.Text)) & "',出厂时间='" & EscapeSql(Trim(DTOutFactory.Text)) & "',主修='" & EscapeSql(Trim(MainFix.Text)) & "',其它费用=" & Val(OtherExpenses.Text) & ",结算员='" & EscapeSql(Trim(CmbComputMan.Text)) & "',总计=" & Val(AllCount.Text) & ",已收=" & Val(AlreadyGetMoney.Text) & ",说明='" & EscapeSql(Trim(Explain.Text)) & "' Where 单号='" & EscapeSql(KeyString) & "'") > 0 Then
                    Mainfrm.ToolMenuReFresh.PerformClick()
                    MsgBox("修改美容记录成功！", MsgBoxStyle.Information, "提示")
                    Me.Close()
                    Mainfrm.ToolDel.Enabled = False
                    Mainfrm.ToolEdit.Enabled = False
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the guest picker for the browse entry. If the combo still shows that entry afterwards,
    ''' it is cleared.
    ''' </summary>
    Private Sub CmbGuestID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGuestID.SelectedIndexChanged
        If CmbGuestID.Text = "[浏览...]" Then
            Dim objEdit As New HairdressingOrderGuestForSelect
            objEdit.ShowDialog()
        End If
        If CmbGuestID.Text = "[浏览...]" Then
            CmbGuestID.Text = ""
        End If

    End Sub

    Private Sub HairdressingOrderEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DTOutFactory.Value = New Date(1900, 1, 1)
    End Sub
    ''' <summary>
    ''' Deletes the material rows stored under KeyString, then inserts one row per list row under
    ''' the current order number. Columns 0–4 map to code, name, quantity, unit price and amount.
    ''' The amount is stored undiscounted, and the current discount label is stored alongside each
    ''' row.
    ''' </summary>
    Public Sub SaveMaterial()
        OperatData.DeleteRecords("delete * from  美容记录材料 where 单号='" & EscapeSql(Trim(KeyString)) & "'")

        Dim i As Integer = 0
        For i = 0 To ListView2.Items.Count - 1
            OperatData.InsertRecords("Insert into 美容记录材料 (单号,材料编号,材料名称,数量,折扣,单价,金额) values ( '" & EscapeSql(Trim(OrderID.Text)) & "','" & EscapeSql(Trim(ListView2.Items(i).SubItems(0).Text.ToString)) & "','" & EscapeSql(Trim(ListView2.Items(i).SubItems(1).Text.ToString)) & "'," & Val(ListView2.Items(i).SubItems(2).Text.ToString) & "," & Val(LabDiscount.Text) & "," & Val(ListView2.Items(i).SubItems(3).Text.ToString) & "," & Val(ListView2.Items(i).SubItems(4).Text.ToString) & ")")
        Next

    End Sub
    ''' <summary>
    ''' Same delete-then-insert pattern for service rows. Columns 0–4 map to code, name, hours, hour
    ''' price and billing method, and each row also gets the current discount.
    ''' </summary>
    Public Sub SaveObj()
        OperatData.DeleteRecords("delete * from  美容记录项目 where 单号='" & EscapeSql(Trim(KeyString)) & "'")

        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            OperatData.InsertRecords("Insert into 美容记录项目 (单号,项目编号,项目名称,工时,工时价,折扣,计费方式) values ( '" & EscapeSql(Trim(OrderID.Text)) & "','" & EscapeSql(Trim(ListView1.Items(i).SubItems(0).Text.ToString)) & "','" & EscapeSql(Trim(ListView1.Items(i).SubItems(1).Text.ToString)) & "','" & EscapeSql(Trim(ListView1.Items(i).SubItems(2).Text.ToString)) & "'," & Val(ListView1.Items(i).SubItems(3).Text.ToString) & "," & Val(LabDiscount.Text) & ",'" & EscapeSql(Trim(ListView1.Items(i).SubItems(4).Text.ToString)) & "')")
        Next
    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Recomputes the service subtotal and the grand total with the same gift and discount rules as
    ''' the delete handler, without touching the material subtotal.
    ''' </summary>
    Public Sub FrashObjValue()
        Dim objMonet As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            If Trim(ListView1.Items(i).SubItems(4).Text) = "赠送" Then
                Continue For
            Else
                objMonet = objMonet + Val(ListView1.Items(i).SubItems(3).Text)
            End If
        Next
        If Val(Me.LabDiscount.Text) + 0 > 0 And Val(Me.LabDiscount.Text) + 0 < 10 Then
            Me.ObjMoneyCount.Text = objMonet * (Val(Me.LabDiscount.Text) + 0) / 10
        Else
            Me.ObjMoneyCount.Text = objMonet
        End If
        Me.AllCount.Text = Val(ObjMoneyCount.Text) + Val(MaterialMoneyCount.Text) + Val(Me.OtherExpenses.Text)
    End Sub
    ''' <summary>
    ''' Recomputes the material subtotal from the amount column, applies the discount, and refreshes
    ''' the grand total; the service subtotal is left as it is.
    ''' </summary>
    Public Sub FrashMaterialValue()
        Dim temp As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView2.Items.Count - 1

            temp = temp + Val(ListView2.Items(i).SubItems(4).Text)

        Next
        If Val(Me.LabDiscount.Text) + 0 > 0 And Val(Me.LabDiscount.Text) + 0 < 10 Then
            Me.MaterialMoneyCount.Text = temp * (Val(Me.LabDiscount.Text) + 0) / 10
        Else
            Me.MaterialMoneyCount.Text = temp
        End If
        Me.AllCount.Text = Val(ObjMoneyCount.Text) + Val(MaterialMoneyCount.Text) + Val(Me.OtherExpenses.Text)
    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Only the grand total changes here: the subtotals are read back from their labels, not
    ''' rebuilt from the lists.
    ''' </summary>
    Private Sub OtherExpenses_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherExpenses.TextChanged
        Me.AllCount.Text = Val(ObjMoneyCount.Text) + Val(MaterialMoneyCount.Text) + Val(Me.OtherExpenses.Text)
    End Sub


End Class
