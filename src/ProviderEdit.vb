''' <summary>
''' A form that adds or edits one supplier row in 供应商信息. On load it fills the type combo box from
''' 供应商类型. Button2 rejects a blank or duplicate ID, then runs an INSERT or an UPDATE built from the
''' trimmed text boxes. IsAddRecord picks the mode, and KeyString supplies the row's current ID in
''' edit mode. On success it refreshes the main form, closes, and disables the main form's delete
''' and edit buttons.
''' </summary>
Public Class ProviderEdit
    ''' <summary>
    ''' True inserts a new row; False updates the row whose ID equals KeyString.
    ''' </summary>
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' The ID the row had before editing. It is used in the WHERE clause, so the ID field itself
    ''' can be changed.
    ''' </summary>
    Public KeyString As String = ""
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside '...' in the SQL text; for example, a'b
    ''' becomes a''b.
    ''' </summary>
    Private Function Quote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Trim makes a whitespace-only ID count as blank.
        If Trim(ProviderID.Text) = "" Then
            MsgBox("编号不能为空！", MsgBoxStyle.Information, "提示")
            ProviderID.Focus()
            Return
        End If


        If IsAddRecord = True Then

            ' Appending "" turns a null lookup result into an empty string. Since the ID is
            ' non-empty here, only an existing ID matches.
            If OperatData.GetUniqueValue("select 供应商编号 from 供应商信息 where 供应商编号='" & Quote(Trim(ProviderID.Text)) & "'") & "" = Trim(ProviderID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                ProviderID.Focus()
                Return
            End If

            ' The fifteen values below must stay in the same order as this column list.
            If OperatData.InsertRecords("insert into 供应商信息 (供应商编号,供应商名称,供应商类型,联系人,电话,传真,邮编,Email,网址,税号,银行帐号,开户行,所属地区,地址,备注) " & _
                                 " values ( '" & Quote(Trim(ProviderID.Text)) & "','" & _
                                  Quote(Trim(ProviderName.Text)) & "','" & _
                                  Quote(Trim(CmbProviderType.Text)) & "','" & _
                                  Quote(Trim(ConnectMan.Text)) & "','" & _
                                  Quote(Trim(Phone.Text)) & "','" & _
                                  Quote(Trim(Fax.Text)) & "','" & _
                                  Quote(Trim(PostCode.Text)) & "','" & _
                                  Quote(Trim(Email.Text)) & "','" & _
                                  Quote(Trim(NetAddress.Text)) & "','" & _
                                  Quote(Trim(TaxLaw.Text)) & "','" & _
                                  Quote(Trim(BankID.Text)) & "','" & _
                                  Quote(Trim(OpenBank.Text)) & "','" & _
                                  Quote(Trim(BelongTo.Text)) & "','" & _
                                  Quote(Trim(Address.Text)) & "','" & _
                                  Quote(Trim(Explain.Text)) & "')") = True Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加供应商信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        Else
            ' The lookup is skipped when the ID is unchanged; otherwise the row being edited would
            ' find itself and be rejected as a duplicate.
            If Trim(ProviderID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 供应商编号 from 供应商信息 where 供应商编号='" & Quote(Trim(ProviderID.Text)) & "'") & "" = Trim(ProviderID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                ProviderID.Focus()
                Return
            End If
            ' Success needs at least one affected row. If KeyString no longer matches any row,
            ' nothing is updated and no message appears.
            If OperatData.UpdateRecords("update 供应商信息 set 供应商编号='" & Quote(Trim(ProviderID.Text)) & "',供应商名称='" & _
                                        Quote(Trim(ProviderName.Text)) & "',供应商类型='" & _
                                  Quote(Trim(CmbProviderType.Text)) & "',联系人='" & _
                                  Quote(Trim(ConnectMan.Text)) & "',电话='" & _
                                  Quote(Trim(Phone.Text)) & "',传真='" & _
                                  Quote(Trim(Fax.Text)) & "',邮编='" & _
                                  Quote(Trim(PostCode.Text)) & "',Email='" & _
                                  Quote(Trim(Email.Text)) & "',网址='" & _
                                  Quote(Trim(NetAddress.Text)) & "',税号='" & _
                                  Quote(Trim(TaxLaw.Text)) & "',银行帐号='" & _
                                  Quote(Trim(BankID.Text)) & "',开户行='" & _
                                  Quote(Trim(OpenBank.Text)) & "',所属地区='" & _
                                  Quote(Trim(BelongTo.Text)) & "',地址='" & _
                                  Quote(Trim(Address.Text)) & "',备注='" & _
                                  Quote(Trim(Explain.Text)) & "' Where 供应商编号='" & Quote(KeyString) & "'") > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改供应商信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub ProviderEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first keeps items from doubling if the form loads again. The reader is closed
        ' after the loop to release it.
        Dim MyReader As OleDb.OleDbDataReader = OperatData.GetRecords("select 名称 from 供应商类型 ")
        CmbProviderType.Items.Clear()
        While MyReader.Read
            CmbProviderType.Items.Add(MyReader.Item("名称"))
        End While
        MyReader.Close()
    End Sub

End Class
