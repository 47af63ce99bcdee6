''' <summary>
''' Adds or edits one row of the 会员类型 table: IsAddRecord chooses insert or update, and for an edit
''' KeyString must already hold the row's current name, which the update matches on. After a save it
''' clicks the main form's refresh, closes, and disables the main form's delete and edit tools.
''' </summary>
Public Class MemberTypeEdit
    Public IsAddRecord As Boolean = True
    Public KeyString As String = ""
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Function SqlQuote(ByVal value As String) As String
        ' Doubles single quotes so text can sit inside a quoted SQL literal, e.g. O'Neil becomes
        ' O''Neil; appending "" turns Nothing into an empty string.
        Return Replace(value & "", "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(TypeName.Text) = "" Then
            MsgBox("名称不能为空！", MsgBoxStyle.Information, "提示")
            TypeName.Focus()
            Exit Sub
        End If
        If IsAddRecord = True Then
            ' Appending "" makes a missing row compare as empty, so the match holds only when the
            ' trimmed name already exists.
            If OperatData.GetUniqueValue("select 名称 from 会员类型 where 名称='" & SqlQuote(Trim(TypeName.Text)) & "'") & "" = Trim(TypeName.Text) Then
                MsgBox("名称已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                TypeName.Focus()
                Exit Sub
            End If
            If OperatData.InsertRecords("insert into 会员类型 (名称,说明) " & " values ( '" & SqlQuote(Trim(TypeName.Text)) & "','" & SqlQuote(Trim(Explain.Text)) & "')") Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加会员类型信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        Else
            ' An unchanged name (equal to KeyString) skips the duplicate check, so saving an edit
            ' under its own name is not rejected.
            If Not Trim(TypeName.Text) = Trim(KeyString) And OperatData.GetUniqueValue("select 名称 from 会员类型 where 名称='" & SqlQuote(Trim(TypeName.Text)) & "'") & "" = Trim(TypeName.Text) Then
                MsgBox("名称已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                TypeName.Focus()
                Exit Sub
            End If
            If OperatData.UpdateRecords("Update 会员类型 Set 名称='" & SqlQuote(Trim(TypeName.Text)) & "',说明='" & SqlQuote(Trim(Explain.Text)) & "' Where 名称='" & SqlQuote(KeyString) & "'") > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改会员类型信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub MemberTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
