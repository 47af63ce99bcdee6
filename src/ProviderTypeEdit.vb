''' <summary>
''' Add-or-edit form for a 供应商类型 record, keyed by its 名称. Saving rejects a blank or already-taken
''' name, then inserts the new row or, in edit mode, updates the row whose name equals KeyString. On
''' success it refreshes the owning list through Mainfrm, closes the form and disables delete and
''' edit.
''' </summary>
Public Class ProviderTypeEdit
    '添加记录标志变量
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' In edit mode, holds the stored name of the record being edited.
    ''' </summary>
    Public KeyString As String = ""
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(TypeName.Text) = "" Then
            MsgBox("名称不能为空！", MsgBoxStyle.Information, "提示")
            TypeName.Focus()
        ElseIf (IsAddRecord Or Trim(TypeName.Text) <> Trim(KeyString)) And OperatData.GetUniqueValue("select 名称 from 供应商类型 where 名称=?", Trim(TypeName.Text)) & "" = Trim(TypeName.Text) Then
            ' Editing without renaming skips the duplicate check.
            MsgBox("名称已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
            TypeName.Focus()
        ElseIf IsAddRecord Then
            ' InsertRecords is True only when a row was added. Otherwise the form stays open
            ' without a message.
            If OperatData.InsertRecords("insert into 供应商类型 (名称,说明) values (?,?)", Trim(TypeName.Text), Trim(Explain.Text)) = True Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加供应商类型信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        ElseIf OperatData.UpdateRecords("Update 供应商类型 Set 名称=?,说明=? Where 名称=?", Trim(TypeName.Text), Trim(Explain.Text), KeyString) > 0 Then
            Mainfrm.ToolMenuReFresh.PerformClick()
            MsgBox("修改供应商类型信息成功！", MsgBoxStyle.Information, "提示")
            Me.Close()
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub
End Class
