' A form for adding or editing one member row in 会员信息. On load it fills the car-type and card-type
' combo boxes from the 车型 and 会员类型 tables. Clicking Button2 requires a card number and rejects one
' already in use, then builds an INSERT or an UPDATE string from the trimmed field values.
' IsAddRecord chooses between the two. In edit mode, KeyString must hold the card number of the
' row being edited, because it is both the WHERE key and the exemption from the duplicate check.
Imports Wuming
Public Class MemberEdit
    Public IsAddRecord As Boolean = True
    Public KeyString As String = ""

    Private OperatData As New Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Doubles single quotes so text stays inside a quoted SQL literal, e.g. O'Brien becomes
    ''' O''Brien; appending "" turns Nothing into an empty string.
    ''' </summary>
    Private Function SafeSql(ByVal value As String) As String
        Return Replace(value & "", "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(MemberCard.Text) = "" Then
            MsgBox("卡号不能为空！", MsgBoxStyle.Information, "提示")
            MemberCard.Focus()
        Else
            If IsAddRecord Then
                ' Appending "" makes a missing row compare as an empty string, which can never
                ' equal the non-empty trimmed card number, so only a real match blocks the insert.
                If OperatData.GetUniqueValue("select 卡号 from 会员信息 where 卡号='" & SafeSql(Trim(MemberCard.Text)) & "'") & "" = Trim(MemberCard.Text) Then
                    MsgBox("此卡号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                    MemberCard.Focus()
                Else
                    ' Discount and balance are written unquoted through Val, so "12abc" is stored
                    ' as 12 and non-numeric text as 0.
                    If OperatData.InsertRecords("insert into 会员信息 (卡号,卡类型,客户编号,客户名称,发卡日期,身份证号,电话,地址,折扣,状态,卡余额,备注,车牌号,车型,司机)  values ( '" & _
                      SafeSql(Trim(MemberCard.Text)) & "','" & SafeSql(Trim(CmbCardType.Text)) & "','" & SafeSql(Trim(GuestID.Text)) & "','" & SafeSql(Trim(GuestName.Text)) & "','" & SafeSql(Trim(DTIssueCard.Text)) & _
                        "','" & SafeSql(Trim(IDCard.Text)) & "','" & SafeSql(Trim(Phone.Text)) & "','" & SafeSql(Trim(Address.Text)) & "'," & Val(Discount.Text) & ",'" & SafeSql(Trim(Appearance.Text)) & "'," & _
                        Val(SurplusValue.Text) & ",'" & SafeSql(Trim(Explain.Text)) & "','" & SafeSql(Trim(CarID.Text)) & "','" & SafeSql(Trim(CmbCarType.Text)) & "','" & SafeSql(Trim(DriverName.Text)) & _
                        "')") Then
                        ' The main form's list is refreshed before this form closes so the new row
                        ' shows at once.
                        Mainfrm.ToolMenuReFresh.PerformClick()
                        MsgBox("添加会员信息成功！", MsgBoxStyle.Information, "提示")
                        Me.Close()
                        Mainfrm.ToolDel.Enabled = False
                        Mainfrm.ToolEdit.Enabled = False
                    End If
                End If
            Else
                ' A clash counts only when the card number was changed from KeyString. Since And
                ' does not short-circuit, the lookup still runs when the number is unchanged, but
                ' its result is ignored.
                If Trim(MemberCard.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 卡号 from 会员信息 where 卡号='" & SafeSql(Trim(MemberCard.Text)) & "'") & "" = Trim(MemberCard.Text) Then
                    MsgBox("此卡号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                    MemberCard.Focus()
                Else
                    ' The SET clause uses the trimmed card number while the WHERE uses KeyString
                    ' untrimmed. Only a positive return closes the form; otherwise it stays open
                    ' with no message.
                    If OperatData.UpdateRecords("update 会员信息 set 卡号='" & SafeSql(Trim(MemberCard.Text)) & "', 卡类型='" & SafeSql(Trim(CmbCardType.Text)) & "', 客户编号='" & SafeSql(Trim(GuestID.Text)) & "', 客户名称='" & SafeSql(Trim(GuestName.Text)) & "', 发卡日期='" & SafeSql(Trim(DTIssueCard.Text)) & _
                        "', 身份证号='" & SafeSql(Trim(IDCard.Text)) & "', 电话='" & SafeSql(Trim(Phone.Text)) & "', 地址='" & SafeSql(Trim(Address.Text)) & "', 折扣=" & Val(Discount.Text) & ", 状态='" & SafeSql(Trim(Appearance.Text)) & "', 卡余额=" & Val(SurplusValue.Text) & ", 备注='" & SafeSql(Trim(Explain.Text)) & "', 车牌号='" & SafeSql(Trim(CarID.Text)) & "', 车型='" & SafeSql(Trim(CmbCarType.Text)) & "', 司机='" & SafeSql(Trim(DriverName.Text)) & "' Where 卡号='" & SafeSql(KeyString) & "'") > 0 Then
                        Mainfrm.ToolMenuReFresh.PerformClick()
                        MsgBox("修改会员信息成功！", MsgBoxStyle.Information, "提示")
                        Me.Close()
                        Mainfrm.ToolDel.Enabled = False
                        Mainfrm.ToolEdit.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub MemberEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each reader is closed before the next query opens one. The items are cleared first so a
        ' repeated load does not duplicate entries.
        Dim temp As Data.OleDb.OleDbDataReader = OperatData.GetRecords("select 名称 from 车型 ")
        CmbCarType.Items.Clear()
        While temp.Read
            CmbCarType.Items.Add(temp.Item("名称"))
        End While
        temp.Close()

        temp = OperatData.GetRecords("select 名称 from 会员类型 ")
        CmbCardType.Items.Clear()
        While temp.Read
            CmbCardType.Items.Add(temp.Item("名称"))
        End While
        temp.Close()
    End Sub
End Class
