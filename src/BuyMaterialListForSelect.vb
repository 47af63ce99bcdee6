''' <summary>
''' The purchase-line picker for Access.BuyTargetForm: like HairdressingMaterialListForSelect, at
''' the purchase price and with no stock check, since a purchase adds stock.
''' </summary>
Public Class BuyMaterialListForSelect
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Loads every 美容材料 row once, then switches the timer off. The select order makes SubItems(3)
    ''' the 进货价.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Materials As DataTable = OperatData.GetDataTable("select 材料编号,材料名称,车型,进货价,销售价 from 美容材料")
        ListView1.Items.Clear()
        For Each Material As DataRow In Materials.Rows
            Dim ListItems As New ListViewItem(Trim(Material(0) & ""))
            For j As Integer = 1 To Materials.Columns.Count - 1
                ListItems.SubItems.Add(Trim(Material(j) & ""))
            Next
            ListView1.Items.Add(ListItems)
        Next
        Timer1.Enabled = False
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ButSelect.Enabled = ListView1.SelectedItems.Count > 0
    End Sub

    ''' <summary>Appends {材料编号, 材料名称, 数量, 进货价, 数量×进货价} and recomputes the order's total.</summary>
    Private Sub ButSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        For Each Selected As ListViewItem In ListView1.SelectedItems
            Dim ListItems As New ListViewItem(Selected.SubItems(0).Text)
            ListItems.SubItems.Add(Trim(Selected.SubItems(1).Text))
            ' Val gives 0 for a blank or non-numeric quantity. Str puts a leading space before
            ' positive numbers, which Trim removes.
            ListItems.SubItems.Add(Trim(Str(Val(MaterialNum.Text & ""))))
            ListItems.SubItems.Add(Trim(Selected.SubItems(3).Text))
            ' Amount is quantity times purchase price: quantity "3" at "12.5" gives "37.5".
            ListItems.SubItems.Add(Trim(Str(Val(MaterialNum.Text & "") * Val(Selected.SubItems(3).Text))))
            Access.BuyTargetForm.ListView1.Items.Add(ListItems)
        Next
        Dim Sum As Double = 0
        ' The sum covers every line in the editor, including lines that were already there, and
        ' reads the amount from SubItems(4).
        For i As Integer = 0 To Access.BuyTargetForm.ListView1.Items.Count - 1
            Sum = Sum + Val(Access.BuyTargetForm.ListView1.Items(i).SubItems(4).Text)
        Next
        ' The discount applies only when strictly between 0 and 10, read as tenths: 8 on a sum of
        ' 200 gives 160. A discount of 0, 10 or blank leaves 200.
        If Val(Access.BuyTargetForm.LabDiscount.Text) + 0 > 0 And Val(Access.BuyTargetForm.LabDiscount.Text) + 0 < 10 Then
            Access.BuyTargetForm.AllCount.Text = Sum * (Val(Access.BuyTargetForm.LabDiscount.Text) + 0) / 10
        Else
            Access.BuyTargetForm.AllCount.Text = Sum
        End If
        ' The picker closes after one selection round.
        Me.Close()
    End Sub
End Class
