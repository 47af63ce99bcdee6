''' <summary>
''' Lists every customer with its ID, name, type and remarks so the user can pick one for the sale
''' form. Timer1 fires FillData once after the form loads; the button is enabled only while a row is
''' selected. ButSelect copies the focused row's ID and name into SaleTargetForm's guest combo and
''' name box, then closes.
''' </summary>
Public Class GuestListForSelect
    Private OperatData As New Wuming.Operation(Connection.Connect)
    Public Sub FillData()
        Dim str As String
        str = "select 客户编号,客户名称,客户类型,备注 from 客户信息"
        Try
            Dim adp As New OleDb.OleDbDataAdapter(str, Connection.Connect)
            Dim ds As New DataSet()
            Dim Item As ListViewItem
            Dim i, k As Integer
            Dim tempstr As String
            adp.Fill(ds)
            ' Rows from an earlier fill are cleared first, so calling FillData again replaces the
            ' list.
            ListView1.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                tempstr = Trim(ds.Tables(0).Rows(i).Item(0))
                ' The trimmed customer ID becomes the item's text and SubItems(0); the row index i
                ' is passed as the image index.
                Item = New ListViewItem(tempstr, i)
                For k = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a null field into "". Numbers outside text columns go
                    ' through CDbl; text such as "007" shows as it is stored.
                    If ds.Tables(0).Columns(k).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(i).Item(k) & "")) Then
                        Item.SubItems.Add(CDbl(ds.Tables(0).Rows(i).Item(k) & ""))
                    Else
                        Item.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(k) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {Item})
            Next
        Catch ex As Exception
            ' Any exception shows this message, from the fill or from a field conversion. Rows
            ' added before the failure stay in the list.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub GuestListForSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shifts the form 150 pixels right and 50 pixels up from its start position.
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer switches itself off before loading, so the data is read only once per form.
        Timer1.Enabled = False
        Call FillData()
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        ' The combo is rebuilt with its two fixed entries plus the chosen ID. Setting Text to that
        ' ID makes it the shown value.
        SaleTargetForm.CmbGuestID.Items.Clear()
        SaleTargetForm.CmbGuestID.Items.Add("[临时客户]")
        SaleTargetForm.CmbGuestID.Items.Add("[浏览....]")
        SaleTargetForm.CmbGuestID.Items.Add(ListView1.FocusedItem.SubItems(0).Text & "")
        SaleTargetForm.CmbGuestID.Text = ListView1.FocusedItem.SubItems(0).Text & ""
        ' SubItems(1) holds 客户名称, the second column of the query in FillData.
        SaleTargetForm.GuestName.Text = ListView1.FocusedItem.SubItems(1).Text & ""
        Me.Close()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Button state follows the selection after each mouse release.
        If ListView1.SelectedItems.Count > 0 Then
            ButSelect.Enabled = True
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled Then

        ElseIf ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = False Then

        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled Then

        Else
            ButSelect.Enabled = False

        End If

    End Sub

End Class
