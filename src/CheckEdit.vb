Imports System.Data.OleDb

Public Class CheckEdit
    ''' <summary>
    ''' When True, Button2_Click inserts a new row into 其它收支; when False it updates the row whose 序号
    ''' equals KeyString.
    ''' </summary>
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' KeyString is appended unquoted after "Where 序号=", so it must hold the numeric key text of
    ''' the row being edited.
    ''' </summary>
    Public KeyString As String = ""
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    Private Sub CheckEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dr As OleDbDataReader
        dr = OperatData.GetRecords("select 姓名 from 员工档案 ")
        ' Clearing first means a repeated load does not duplicate names.
        CmbDoMan.Items.Clear()
        While (dr.Read())
            CmbDoMan.Items.Add(dr("姓名"))
        End While
        dr.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' 类型 is the only field checked; all other inputs may be blank.
        If Trim(CmbPayOrGet.Text) = "" Then
            MsgBox("请选择[类型]！", MsgBoxStyle.Information, "提示")
            CmbPayOrGet.Focus()
            Exit Sub
        End If
        If IsAddRecord = True Then
            ' Single quotes are doubled, so O'Neil is stored as O''Neil in the SQL text. Val reads
            ' leading digits, so "12abc" gives 12 and empty text gives 0.
            If OperatData.InsertRecords("insert into 其它收支 (用途,类型,金额,经手人,日期,说明) values ( '" & Replace(Trim(CmbUseFor.Text), "'", "''") & "','" & Replace(Trim(CmbPayOrGet.Text), "'", "''") & "'," & Val(Money.Text) & ",'" & Replace(Trim(CmbDoMan.Text), "'", "''") & "','" & DTHappen.Text & "','" & Replace(Explain.Text, "'", "''") & "')") = True Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加收支信息成功！", MsgBoxStyle.Information, ("添加记录"))
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        Else
            ' Success needs a positive affected-row count; if no row matches KeyString, no message
            ' shows and the form stays open.
            If OperatData.UpdateRecords("Update 其它收支 Set 用途='" & Replace(Trim(CmbUseFor.Text), "'", "''") & "',类型='" & Replace(Trim(CmbPayOrGet.Text), "'", "''") & "',金额=" & Val(Money.Text) & ",经手人='" & Replace(Trim(CmbDoMan.Text), "'", "''") & "',日期='" & Trim(DTHappen.Text) & "',说明='" & Replace(Explain.Text, "'", "''") & "' Where 序号=" & KeyString) > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改收支信息成功！", MsgBoxStyle.Information, ("添加记录"))
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub
End Class
