''' <summary>
''' Searches the sales record table using up to four optional text filters and shows the matching
''' rows in the list view on the SaleMessage form. When the form loads, it fills the salesperson
''' combo box with employee names. The Button2 handler rebuilds the shared filter text and parameter
''' list, then FillFind reads them, so each "?" must line up with its value in the order they were
''' added.
''' </summary>
Public Class SaleFind
    Dim OperatData As New Wuming.Operation(Connection.Connect)
    ''' <summary>
    ''' Starting the filter at "1=1" lets each condition be appended with " And " without treating
    ''' the first one specially.
    ''' </summary>
    Dim SQLStr As String = "1=1"
    Dim SQLParams As New List(Of String)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Resetting both fields stops conditions from an earlier search from piling up.
        SQLStr = "1=1"
        SQLParams.Clear()
        If Trim(CmbDutyMan.Text) <> "" Then
            SQLStr = SQLStr & " And 业务员 like ?"
            ' The value is wrapped in % to match a substring, so "Li" becomes "%Li%".
            SQLParams.Add("%" & Trim(CmbDutyMan.Text) & "%")
        End If
        If Trim(OrderID.Text) <> "" Then
            SQLStr = SQLStr & " And 单号 like ?"
            SQLParams.Add("%" & Trim(OrderID.Text) & "%")
        End If
        If Trim(GuestID.Text) <> "" Then
            SQLStr = SQLStr & " And 客户编号 like ?"
            SQLParams.Add("%" & Trim(GuestID.Text) & "%")
        End If
        If Trim(GuestName.Text) <> "" Then
            SQLStr = SQLStr & " And 客户名称 like ?"
            SQLParams.Add("%" & Trim(GuestName.Text) & "%")
        End If
        Call FillFind()
    End Sub

    Sub FillFind()
        Dim SelectStr As String = "select  单号,客户编号,客户名称,业务员 ,总额,已收,日期,说明 from 销售记录 Where " & Me.SQLStr
        Try
            Dim myData As New OleDb.OleDbDataAdapter(SelectStr, Connection.Connect)
            For Each ParamValue As String In SQLParams
                ' OleDb binds "?" markers by position, not by name, so the values must be added in
                ' the same order the conditions were appended.
                myData.SelectCommand.Parameters.AddWithValue("?", ParamValue)
            Next
            Dim ds As New DataSet
            myData.Fill(ds)
            SaleMessage.ListView1.Items.Clear()
            For M As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim TextString As String
                TextString = Trim(ds.Tables(0).Rows(M).Item(0))
                Dim ListItem As New ListViewItem(TextString, M)
                For N As Integer = 1 To ds.Tables(0).Columns.Count - 1
                    ' Null cells become "" through & "", and IsNumeric("") is false, so they are
                    ' shown as empty text. A numeric value such as 100.50 passes through CDbl and
                    ' is shown as 100.5.
                    If ds.Tables(0).Columns(N).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(M).Item(N) & "")) Then
                        ListItem.SubItems.Add(CDbl(ds.Tables(0).Rows(M).Item(N) & ""))
                    Else
                        ListItem.SubItems.Add(Trim(ds.Tables(0).Rows(M).Item(N) & ""))
                    End If
                Next
                SaleMessage.ListView1.Items.AddRange(New ListViewItem() {ListItem})
            Next
            Me.SQLStr = ""
            SQLParams.Clear()
        Catch Except As Exception
            ' Any failure while querying or filling the list ends up here with the same message.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    Private Sub SaleFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Staff As OleDb.OleDbDataReader
        Dim QueryStr As String = "select 姓名 from 员工档案 "
        Try
            Staff = OperatData.GetRecords(QueryStr)
            CmbDutyMan.Items.Clear()
            Do While Staff.Read
                CmbDutyMan.Items.Add(Staff("姓名"))
            Loop
            Staff.Close()
        Catch Except As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
End Class
