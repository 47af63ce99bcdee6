Imports System.Data.OleDb

Public Class HairdressingMaterialFind
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Filter text appended after Where; starting from the always-true 1=1 lets each search box add
    ''' its own And clause without checking whether a condition came before.
    ''' </summary>
    Dim SQLStr As String = "1=1"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        If Trim(ObjID.Text) <> "" Then
            ' Quotes are doubled so text like O'Neil becomes '%O''Neil%' and stays one literal;
            ' the % on both sides matches the text anywhere in the code.
            SQLStr = SQLStr + " And 材料编号 like '%" & Replace(Trim(ObjID.Text), "'", "''") & "%'"
        End If

        If Trim(ObjName.Text) <> "" Then
            SQLStr = SQLStr + " And 材料名称 like '%" & Replace(Trim(ObjName.Text), "'", "''") & "%'"
        End If

        FillFind()
    End Sub
    Public Sub FillFind()
        Dim FillDataSQL As String = "select 材料编号,材料名称,车型,单位 ,进货价,销售价,仓位,备注 from 美容材料 Where " & SQLStr
        Try
            Dim FillDataDataAdapter As New OleDb.OleDbDataAdapter(FillDataSQL, Access.Connection.Connect)
            Dim FillDataDataSet As New DataSet
            FillDataDataAdapter.Fill(FillDataDataSet)

            Access.HairdressingMaterialMessage.ListView1.Items.Clear()
            Dim i As Integer
            Dim j As Integer

            For i = 0 To FillDataDataSet.Tables(0).Rows.Count - 1
                Dim FillDataListViewItem As ListViewItem
                Dim strText As String
                strText = Trim(FillDataDataSet.Tables(0).Rows(i).Item(0))
                FillDataListViewItem = New ListViewItem(strText, i)
                For j = 1 To FillDataDataSet.Tables(0).Columns.Count - 1
                    ' DBNull joined with "" becomes an empty string, which is not numeric, so it
                    ' goes in as text; a non-string price such as 12.50 is added as 12.5.
                    If FillDataDataSet.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(FillDataDataSet.Tables(0).Rows(i).Item(j) & "")) Then
                        FillDataListViewItem.SubItems.Add(CDbl(FillDataDataSet.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        FillDataListViewItem.SubItems.Add(Trim(FillDataDataSet.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Access.HairdressingMaterialMessage.ListView1.Items.AddRange(New ListViewItem() {FillDataListViewItem})

            Next
            ' Each button click rebuilds the filter from 1=1 before calling this.
            SQLStr = ""
        Catch ExObjt As Exception
            ' Fill runs before the list is cleared, so a failed query leaves the earlier results
            ' showing.
            MsgBox("无法打开数据库！", vbInformation, " 连接数据库")
        End Try
    End Sub
End Class
