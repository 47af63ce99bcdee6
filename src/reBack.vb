''' <summary>数据恢复: after confirmation, copies a file the user picks over the program's data file.</summary>
Public Class reBack

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        If FileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then FilePath.Text = FileDialog1.FileName
    End Sub

    Private Sub ButOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButOK.Click
        ' A blank path stops here, before the confirmation is asked.
        If Trim(FilePath.Text) = "" Then
            MsgBox("请选择要恢复的备份文件！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' Any answer other than Yes cancels, leaving the data file untouched.
        If MsgBox("恢复数据将覆盖现有的全部数据，确认要恢复吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "数据恢复") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Try
            ' The chosen file overwrites the data file in place. A failure, such as a missing or
            ' locked file, goes to the Catch and keeps the window open.
            IO.File.Copy(Trim(FilePath.Text), Access.DataFile(), True)
            MsgBox("数据恢复成功！", MsgBoxStyle.Information, "提示")
            Me.Close()
        Catch ex As Exception
            MsgBox("数据恢复失败：" & ex.Message, MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.Close()
    End Sub
End Class
