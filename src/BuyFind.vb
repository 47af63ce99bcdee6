' Searches the purchase records by salesperson, order number, supplier number and supplier name,
' and shows the matches in the list view on the BuyMessage form. Button2_Click turns each
' non-blank field into one " And ... like ?" clause and one parameter value, and FillFind then
' runs the query with them. The load handler fills the salesperson dropdown from the staff table.
Imports System.Data.OleDb
Imports System.Data
Imports Wuming
Imports System.Drawing.Printing
Public Class BuyFind

    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Starting with "1=1" lets every filter be appended as " And ...", even when it is the first
    ''' one.
    ''' </summary>
    Dim SQLStr As String = "1=1"
    ''' <summary>
    ''' Holds one value per "?" in SQLStr, in the same order, because OleDb placeholders are matched
    ''' by position.
    ''' </summary>
    Dim SQLParams As New List(Of String)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        SQLParams.Clear()

        If Trim(CmbBuyMan.Text) <> "" Then
            SQLStr = SQLStr & " And 导购员 like ?"
            ' The value is wrapped in "%" on both sides, so typing 12 also matches an order number
            ' such as 0123.
            SQLParams.Add("%" & Trim(CmbBuyMan.Text) & "%")
        End If

        If Trim(OrderID.Text) <> "" Then
            SQLStr = SQLStr & " And 单号 like ?"
            SQLParams.Add("%" & Trim(OrderID.Text) & "%")
        End If

        If Trim(ProviderID.Text) <> "" Then
            SQLStr = SQLStr & " And 供应商编号 like ?"
            SQLParams.Add("%" & Trim(ProviderID.Text) & "%")
        End If

        If Trim(ProviderName.Text) <> "" Then
            SQLStr = SQLStr & " And 供应商名称 like ?"
            SQLParams.Add("%" & Trim(ProviderName.Text) & "%")
        End If


        FillFind()

    End Sub

    Public Sub FillFind()
        Dim cnn As String = "select 单号,供应商编号,供应商名称,导购员 ,总额,已付,日期,说明 from 采购记录 Where " & SQLStr
        Try

            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(cnn, Access.Connection.Connect)
            For Each SQLParam As String In SQLParams
                ' The "?" name is ignored, so values are bound purely in the order they were
                ' added.
                da.SelectCommand.Parameters.AddWithValue("?", SQLParam)
            Next
            Dim ds As New DataSet()
            da.Fill(ds)
            ' The list is cleared only after Fill succeeds, so a failed query leaves the old
            ' results on screen.
            Access.BuyMessage.ListView1.Items.Clear()
            For hang As Integer = 0 To ds.Tables(0).Rows.Count - 1 ' 行
                Dim items As String = Trim(ds.Tables(0).Rows(hang).Item(0))
                ' The first column (order number) becomes the item text. The row index is also
                ' passed as the image index.
                Dim Lvitem As New ListViewItem(items, hang)
                For lie As Integer = 1 To ds.Tables(0).Columns.Count - 1 ' 列
                    ' Numeric-looking cells outside text columns go through Double before display, so
                    ' 12.50 is shown as 12.5.
                    If ds.Tables(0).Columns(lie).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(hang).Item(lie) & "")) Then
                        Lvitem.SubItems.Add(CDbl(ds.Tables(0).Rows(hang).Item(lie) & ""))
                    Else
                        Lvitem.SubItems.Add(Trim(ds.Tables(0).Rows(hang).Item(lie) & ""))
                    End If

                Next
                Access.BuyMessage.ListView1.Items.AddRange(New ListViewItem() {Lvitem})

            Next
            ' After each successful search the filter is emptied, so the next search has to go
            ' through Button2_Click to rebuild it.
            SQLStr = ""
            SQLParams.Clear()

        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")

        End Try

    End Sub

    Private Sub BuyFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Staff As OleDbDataReader
            ' Any failure here shows a notice and leaves the dropdown empty while the dialog still
            ' opens.
            Staff = OperatData.GetRecords("select 姓名 from 员工档案 ")
            ' Clearing first stops a second load from adding the names twice.
            CmbBuyMan.Items.Clear()
            While Staff.Read
                CmbBuyMan.Items.Add(Staff.Item("姓名"))
            End While
            Staff.Close()
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

End Class
