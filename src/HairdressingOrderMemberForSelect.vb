' Shows member records in a list so the user can pick one and copy its card number, card type,
' balance and discount into the order editing form, then closes. A timer tick loads the rows once
' after the form opens. The mouse-up and selection handlers enable the select button only while an
' item is selected. The button handler reads the focused item's subitems by position, so it relies
' on the column order of the query in FillData.
Imports System.Data.OleDb
Public Class HairdressingOrderMemberForSelect
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    '填充数据方法
    Sub FillData()
        ' Column order here fixes the subitem indexes read in ButSelect_Click: 0 card number, 1
        ' card type, 3 balance, 4 discount.
        Dim SqlStr As String = "select 卡号,卡类型,客户名称,卡余额,折扣 from 会员信息"
        Try
            Dim ada As New OleDbDataAdapter(SqlStr, Access.Connection.Connect)
            Dim ds As New DataSet
            ada.Fill(ds)
            Dim i As Integer
            Dim x As Integer
            Dim str As String
            ListView1.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The first column becomes the item text, which ListView exposes as SubItems(0).
                str = Trim(ds.Tables(0).Rows(i).Item(0))
                Dim newitem As New ListViewItem(str, i)
                For x = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending an empty string turns DBNull into text. Numeric values are added
                    ' untrimmed and other values trimmed.
                    If IsNumeric(Trim(ds.Tables(0).Rows(i).Item(x) & "")) Then
                        newitem.SubItems.Add(ds.Tables(0).Rows(i).Item(x) & "")
                    Else
                        newitem.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(x) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {newitem})
            Next
        Catch E As Exception
            ' On any failure the list stays cleared or only partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    '窗体加载时延时0.1s
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off at the first tick keeps FillData to a single run instead of
        ' reloading at every interval.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If ListView1.SelectedItems.Count > 0 Then ButSelect.Enabled = True Else ButSelect.Enabled = False
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' An empty branch means the button state already matches the selection.
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = True Then
        ElseIf ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = False Then
            ButSelect.Enabled = True
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled = True Then
            ButSelect.Enabled = False
        Else
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        Access.EditHairdressingOrderMessage.MemberCard.Items.Clear()
        Access.EditHairdressingOrderMessage.MemberCard.Items.Add("[非会员]")
        Access.EditHairdressingOrderMessage.MemberCard.Items.Add("[浏览...]")
        ' The two fixed entries are re-added before the chosen card number, so the combo keeps
        ' them after Clear.
        Access.EditHairdressingOrderMessage.MemberCard.Items.Add(ListView1.FocusedItem.SubItems(0).Text.ToString)
        Access.EditHairdressingOrderMessage.MemberCard.Text = ListView1.FocusedItem.SubItems(0).Text.ToString
        Access.EditHairdressingOrderMessage.CardType.Text = ListView1.FocusedItem.SubItems(1).Text.ToString
        Access.EditHairdressingOrderMessage.SurplusValue.Text = ListView1.FocusedItem.SubItems(3).Text.ToString
        ' A discount of 8.5 shows "8.5折". A value of 0 or 10, or text that Val reads as 0, clears
        ' the label.
        If Val(ListView1.FocusedItem.SubItems(4).Text.ToString) > 0 And Val(ListView1.FocusedItem.SubItems(4).Text.ToString) < 10 Then
            Access.EditHairdressingOrderMessage.LabDiscount.Text = Trim(ListView1.FocusedItem.SubItems(4).Text.ToString) & "折"
        Else
            Access.EditHairdressingOrderMessage.LabDiscount.Text = ""
        End If
        Me.Close()
    End Sub

    Private Sub HairdressingOrderMemberForSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Moves the form 150 pixels right and 50 pixels up from its starting position.
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub
End Class
