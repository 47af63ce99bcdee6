''' <summary>
''' Records a vehicle's exit time: the save button writes the date picker's text to 出厂时间 of the 美容记录
''' row whose 单号 equals KeyString, closing only when a row was updated.
''' </summary>
Public Class OutCar
    Public KeyString As String = ""
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub OutCar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If OperatData.UpdateRecords("Update  美容记录 Set 出厂时间='" & Me.DateTimePicker1.Text & "' Where 单号='" & Replace(KeyString & "", "'", "''") & "'") > 0 Then
            MsgBox("车辆出厂信息保存成功！", MsgBoxStyle.Information, "提示")
            Me.Close()
        End If
    End Sub
End Class
