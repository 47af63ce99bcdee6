' Shows all suppliers, with ID, name, type and remarks, in a list from which the user picks one.
' Loading is deferred: the load handler only moves the form, and the Timer1 tick switches the
' timer off and then calls FillData, so the query runs after the form appears. The select button
' is enabled only while an item is selected, and it just closes the form, leaving the selection in
' ListView1.
Imports System.Data.OleDb
Public Class ProviderListForSelect
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    Public Sub FillData()
        Dim StrSQL As String
        StrSQL = "select 供应商编号,供应商名称,供应商类型,备注 from 供应商信息"
        '构建OLEDBDataAdapter对象，通过它可将数据库中的内容抽出来
        Try
            Dim adapter As New OleDbDataAdapter(StrSQL, Access.Connection.Connect)
            Dim set1 As New DataSet
            ''将查询到的内容填入到DataSet集对象中
            adapter.Fill(set1)
            '将DataSet集中的内容显示到ListView控件中
            ListView1.Items.Clear()
            Dim i, j As Integer
            ' Column 0, the ID, becomes the item text with the row index as image index; columns 1
            ' to 3 become subitems.
            For i = 0 To set1.Tables(0).Rows.Count - 1
                Dim sCarID As String = Trim(set1.Tables(0).Rows(i).Item(0))     '获取供应商编号
                Dim lvItem As New ListViewItem(sCarID, i)
                For j = 1 To set1.Tables(0).Columns.Count - 1
                    ' Numbers outside text columns go through CDbl; text such as "007" shows as 007;
                    ' & "" turns a null into empty text.
                    If set1.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(set1.Tables(0).Rows(i).Item(j) & "")) = True Then
                        lvItem.SubItems.Add(CDbl(set1.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        lvItem.SubItems.Add(Trim(set1.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {lvItem})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    Private Sub ProviderListForSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Offsets the form 150 pixels right and 50 pixels up from its starting position.
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turned off before loading so later ticks do not reload the list.
        Timer1.Enabled = False
        FillData()
    End Sub
    Private Sub ButSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        Me.Close()
    End Sub
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Checked on every mouse release, so a click that clears the selection also disables the
        ' button again.
        If ListView1.SelectedItems.Count > 0 Then
            ButSelect.Enabled = True
        Else : ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = True Then
        ElseIf ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = False Then
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled = True Then
        Else : ButSelect.Enabled = False
        End If
    End Sub
End Class
