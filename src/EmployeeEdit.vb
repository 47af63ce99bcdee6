Imports Wuming
''' <summary>
''' Form that either adds a new employee row to 员工档案 or rewrites an existing one, chosen by
''' IsAddRecord, after checking the name is non-empty and not taken.
''' </summary>
Public Class EmployeeEdit
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' For edits, callers must set this to the record's current name and clear IsAddRecord.
    ''' </summary>
    Public KeyString As String = ""
    ''' <summary>
    ''' One Operation instance built on Access.Connection.Connect serves every lookup, insert and
    ''' update in this form.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    '转义SQL字符串中的单引号
    Private Function SqlText(ByVal value As String) As String
        ' Doubling quotes keeps text inside the SQL literal, so O'Neil becomes O''Neil.
        Return Replace(value, "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '检查姓名不能为空
        If Trim(EmployeeName.Text) = "" Then
            ' A name of only spaces trims to empty and is rejected here, and the form stays open
            ' for correction.
            MsgBox("姓名不能为空！", MsgBoxStyle.Information, "提示")
            EmployeeName.Focus()
            Exit Sub
        End If
        If IsAddRecord Then  '添加记录

            '检查姓名是否已经存在
            If OperatData.GetUniqueValue("select 姓名 from 员工档案 where 姓名='" & SqlText(Trim(EmployeeName.Text)) & "'") & "" = Trim(EmployeeName.Text) Then
                ' Reached when the lookup returned the typed name; appending "" above turns a
                ' Nothing result into empty text, which can never equal the non-empty name.
                MsgBox("姓名已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                EmployeeName.Focus()
                Exit Sub
            End If

            ' Every field is trimmed and quote-escaped, so the stored name matches the trimmed
            ' text the duplicate check compared against.
            If OperatData.InsertRecords("insert into 员工档案 (姓名,性别,电话,手机,身份证,地址,说明) values ( '" & _
                                        SqlText(Trim(EmployeeName.Text)) & "','" & SqlText(Trim(Sex.Text)) & "','" & SqlText(Trim(Phone.Text)) & "','" & _
                                        SqlText(Trim(MovePhone.Text)) & "','" & SqlText(Trim(IDCard.Text)) & "','" & SqlText(Trim(Address.Text)) & "','" & _
                                        SqlText(Trim(Explain.Text)) & "')") Then
                ' The main form's list is refreshed before this form closes so the new row appears
                ' there.
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加员工档案成功！", MsgBoxStyle.Information, "添加记录")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        Else  '修改记录
            '检查姓名是否已经存在
            If Trim(EmployeeName.Text) <> (Trim(KeyString)) And OperatData.GetUniqueValue("select 姓名 from 员工档案 where 姓名='" & SqlText(Trim(EmployeeName.Text)) & "'") & "" = Trim(EmployeeName.Text) Then
                ' Renaming to another employee's existing name is rejected; when the name equals
                ' KeyString, e.g. both "Li", the first test is false, so saving the unchanged
                ' record never flags its own name.
                MsgBox("姓名已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                EmployeeName.Focus()
                Exit Sub
            End If
            ' KeyString is the stored name before editing, so a renamed employee's row is still
            ' found by its old name.
            If OperatData.UpdateRecords("update 员工档案 set 姓名='" & SqlText(Trim(EmployeeName.Text)) & "',性别='" & SqlText(Trim(Sex.Text)) & "',电话='" & _
                SqlText(Trim(Phone.Text)) & "',手机='" & SqlText(Trim(MovePhone.Text)) & "',身份证='" & SqlText(Trim(IDCard.Text)) & "',地址='" & _
                SqlText(Trim(Address.Text)) & "',说明='" & SqlText(Trim(Explain.Text)) & "' Where 姓名='" & SqlText(KeyString) & "'") Then
                ' As on the add path, the main form's list is refreshed before this form closes.
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改员工档案成功！", MsgBoxStyle.Information, "添加记录")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub
End Class
