' Fills three staff-name dropdowns once from 员工档案, then searches 美容记录 with the filled-in fields
' and lists the matching records in OrderMessage.ListView1. Button2_Click builds a WHERE condition
' in SQLStr and the matching values in SQLParams, and FillFind then reads both. The condition's
' placeholders and the parameter list must stay in the same order.
Imports Access
Imports Wuming
Public Class HairdressingOrderFind
    ''' <summary>
    ''' Starting with "1=1" lets each filter append " And ..." no matter which fields are empty.
    ''' </summary>
    Dim SQLStr As String = "1=1" '用于查找美容记录的条件语句的全局变量
    ''' <summary>
    ''' OleDb binds "?" by position, so item n fills the n-th placeholder in SQLStr.
    ''' </summary>
    Dim SQLParams As New List(Of String) '条件语句中各参数的值
    Dim OperatData As New Operation(Connection.Connect)
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A single read pass adds each name to all three lists, and clearing first keeps a repeat
        ' tick from adding duplicates.
        Dim TempData As OleDb.OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ") '将员工姓名装入下拉列表
        AcceptOrderMan.Items.Clear()
        MainFix.Items.Clear()
        CmbComputMan.Items.Clear()
        Do While TempData.Read()
            AcceptOrderMan.Items.Add(TempData("姓名"))
            MainFix.Items.Add(TempData("姓名"))
            CmbComputMan.Items.Add(TempData("姓名"))
        Loop
        TempData.Close()
        ' Disabling the timer means the lists load only once per enable.
        Timer1.Enabled = False
    End Sub
#Region "查找美容记录"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Reset on every search, because FillFind clears the condition and its parameters after
        ' a successful fill.
        SQLStr = "1=1"
        SQLParams.Clear()
        If Trim(OrderID.Text) <> "" Then
            SQLStr = SQLStr & " And 单号 like ?"
            ' The % wrapping gives a substring match, so "123" matches "A1234".
            SQLParams.Add("%" & Trim(OrderID.Text) & "%")
        End If
        If Trim(CmbComputMan.Text) <> "" Then
            SQLStr = SQLStr & " And 结算员 like ?"
            SQLParams.Add("%" & Trim(CmbComputMan.Text) & "%")
        End If
        If Trim(CarID.Text) <> "" Then
            SQLStr = SQLStr & " And 车牌号 like ?"
            SQLParams.Add("%" & Trim(CarID.Text) & "%")
        End If
        If Trim(MemberCard.Text) <> "" Then
            SQLStr = SQLStr & " And 会员卡号 like ?"
            SQLParams.Add("%" & Trim(MemberCard.Text) & "%")
        End If

        If Trim(CmbGuestID.Text) <> "" Then
            SQLStr = SQLStr & " And 客户编号 like ?"
            SQLParams.Add("%" & Trim(CmbGuestID.Text) & "%")
        End If
        If Trim(GuestName.Text) <> "" Then
            SQLStr = SQLStr & " And 客户名称 like ?"
            SQLParams.Add("%" & Trim(GuestName.Text) & "%")
        End If
        If Trim(AcceptOrderMan.Text) <> "" Then
            SQLStr = SQLStr & " And 接单员 like ?"
            SQLParams.Add("%" & Trim(AcceptOrderMan.Text) & "%")
        End If
        If Trim(MainFix.Text) <> "" Then
            SQLStr = SQLStr & " And 主修 like ?"
            SQLParams.Add("%" & Trim(MainFix.Text) & "%")
        End If
        FillFind()
    End Sub
    Public Sub FillFind()
        ' 单号 comes first because FillFind uses column 0 as the item text and the rest as subitems.
        Dim SelectStr As String = "select 单号,会员卡号,车牌号,客户名称,接单员,主修,总计,已收,说明 from 美容记录 Where " & SQLStr '查找美容记录的语句
        Try
            Dim Comm As OleDb.OleDbDataAdapter
            Comm = New OleDb.OleDbDataAdapter(SelectStr, Connection.Connect)
            For Each ParamValue As String In SQLParams
                ' The "?" name is ignored and only the order in which parameters are added
                ' matters.
                Comm.SelectCommand.Parameters.AddWithValue("?", ParamValue)
            Next
            Dim ds As New DataSet() '生成一个数据集
            Comm.Fill(ds)
            OrderMessage.ListView1.Items.Clear()
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 '第一层遍历查询到的记录
                Dim row1 = Trim(CStr(ds.Tables(0).Rows(i)(0)))
                ' The row index is also used as the image index.
                Dim item As New ListViewItem(row1, i)
                For ii As Integer = 1 To ds.Tables(0).Columns.Count - 1 '第二层遍历记录的各个字段
                    ' Null becomes "" through & "", and IsNumeric("") is false, so it shows blank.
                    ' A numeric value like 12.50 passes through CDbl and shows as 12.5.
                    If ds.Tables(0).Columns(ii).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(i)(ii) & "")) Then
                        item.SubItems.Add(CDbl(ds.Tables(0).Rows(i)(ii) & ""))
                    Else
                        item.SubItems.Add(Trim(ds.Tables(0).Rows(i)(ii) & ""))
                    End If
                Next
                OrderMessage.ListView1.Items.AddRange(New ListViewItem() {item}) '将数据添加到ListView控件中
            Next '列出符合查询条件的美容记录
            SQLStr = ""
            SQLParams.Clear()
        Catch ex As Exception '出错则显示提示
            ' On any failure SQLStr and SQLParams are left as they are.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " 连接数据库")
        End Try
    End Sub
#End Region
End Class
