''' <summary>
''' Saves a licence-plate prefix (车牌前导) and its note (备注) as a new row when IsAddRecord is True,
''' otherwise as an update to the row whose prefix equals KeyString. Input is trimmed and single
''' quotes are doubled before it is built into SQL run through OperatData. On success it refreshes
''' Mainfrm, closes, and disables Mainfrm's delete and edit tools.
''' </summary>
Public Class CarIDPioneerEdit

    Public IsAddRecord As Boolean = True '是否添加记录

    ''' <summary>
    ''' Prefix of the row being edited, used in the update's WHERE clause.
    ''' </summary>
    Public KeyString As String = ""
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '保存车牌前导纪录
        If Trim(Pioneer.Text) = "" Then
            MsgBox("前导不能为空！", MsgBoxStyle.Information, "提示")
            Pioneer.Focus()
            Exit Sub
        End If
        If IsAddRecord = True Then
            ' Appending "" gives a string to compare even when the query returns no value, so a
            ' missing prefix never equals the non-empty input.
            If (OperatData.GetUniqueValue("select 车牌前导 from 车牌前导 where 车牌前导='" & Replace(Trim(Pioneer.Text), "'", "''") & "'") & "") = Trim(Pioneer.Text) Then
                MsgBox("前导已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                Pioneer.Focus()
                Exit Sub
            End If

            If OperatData.InsertRecords("insert into 车牌前导 (车牌前导,备注) " & " values ( '" & Replace(Trim(Pioneer.Text), "'", "''") & "','" & Replace(Trim(Explain.Text), "'", "''") & "')") Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加车牌前导信息成功！", MsgBoxStyle.Information, "添加记录")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        Else
            ' An unchanged prefix skips the duplicate error, so editing only the note is not
            ' rejected as a clash with itself.
            If Trim(Pioneer.Text) <> Trim(KeyString) And _
              (OperatData.GetUniqueValue("select 车牌前导 from 车牌前导 where 车牌前导='" & Replace(Trim(Pioneer.Text), "'", "''") & "'") & "") = Trim(Pioneer.Text) Then
                MsgBox("前导已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                Pioneer.Focus()
                Exit Sub
            End If

            ' If no row matches KeyString, the count is 0 and the form stays open with no message.
            If OperatData.UpdateRecords("Update 车牌前导 " & _
                                        "set 车牌前导='" & Replace(Trim(Pioneer.Text), "'", "''") & "',备注='" & Replace(Trim(Explain.Text), "'", "''") & "'" & _
                                        " Where 车牌前导='" & Replace(KeyString, "'", "''") & "'") > 0 Then

                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改车牌前导信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                ' Close does not exit the handler, so these lines still run.
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub CarIDPioneerEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
