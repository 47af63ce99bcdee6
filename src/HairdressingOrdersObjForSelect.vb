' Shows the rows of the 美容项目 table in ListView1 and copies the chosen ones into the
' EditHairdressingOrderMessage form, whose totals it then recomputes. The timer loads the list
' once, and MouseUp turns ButSelect on only while something is selected. ButSelect_Click appends
' the rows, re-sums every row in the target list, applies its discount, writes the grand total and
' then closes this form. The two forms share state only through the controls of that default form
' instance.
Imports Wuming
Imports System.Data.OleDb
Public Class HairdressingOrdersObjForSelect
    Private OperatData As New Operation(Connection.Connect)
    Public Sub FillData()
        ' Column order matters: the first column becomes the item text and the rest become
        ' subitems 1 to 4, which ButSelect_Click reads by position.
        Dim str As String = "select 项目编号,项目名称,工时,标准价,最低价 from 美容项目"
        Try
            Dim dadMaterial As New OleDbDataAdapter(str, Connection.Connect)
            Dim dtMaterial As New DataSet
            dadMaterial.Fill(dtMaterial)
            Me.ListView1.Items.Clear()
            For i As Integer = 0 To dtMaterial.Tables(0).Rows.Count - 1
                Dim sCompcode As String = Trim(dtMaterial.Tables(0).Rows(i).Item(0))
                Dim itm As New ListViewItem(sCompcode, i)
                For j As Integer = 1 To dtMaterial.Tables(0).Columns.Count - 1
                    ' Numeric cells pass through CDbl, so 12.50 shows as "12.5"; appending ""
                    ' turns a null cell into empty text.
                    If dtMaterial.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(dtMaterial.Tables(0).Rows(i).Item(j) & "")) Then
                        itm.SubItems.Add(CDbl(dtMaterial.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        itm.SubItems.Add(Trim(dtMaterial.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {itm})
            Next
        Catch ex As Exception
            ' Any failure, including one partway through the rows, shows this message and can
            ' leave the list partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes the load run only once.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If ListView1.SelectedItems.Count > 0 Then
            ButSelect.Enabled = True
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = True Then

        ElseIf ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = False Then
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled = True Then
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        Dim iCount As Integer = 0
        For i As Integer = 0 To Me.ListView1.SelectedItems.Count - 1
            Dim sCompcode As String = Me.ListView1.SelectedItems(i).SubItems(0).Text
            Dim itm As New ListViewItem(sCompcode, Me.ListView1.FocusedItem.Index)
            itm.SubItems.Add(Trim(Me.ListView1.SelectedItems(i).SubItems(1).Text & ""))
            itm.SubItems.Add(Trim(Me.ListView1.SelectedItems(i).SubItems(2).Text & ""))
            itm.SubItems.Add(Trim(Me.ListView1.SelectedItems(i).SubItems(3).Text & ""))
            ' Each copied row gets a fifth column from the combo box, which Load sets to "客付".
            itm.SubItems.Add(Trim(Me.CmbComputStyle.Text))
            EditHairdressingOrderMessage.ListView1.Items.AddRange(New ListViewItem() {itm})
        Next
        ' The sum covers every row in the target list, including rows added earlier, not just this
        ' pick.
        Dim c As Double = 0
        For i1 As Integer = 0 To EditHairdressingOrderMessage.ListView1.Items.Count - 1
            If Trim(EditHairdressingOrderMessage.ListView1.Items(i1).SubItems(4).Text) = "赠送" Then
            Else
                c += Val(EditHairdressingOrderMessage.ListView1.Items(i1).SubItems(3).Text)
            End If
        Next
        ' The discount counts only if it is strictly between 0 and 10, read as tenths. For
        ' example, a sum of 200 with "8" gives 160, while "0", "10" or text that is not a number
        ' leaves 200.
        If Val(EditHairdressingOrderMessage.LabDiscount.Text) + 0 > 0 And Val(EditHairdressingOrderMessage.LabDiscount.Text) + 0 < 10 Then
            EditHairdressingOrderMessage.ObjMoneyCount.Text = c * (Val(EditHairdressingOrderMessage.LabDiscount.Text) + 0) / 10
        Else
            EditHairdressingOrderMessage.ObjMoneyCount.Text = c
        End If


        ' Val treats text that is not a number as 0, so the grand total still adds up.
        EditHairdressingOrderMessage.AllCount.Text = Val(EditHairdressingOrderMessage.ObjMoneyCount.Text) + Val(EditHairdressingOrderMessage.MaterialMoneyCount.Text) + Val(EditHairdressingOrderMessage.OtherExpenses.Text)
        Me.Close()
    End Sub

    Private Sub HairdressingOrdersObjForSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
        Me.CmbComputStyle.Text = "客付"
    End Sub
End Class
