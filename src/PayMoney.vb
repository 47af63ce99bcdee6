''' <summary>
''' Adds the entered payment to the amount received on the order whose number is TempOrderID.
''' </summary>
Public Class PayMoney
    Public TempOrderID As String = ""
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Val turns non-numeric text into 0. If no order row matches, nothing is refreshed and the
        ' form stays open.
        If OperatData.UpdateRecords("Update  美容记录 Set 已收=已收 + " & Val(TextBox1.Text) & " Where 单号='" & Replace(TempOrderID, "'", "''") & "'") > 0 Then
            Mainfrm.ToolMenuReFresh.PerformClick()
            MsgBox("付款成功！", MsgBoxStyle.Information, "提示")
            Me.Close()
        End If
    End Sub
End Class
