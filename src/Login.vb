''' <summary>
''' Shown once when the main window has loaded. The operator signs in by name from the staff list
''' (员工档案); the name is shown in the main window's status strip.
''' </summary>
Public Class Login
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
        CmbUserName.Items.Clear()
        While Reader.Read
            CmbUserName.Items.Add(Reader("姓名"))
        End While
        Reader.Close()
    End Sub

    Private Sub ButOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButOK.Click
        If Trim(CmbUserName.Text) = "" Then
            MsgBox("用户名不能为空！", MsgBoxStyle.Information, "提示")
            CmbUserName.Focus()
        ElseIf OperatData.GetUniqueValue("select 姓名 from 员工档案 where 姓名=?", Trim(CmbUserName.Text)) Is Nothing Then
            MsgBox("此用户不存在！", MsgBoxStyle.Information, "提示")
            CmbUserName.Focus()
        Else
            Mainfrm.ToolStripStatusLabel1.Text = "当前用户：" & Trim(CmbUserName.Text)
            Me.Close()
        End If
    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.Close()
    End Sub
End Class
