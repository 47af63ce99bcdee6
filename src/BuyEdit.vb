' Edits one purchase order (an order-number header plus material lines held in ListView1) for
' either a new or an existing record, writing it through the shared Operation object. Loading
' fills the staff combo; the context menu and browse dialogs add or remove lines, and the totals
' are recomputed from column 4 of every line. Saving first checks the order number is unique, then
' rewrites all detail rows before inserting or updating the header row.
Imports Wuming
Imports System.Data.OleDb
Imports System.Object
Public Class BuyEdit
    ''' <summary>
    ''' True selects the insert path on save; False selects the update path.
    ''' </summary>
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Order number the record was opened with; it keys the header update and the detail-row
    ''' deletion, so it must be the old value even if OrderID is edited.
    ''' </summary>
    Public KeyString As String = ""
    Dim OperatData As New Operation(Access.Connection.Connect)

    Private Function SqlText(ByVal Value As String) As String
        ' Doubles single quotes so text can sit inside a quoted SQL literal, e.g. O'Neil becomes
        ' O''Neil.
        Return Replace(Value, "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(OrderID.Text) = "" Then
            MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
            OrderID.Focus()
            Exit Sub
        End If
        If IsAddRecord = True Then
            ' Appending "" turns a missing lookup result into an empty string, so the match fails
            ' and the insert proceeds.
            If OperatData.GetUniqueValue("select 单号 from 采购记录 where 单号='" & SqlText(Trim(OrderID.Text)) & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            ' Detail rows are written before the header insert, so they are already stored even if
            ' that insert then fails.
            Call SaveMaterial()
            If OperatData.InsertRecords("insert into 采购记录 (单号,供应商编号,供应商名称,导购员,总额,已付,日期,说明 ) " & _
                    " values ( '" & SqlText(Trim(OrderID.Text)) & "','" & SqlText(Trim(CmbProviderID.Text)) & "','" & SqlText(Trim(ProviderName.Text)) & "','" & _
                    SqlText(Trim(CmbDutyMan.Text)) & "'," & Val(AllCount.Text) & "," & Val(AlreadyGet.Text) & _
                    ",'" + SqlText(Trim(DTHappen.Text)) + "','" & SqlText(Trim(Explain.Text)) & "')") Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加采购记录成功！", MsgBoxStyle.Information, "提示")
                Mainfrm.ToolMenuReFresh.PerformClick()
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        Else
            ' In edit mode the duplicate check runs only when the order number was changed;
            ' keeping the same number must not clash with the record itself.
            If Trim(OrderID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 单号 from 采购记录 where 单号='" & SqlText(Trim(OrderID.Text)) & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            Call SaveMaterial()
            ' The Where clause uses the old KeyString, so the order number can be renamed; success
            ' needs at least one affected row.
            If OperatData.UpdateRecords("Update  采购记录 Set 单号='" & SqlText(Trim(OrderID.Text)) & "',供应商编号='" & SqlText(Trim(CmbProviderID.Text)) & _
            "',供应商名称='" & SqlText(Trim(ProviderName.Text)) & "',导购员='" & SqlText(Trim(CmbDutyMan.Text)) & "',总额=" & Val(AllCount.Text) & _
            ",已付=" & Val(AlreadyGet.Text) & _
            ",日期='" & SqlText(Trim(DTHappen.Text)) & "',说明='" & SqlText(Trim(Explain.Text)) & "' Where 单号='" & SqlText(KeyString) & "'") > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改采购信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If

    End Sub

    Private Sub BuyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyDataReader As OleDbDataReader
        MyDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
        CmbDutyMan.Items.Clear()
        Do While MyDataReader.Read = True
            CmbDutyMan.Items.Add(MyDataReader("姓名"))
        Loop
        MyDataReader.Close()
    End Sub
    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim frm As New BuyMaterialListForSelect()
        frm.ShowDialog()

    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim Sum As Double
        Dim i As Integer
        ' Menu item 1 is enabled only when a row is selected, so a focused item is expected here.
        ListView1.FocusedItem.Remove()
        Sum = 0
        For i = 0 To ListView1.Items.Count - 1
            ' Column 4 holds each line's amount; Val gives 0 for non-numeric text.
            Sum = Sum + Val(ListView1.Items(i).SubItems(4).Text)
        Next
        AllCount.Text = Sum
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Browse.PerformClick()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ' Item 1 is the delete entry handled above.
                ContextMenuStrip1.Items(1).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
            End If
        End If
    End Sub

    Private Sub CmbGuestID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbProviderID.SelectedIndexChanged
        Dim Sum As Double
        Dim i As Integer
        ' The browse entry opens the provider picker; if the combo still shows it afterwards, it
        ' falls back to the temporary-provider entry.
        If CmbProviderID.Text = "[浏览....]" Then
            Dim ProviderList As New BuyMaterialProviderForSelect()
            ProviderList.ShowDialog()
        Else
            If CmbProviderID.Text = "[临时供应商]" Then
                ProviderName.Text = ""
            End If
        End If
        If CmbProviderID.Text = "[浏览....]" Then
            CmbProviderID.Text = "[临时供应商]"
        End If
        Sum = 0
        For i = 0 To ListView1.Items.Count - 1
            Sum = Sum + Val(ListView1.Items(i).SubItems(4).Text)
        Next
        ' A discount strictly between 0 and 10 is read as tenths, e.g. lines summing 200 with
        ' discount 8 give 200 * 8 / 10 = 160; any other value leaves the sum unchanged.
        If Val(LabDiscount.Text) + 0 > 0 And Val(LabDiscount.Text) + 0 < 10 Then
            AllCount.Text = Sum * (Val(LabDiscount.Text) + 0) / 10
        Else
            AllCount.Text = Sum
        End If

    End Sub
    Sub SaveMaterial()
        Dim I As Integer
        ' Removes every detail row under the old order number, then reinserts each ListView row
        ' under the current one, so a renamed order keeps its lines.
        OperatData.DeleteRecords("delete * from  采购配件材料 where 单号='" & SqlText(Trim(KeyString)) & "'")
        For I = 0 To ListView1.Items.Count - 1
            ' Columns 0 to 4 map to code, name, quantity, unit price and amount; numeric columns
            ' go through Val unquoted.
            OperatData.InsertRecords("Insert into 采购配件材料 (单号,材料编号,材料名称,数量,单价,金额) values ( '" & SqlText(Trim(OrderID.Text)) & "','" & SqlText(Trim(ListView1.Items(I).SubItems(0).Text.ToString)) & "','" & SqlText(Trim(ListView1.Items(I).SubItems(1).Text.ToString)) & "'," & Val(ListView1.Items(I).SubItems(2).Text.ToString) & "," & Val(ListView1.Items(I).SubItems(3).Text.ToString) & "," & Val(ListView1.Items(I).SubItems(4).Text.ToString) & ")")
        Next
    End Sub
End Class
