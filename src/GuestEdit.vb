''' <summary>
''' Add-or-edit form for a 客户信息 record. The caller sets IsAddRecord, and KeyString when editing,
''' before the save button is used. Saving checks that the number is non-blank and not already
''' taken, then inserts or updates the eighteen form values in column order. On success it clicks
''' Mainfrm's current refresh item, closes the form and disables the toolbar's delete and edit. Load
''' fills the guest-type choices from 客户类型.
''' </summary>
Public Class GuestEdit
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' When IsAddRecord is False, the caller must set this to the existing record's 客户编号.
    ''' </summary>
    Public KeyString As String = ""
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(GuestID.Text) = "" Then
            MsgBox("编号不能为空！", MsgBoxStyle.Information, "提示")
            GuestID.Focus()
            Return
        End If
        ' When editing, the duplicate check is skipped if the number is unchanged.
        If (IsAddRecord Or Trim(GuestID.Text) <> Trim(KeyString)) And OperatData.GetUniqueValue("select 客户编号 from 客户信息 where 客户编号=?", Trim(GuestID.Text)) & "" = Trim(GuestID.Text) Then
            MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
            GuestID.Focus()
            Return
        End If
        ' The order must match both the insert's column list and the update's Set list.
        Dim Values() As Object = {Trim(GuestID.Text), Trim(GuestName.Text), Trim(CmbGuestType.Text), Trim(ConnectMan.Text), Trim(Phone.Text), _
            Trim(MovePhone.Text), Trim(Fax.Text), Trim(PostCode.Text), Trim(Email.Text), Trim(NetAddress.Text), Trim(TaxLaw.Text), Trim(BankID.Text), _
            Trim(OpenBank.Text), Trim(BelongTo.Text), Trim(Address.Text), Trim(Explain.Text), Trim(MemberID.Text), Trim(DTBrithday.Text)}
        If IsAddRecord = True Then
            ' InsertRecords is False when no row was added, and the form then stays open without a
            ' message.
            If OperatData.InsertRecords("insert into 客户信息 (客户编号,客户名称,客户类型,联系人,电话,手机,传真,邮编,Email,网址,税号,银行帐号,开户行,所属地区,地址,备注,卡号,生日) " & _
                                        "values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", Values) = True Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加客户信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                ' After the refresh the list has no selection, so delete and edit are switched
                ' off.
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        Else
            ' ReDim Preserve grows the array to 19 elements (0–18). The last one binds the Where's
            ' ? to the original number, so a changed 客户编号 is written while the old row is still
            ' found.
            ReDim Preserve Values(18)
            Values(18) = KeyString
            ' A count of 0, meaning no row or a failure, leaves the form open silently.
            If OperatData.UpdateRecords("update 客户信息 set 客户编号=?,客户名称=?,客户类型=?,联系人=?,电话=?,手机=?,传真=?,邮编=?,Email=?,网址=?," & _
                                            "税号=?,银行帐号=?,开户行=?,所属地区=?,地址=?,备注=?,卡号=?,生日=? Where 客户编号=?", Values) > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改客户信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub GuestEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyReader As OleDb.OleDbDataReader = OperatData.GetRecords("select 名称 from 客户类型 ")
        ' The choices are replaced on each load, so repeated loads don't duplicate them.
        CmbGuestType.Items.Clear()
        While MyReader.Read
            CmbGuestType.Items.Add(MyReader.Item("名称"))
        End While
        MyReader.Close()
    End Sub
End Class
