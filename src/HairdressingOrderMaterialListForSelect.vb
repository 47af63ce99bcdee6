' Loads material rows from the database into a list the user can pick from, then copies the chosen
' rows onto the open order form. A timer tick fills the list once after the form loads, and
' releasing the mouse on the list enables the select button only while something is selected. On
' select, stock for the focused item is worked out from three summed quantities. If any stock
' remains, the selected rows are appended to the order with the quantity typed here, the order's
' material and grand totals are recomputed, and this form closes.
Imports System.Data
Imports System.Data.OleDb

Public Class HairdressingOrderMaterialListForSelect

    '创建通用数据操作对象
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    '获取材料信息并绑定到列表控件 Listview
    Public Sub FillData()

        Dim ldData As OleDb.OleDbDataAdapter
        Dim mDataSet As DataSet
        Dim newItem As ListViewItem
        Dim mStr As String
        Dim mStrSql As String

        Dim I As Integer
        Dim J As Integer

        mStrSql = "select 材料编号,材料名称,车型,进货价,销售价 from 美容材料"
        Try
            ldData = New OleDb.OleDbDataAdapter(mStrSql, Access.Connection.Connect)
            mDataSet = New DataSet
            ldData.Fill(mDataSet)

            Me.ListView1.Items.Clear()
            For I = 0 To mDataSet.Tables(0).Rows.Count - 1
                mStr = Trim(mDataSet.Tables(0).Rows(I)(0))
                ' The first column, the material code, becomes the item text, and the row index is
                ' passed as the image index.
                newItem = New ListViewItem(mStr, I)
                For J = 1 To mDataSet.Tables(0).Columns.Count - 1
                    ' Non-string columns that hold a number pass through CDbl so they show in
                    ' plain form, e.g. a stored 12.50 displays as "12.5". Appending "" turns a
                    ' DBNull into an empty string before Trim or IsNumeric sees it.
                    If mDataSet.Tables(0).Columns(J).DataType IsNot GetType(String) AndAlso IsNumeric(Trim((mDataSet.Tables(0).Rows(I)(J) & ""))) Then
                        newItem.SubItems.Add(CStr(CDbl(mDataSet.Tables(0).Rows(I)(J) & "")))
                    Else
                        newItem.SubItems.Add(Trim(mDataSet.Tables(0).Rows(I)(J) & ""))
                    End If

                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {newItem})
            Next
        Catch ob As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '延时使窗体启于最佳位置
        ' The timer stops, then the list is filled once after the form is shown.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' The select button depends on a selection because the click handler reads FocusedItem and
        ' SelectedItems.
        If ListView1.SelectedItems.Count > 0 Then
            ButSelect.Enabled = True
        Else
            ButSelect.Enabled = False
        End If

    End Sub


    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled Then
        ElseIf ListView1.SelectedItems.Count > 0 And Not ButSelect.Enabled Then
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled Then
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click


        ' Val yields 0 when a query returns nothing numeric, so a material with no records counts
        ' as zero.
        Dim mCount As Long = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 采购配件材料 where 材料编号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "' group by 材料编号"))
        Dim mUnitCount As Long = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 销售记录材料 where 材料编号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "' group by 材料编号")) + Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 美容记录材料 where 材料编号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "' group by 材料编号"))
        ' Example: 10 purchased, 3 sold and 7 used gives 0, so the out-of-stock message is shown
        ' and nothing is added.
        Dim mLeftCount As Long = mCount - mUnitCount

        If mLeftCount <= 0 Then
            MsgBox("此材料库存中已经没有，请及时采购！", MsgBoxStyle.Information, "提示")
        Else

            Dim I As Integer = 0
            Dim J As Integer
            For I = 0 To ListView1.SelectedItems.Count - 1
                Dim Mstr As String = ListView1.SelectedItems(I).SubItems(0).Text
                ' SubItems 1 and 4 of the source row are the name and sale price, in the order of
                ' the select statement's columns.
                Dim MitemX As ListViewItem = New ListViewItem(Mstr, ListView1.FocusedItem.Index)
                MitemX.SubItems.Add(Trim(ListView1.SelectedItems(I).SubItems(1).Text & ""))
                ' Str puts a leading space before positive numbers, and Trim removes it.
                MitemX.SubItems.Add(Trim(Str(Val(MaterialNum.Text & ""))))
                MitemX.SubItems.Add(Trim(ListView1.SelectedItems(I).SubItems(4).Text & ""))
                ' The line amount is quantity times sale price, e.g. 2 × 35 gives "70".
                MitemX.SubItems.Add(Trim(Str(Val(MaterialNum.Text & "") * Val(ListView1.SelectedItems(I).SubItems(4).Text & ""))))
                Access.EditHairdressingOrderMessage.ListView2.Items.AddRange(New ListViewItem() {MitemX})
            Next

            ' This sums the amount column of every line on the order, not just the lines added
            ' here. Total is a Double, so each running sum keeps its fractions.
            Dim Total As Double = 0
            For J = 0 To Access.EditHairdressingOrderMessage.ListView2.Items.Count - 1
                Total = Total + Val(Access.EditHairdressingOrderMessage.ListView2.Items(J).SubItems(4).Text)
            Next


            ' A discount strictly between 0 and 10 is read as tenths of the full price, so a Total
            ' of 200 with discount 8 gives 160. Any other value leaves the material total
            ' undiscounted.
            If Val(Access.EditHairdressingOrderMessage.LabDiscount.Text) + 0.0# > 0.0# And Val(Access.EditHairdressingOrderMessage.LabDiscount.Text) + 0.0# < 10.0# Then
                Access.EditHairdressingOrderMessage.MaterialMoneyCount.Text = Total * (Val(Access.EditHairdressingOrderMessage.LabDiscount.Text) + 0.0#) / 10.0#
            Else
                Access.EditHairdressingOrderMessage.MaterialMoneyCount.Text = Total

            End If

            ' The grand total is project money plus the discounted material money plus other
            ' expenses, each read back from its text box.
            Access.EditHairdressingOrderMessage.AllCount.Text = Val(Access.EditHairdressingOrderMessage.ObjMoneyCount.Text) + Val(Access.EditHairdressingOrderMessage.MaterialMoneyCount.Text) + Val(Access.EditHairdressingOrderMessage.OtherExpenses.Text)
            Me.Close()

        End If

    End Sub

    Private Sub HairdressingOrderMaterialListForSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The load position is shifted right by 150 and up by 50.
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50

    End Sub
End Class
