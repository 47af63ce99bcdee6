''' <summary>
''' Adds or edits one row of the 车型 table from a name and description. Callers set IsAddRecord to
''' choose insert or update and, for edits, set KeyString to the row's current name. Button2 checks
''' that the trimmed name is non-empty and unused, saves it, refreshes the main form, closes, and
''' disables the main form's delete and edit tools.
''' </summary>
Public Class CarTypeEdit
    '添加记录标志变量
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Holds the stored name of the row being edited. The update's Where clause matches on it, so
    ''' it must be set before an edit is saved.
    ''' </summary>
    Public KeyString As String = ""
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(TypeName.Text) = "" Then
            MsgBox("名称不能为空！", MsgBoxStyle.Information, "提示")
            TypeName.Focus()
        Else
            If IsAddRecord = True Then
                ' Doubling single quotes keeps the name a valid SQL literal. A returned name equal
                ' to the input means the name is already taken.
                If OperatData.GetUniqueValue("select 名称 from 车型 where 名称='" & Replace(Trim(TypeName.Text), "'", "''") & "'") & "" = Trim(TypeName.Text) Then
                    MsgBox("名称已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                    TypeName.Focus()
                Else
                    If OperatData.InsertRecords("insert into 车型 (名称,说明) " & " values ( '" & Replace(Trim(TypeName.Text), "'", "''") & "','" & Replace(Trim(Explain.Text), "'", "''") & "')") = True Then
                        Mainfrm.ToolMenuReFresh.PerformClick()
                        MsgBox("添加车型信息成功！", MsgBoxStyle.Information, "提示")
                        Me.Close()
                        Mainfrm.ToolDel.Enabled = False
                        Mainfrm.ToolEdit.Enabled = False
                    End If
                End If
            Else
                ' When the name is unchanged, the duplicate error is skipped, so an edit can be
                ' saved under its own name.
                If Trim(TypeName.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 名称 from 车型 where 名称='" & Replace(Trim(TypeName.Text), "'", "''") & "'") & "" = Trim(TypeName.Text) Then
                    MsgBox("名称已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                    TypeName.Focus()
                Else
                    ' The save succeeds only if at least one row is affected. If KeyString matches
                    ' no row, the form stays open and shows no message.
                    If OperatData.UpdateRecords("Update  车型 Set 名称='" & Replace(Trim(TypeName.Text), "'", "''") & "',说明='" & Replace(Trim(Explain.Text), "'", "''") & "' Where 名称='" & Replace(KeyString, "'", "''") & "'") > 0 Then
                        Mainfrm.ToolMenuReFresh.PerformClick()
                        MsgBox("修改车型信息成功！", MsgBoxStyle.Information, "提示")
                        Me.Close()
                        Mainfrm.ToolDel.Enabled = False
                        Mainfrm.ToolEdit.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub CarTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
