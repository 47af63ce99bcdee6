''' <summary>数据备份: copies the program's data file to a file the user picks.</summary>
Public Class Backup

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        If FileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then FilePath.Text = FileDialog1.FileName
    End Sub

    Private Sub ButOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButOK.Click
        ' A blank or whitespace-only path stops here, before any copy is tried.
        If Trim(FilePath.Text) = "" Then
            MsgBox("请选择备份文件的路径！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Try
            ' Overwrite is True, so an existing file at the chosen path is replaced. Any failure,
            ' such as a locked or unreachable target, lands in the Catch and leaves the window
            ' open.
            IO.File.Copy(Access.DataFile(), Trim(FilePath.Text), True)
            MsgBox("数据备份成功！", MsgBoxStyle.Information, "提示")
            ' The window closes only after a successful copy.
            Me.Close()
        Catch ex As Exception
            MsgBox("数据备份失败：" & ex.Message, MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.Close()
    End Sub
End Class
