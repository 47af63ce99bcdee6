''' <summary>
''' Saves a customer type (name plus description) on confirm. IsAddRecord picks insert or update; in
''' edit mode KeyString is the stored name of the row to change, so the caller sets both before
''' showing the form. Names are checked against existing rows first, and single quotes are doubled
''' in every SQL literal. On success the main form is refreshed through its refresh menu item, this
''' form closes, and the main form's edit and delete tools are disabled.
''' </summary>
Public Class GuestType
    Public IsAddRecord As Boolean = True
    Public KeyString As String = ""
    Private OperatData As New Wuming.Operation(Connection.Connect)

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(TypeName.Text) = "" Then
            MsgBox("名称不能为空！", MsgBoxStyle.Information, "提示")
            TypeName.Focus()
        Else
            If IsAddRecord = True Then
                ' Appending "" turns a missing result into a string. A match with the trimmed
                ' input means the name is already taken.
                If OperatData.GetUniqueValue("select 名称 from 客户类型 where 名称='" & Replace(Trim(TypeName.Text), "'", "''") & "'") & "" = Trim(TypeName.Text) Then
                    MsgBox("名称已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                    TypeName.Focus()
                    Exit Sub
                End If
                If (OperatData.InsertRecords("insert into 客户类型 (名称,说明)  values ( '" & Replace(Trim(TypeName.Text), "'", "''") & "','" & Replace(Trim(Explain.Text), "'", "''") & "')")) Then
                    Mainfrm.ToolMenuReFresh.PerformClick()
                    MsgBox("添加客户类型信息成功！", MsgBoxStyle.Information, "提示")
                    Me.Close()
                    Mainfrm.ToolDel.Enabled = False
                    Mainfrm.ToolEdit.Enabled = False

                End If
            Else    '/*表示编辑记录。
                ' When editing, keeping the row's own name is allowed. The duplicate check runs
                ' only when the name differs from KeyString.
                If Trim(TypeName.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 名称 from 客户类型 where 名称='" & Replace(Trim(TypeName.Text), "'", "''") & "'") & "" = Trim(TypeName.Text) Then
                    MsgBox("名称已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                    TypeName.Focus()

                    Exit Sub
                End If
                ' Success requires at least one updated row; the row is matched on KeyString as
                ' given, untrimmed.
                If (OperatData.UpdateRecords("Update  客户类型 Set 名称='" & Replace(Trim(TypeName.Text), "'", "''") & "',说明='" & Replace(Trim(Explain.Text), "'", "''") & "' Where 名称='" & Replace(KeyString, "'", "''") & "'") > 0) Then
                    Mainfrm.ToolMenuReFresh.PerformClick()
                    MsgBox("修改客户类型信息成功！", MsgBoxStyle.Information, "提示")
                    Me.Close()
                    Mainfrm.ToolDel.Enabled = False
                    Mainfrm.ToolEdit.Enabled = False
                End If
            End If
        End If
    End Sub

End Class
