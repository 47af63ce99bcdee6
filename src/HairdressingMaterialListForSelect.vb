' A selection dialog lists the rows of 美容材料 in ListView1. The user picks a row, and the code
' checks that it is still in stock. The picked rows are then appended to the ListView on
' Access.SaleTargetForm, and that form's total is recomputed. FillData runs once, on the first
' Timer1 tick. ButSelect is enabled only while ListView1 has a selection. Stock is the purchase
' quantity minus the sale and service quantities, each read through OperatData.
Imports System.Data.OleDb

Public Class HairdressingMaterialListForSelect
    ''' <summary>
    ''' Only ButSelect_Click uses OperatData, to read single summed quantities.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    Public Sub FillData()
        Dim QuerySql As String = "select 材料编号,材料名称,车型,进货价,销售价 from 美容材料"
        Try
            Dim QueryCmd As New OleDbDataAdapter(QuerySql, Access.Connection.Connect)
            Dim ds As New DataSet
            QueryCmd.Fill(ds)
            ListView1.Items.Clear()
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Column 0 (材料编号) becomes the item text and the other columns become subitems in
                ' query order, so subitem 4 is 销售价, which ButSelect_Click reads as the unit price.
                Dim FirstCloume As String = Trim(ds.Tables(0).Rows(i).Item(0))
                Dim ListItems As New ListViewItem(FirstCloume, i)
                Dim j As Integer
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull cell into an empty string, which fails IsNumeric
                    ' and takes the text branch. Numeric non-string columns are normalised through
                    ' CDbl.
                    If ds.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(i).Item(j) & "")) = True Then
                        ListItems.SubItems.Add(CDbl(ds.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        ListItems.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {ListItems})
            Next
        Catch ex As Exception
            ' Any failure, including a query error, shows this one message and leaves the list
            ' cleared or partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled before loading, so the list is filled only once.
        Timer1.Enabled = False
        FillData()
    End Sub
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If Me.ListView1.SelectedItems.Count > 0 Then
            Me.ButSelect.Enabled = True
        Else
            Me.ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If Me.ListView1.SelectedItems.Count > 0 And Me.ButSelect.Enabled = True Then
        ElseIf Me.ListView1.SelectedItems.Count > 0 And Me.ButSelect.Enabled = False Then
        ElseIf Me.ListView1.SelectedItems.Count <= 0 And Me.ButSelect.Enabled = True Then
            Me.ButSelect.Enabled = False
        Else
            Me.ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        '记录数量
        Dim MaterialNumIng As Long = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 采购配件材料 where 材料编号='" + Replace(Me.ListView1.FocusedItem.Text, "'", "''") + "' group by 材料编号"))
        Dim MaterialNumEd As Long = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 销售记录材料 where 材料编号='" + Replace(Me.ListView1.FocusedItem.Text, "'", "''") + "' group by 材料编号")) + Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 美容记录材料 where 材料编号='" + Replace(Me.ListView1.FocusedItem.Text, "'", "''") + "' group by 材料编号"))
        ' For example, 10 purchased minus 6 sold and 4 used gives 0, so the selection is refused.
        Dim NowCount As Long = MaterialNumIng - MaterialNumEd
        If NowCount <= 0 Then
            MsgBox("此材料库存中已经没有，请及时采购！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim i As Integer = 0
        For i = 0 To Me.ListView1.SelectedItems.Count - 1
            Dim FirstCloume As String = Me.ListView1.SelectedItems(i).SubItems(0).Text
            Dim ListItems As New ListViewItem(FirstCloume, Me.ListView1.FocusedItem.Index)
            ListItems.SubItems.Add(Trim(Me.ListView1.SelectedItems(i).SubItems(1).Text + ""))
            ' Quantity comes from MaterialNum, and non-numeric text becomes 0. Str puts a leading
            ' space before positive numbers, which is why Trim is needed.
            ListItems.SubItems.Add(Trim(Str(Val(Me.MaterialNum.Text + ""))))
            ListItems.SubItems.Add(Trim(Me.ListView1.SelectedItems(i).SubItems(4).Text & ""))
            ' The line amount is quantity × sale price, for example 3 × 25.5 = 76.5. It goes in
            ' subitem 4, which the total loop below reads.
            ListItems.SubItems.Add(Trim(Str(Val(Me.MaterialNum.Text & "") * Val(Me.ListView1.SelectedItems(i).SubItems(4).Text & ""))))
            Access.SaleTargetForm.ListView1.Items.AddRange(New ListViewItem() {ListItems})
        Next
        '填充总计金额
        Dim Count As Double = 0
        ' Sums every row already on the sales form, not just the ones added here. The running
        ' total is a Double, so fractions are kept.
        For i = 0 To Access.SaleTargetForm.ListView1.Items.Count - 1
            Count += Val(Access.SaleTargetForm.ListView1.Items(i).SubItems(4).Text)
        Next
        ' A discount strictly between 0 and 10 is taken in tenths, so 8 on a 200 total gives 160.
        ' Any other value leaves the total unchanged.
        If Val(Access.SaleTargetForm.LabDiscount.Text) + 0 > 0 And Val(Access.SaleTargetForm.LabDiscount.Text) + 0 < 10 Then
            Access.SaleTargetForm.AllCount.Text = Count * (Val(Access.SaleTargetForm.LabDiscount.Text) + 0) / 10
        Else
            Access.SaleTargetForm.AllCount.Text = Count
        End If
        '关闭窗体
        Me.Close()
    End Sub

    Private Sub HairdressingMaterialListForSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The dialog is shifted 150 pixels right and 50 pixels up from its starting position.
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub
End Class
