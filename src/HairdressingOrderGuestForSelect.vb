' Customer picker for the hairdressing order editor. It loads customer ID, name, type and remark
' rows from the database into a ListView, and enables the select button only while a row is
' selected. On select, it writes the focused row's ID and name into EditHairdressingOrderMessage's
' combo box and name field, then closes. Closing clears that combo if it still shows the browse
' placeholder.
Imports System.Data.OleDb

Public Class HairdressingOrderGuestForSelect
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    Sub FillData()   '填充ListView控件内容
        Dim SqlCmdOrder As String = "select 客户编号,客户名称,客户类型,备注 from 客户信息"
        Try
            Dim daOrder As New OleDbDataAdapter(SqlCmdOrder, Access.Connection.Connect())
            Dim dsOrder As New DataSet
            daOrder.Fill(dsOrder)
            ' Clearing first means a repeated load replaces the rows rather than appending to
            ' them.
            ListView1.Items.Clear()
            Dim tValue As String
            For i As Integer = 0 To dsOrder.Tables(0).Rows.Count - 1
                tValue = Trim(dsOrder.Tables(0).Rows(i).Item(0))
                Dim LvItem As New ListViewItem(tValue, i)
                ' Column 0, the ID, is the item text, so subitem 1 is the name, 2 the type and 3
                ' the remark.
                For j = 1 To dsOrder.Tables(0).Columns.Count - 1
                    ' Numbers outside text columns pass through CDbl; a remark "1.50" or "007"
                    ' shows as it is stored.
                    If dsOrder.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dsOrder.Tables(0).Rows(i).Item(j) & "")) Then
                        ' Appending "" turns DBNull into an empty string, which IsNumeric rejects,
                        ' so null fields take the else branch as blank text.
                        LvItem.SubItems.Add(CDbl(dsOrder.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        LvItem.SubItems.Add(Trim(dsOrder.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {LvItem})
            Next
        Catch ex As Exception
            ' Every failure shows this one message, and the list keeps any rows added before the
            ' error.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub


    ''' <summary>
    ''' Runs once after the form opens: the first tick stops the timer and loads the list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()   '填充ListView
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If ListView1.SelectedItems.Count > 0 Then
            ButSelect.Enabled = True
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Only the final branch assigns, when nothing is selected and the button is already off;
        ' the other cases leave the button to MouseUp.
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = True Then
        ElseIf ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = False Then
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled = True Then
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        ' Afterwards the combo holds exactly two entries: the placeholder and the chosen ID.
        EditHairdressingOrderMessage.CmbGuestID.Items.Clear()   ' 先清空再添加
        EditHairdressingOrderMessage.CmbGuestID.Items.Add("[浏览...]")
        EditHairdressingOrderMessage.CmbGuestID.Items.Add(ListView1.FocusedItem.SubItems(0).Text)
        EditHairdressingOrderMessage.CmbGuestID.Text = ListView1.FocusedItem.SubItems(0).Text

        ' Subitem 1 holds the customer name, from the second column of the query.
        EditHairdressingOrderMessage.GuestName.Text = ListView1.FocusedItem.SubItems(1).Text
        Me.Close()
    End Sub

    Private Sub HairdressingOrderGuestForSelect_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing without a pick leaves the placeholder showing, so it is blanked rather than read
        ' as a customer ID.
        If EditHairdressingOrderMessage.CmbGuestID.Text = "[浏览...]" Then
            EditHairdressingOrderMessage.CmbGuestID.Text = ""
        End If
    End Sub

    Private Sub HairdressingOrderGuestForSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub
End Class
