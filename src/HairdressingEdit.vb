''' <summary>
''' Adds or edits one row of the 美容项目 table. The caller sets IsAddRecord and, for an edit, sets
''' KeyString to the row's current 项目编号. Button2 then requires a non-empty ID and rejects an ID that
''' already exists. It writes the fields through OperatData, and on success refreshes the main
''' form's list and closes.
''' </summary>
Public Class HairdressingEdit
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Holds the original 项目编号 of the row being edited, so the UPDATE's Where clause still finds
    ''' that row when the user has typed a new ID.
    ''' </summary>
    Public KeyString As String = ""
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Function SqlText(ByVal value As String) As String
        ' Appending "" turns Nothing into empty text before each single quote is doubled, so
        ' O'Neil becomes O''Neil inside a SQL string literal.
        Return Replace(value & "", "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(ObjID.Text) = "" Then
            MsgBox("编号不能为空！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            ObjID.Focus()
            Exit Sub
        End If
        If IsAddRecord = True Then
            '检查编号是否存在 
            If OperatData.GetUniqueValue("select 项目编号 from 美容项目 where 项目编号='" & SqlText(Trim(ObjID.Text)) & "'") & "" = Trim(ObjID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
                ObjID.Focus()
                Exit Sub
            End If
            If OperatData.InsertRecords("insert into 美容项目 (项目编号,项目名称,工时,标准价,最低价,计费方式,保养周期,备注) " & _
                                  " values ( '" & SqlText(Trim(ObjID.Text)) & "','" & SqlText(Trim(ObjName.Text)) & "','" & SqlText(Trim(CmbJobTime.Text)) & "'," & _
                                   Val(StanderValue.Text) & "," & Val(MinValue.Text) & ",'" & SqlText(Trim(CmbComputStyle.Text)) & "','" & SqlText(Trim(CmbMaintainPeriod.Text)) & "','" & SqlText(Trim(Explain.Text)) & "')") Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加美容项目成功！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If

        Else
            '修改记录
            '如果修改了编号，则检查编号是否存在
            If Trim(ObjID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 项目编号 from 美容项目 where 项目编号='" & SqlText(Trim(ObjID.Text)) & "'") & "" = Trim(ObjID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
                ObjID.Focus()
                Exit Sub
            End If
            If OperatData.UpdateRecords("Update 美容项目 Set 项目编号='" & SqlText(Trim(ObjID.Text)) & _
                                        "',项目名称='" & SqlText(Trim(ObjName.Text)) & "',工时='" & SqlText(Trim(CmbJobTime.Text)) & "',标准价=" & Val(StanderValue.Text) & "," & _
                                        "最低价=" & Val(MinValue.Text) & ",计费方式='" & SqlText(Trim(CmbComputStyle.Text)) & "'," & _
                                        "保养周期='" & SqlText(Trim(CmbMaintainPeriod.Text)) & "',备注='" & SqlText(Trim(Explain.Text)) & "' Where 项目编号='" & SqlText(KeyString) & "'") > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改美容项目成功！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If

        End If
    End Sub
End Class
