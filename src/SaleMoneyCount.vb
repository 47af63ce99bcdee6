' Shows sales amounts per material in a list view and ends the list with a grand-total row. On
' load, the main form's toolbar menu members are cleared and its buttons disabled. FillData then
' fills the list from a grouped query. Two data readers then sum the total and received columns of
' the sales records into the final row. Activation repeats the toolbar reset so returning to this
' form leaves the buttons disabled.
Imports Wuming
Public Class SaleMoneyCount

    ''' <summary>
    ''' Built once from the shared connection; Load uses its GetRecords to open the two summing
    ''' readers.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    '填充数据
    Public Sub FillData()
        Dim strsql As String
        Dim i As Integer
        Dim j As Integer
        Dim Ds As DataSet
        Dim lsv As ListViewItem
        Dim Bt As String
        ' Returns one row per material name with its summed amount; column 0 becomes the item text
        ' and every later column becomes a subitem.
        strsql = "select 材料名称,sum(金额) from 销售记录材料 Group by 材料名称"
        Try
            Dim sqlda As New OleDb.OleDbDataAdapter(strsql, Access.Connection.Connect)
            Ds = New DataSet
            sqlda.Fill(Ds)
            ListView1.Items.Clear()
            For i = 0 To Ds.Tables(0).Rows.Count - 1
                Bt = Trim(Ds.Tables(0).Rows(i).Item(0))
                ' The second argument is an image index, so row i uses image i of any attached
                ' image list.
                lsv = New ListViewItem(Bt, i)
                For j = 1 To Ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string, and IsNumeric of that is
                    ' false, so null cells fall to the text branch as blanks.
                    If Ds.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(Ds.Tables(0).Rows(i).Item(j) & "")) Then
                        lsv.SubItems.Add(CDbl(Ds.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        lsv.SubItems.Add(Trim(Ds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {lsv})
            Next
        Catch ex As Exception
            '无法访问数据库
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    '窗体激活
    Private Sub SaleMoneyCount_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Activation can follow a switch from another form, so the same reset as in Load runs
        ' again.
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing
        '工具条设置
        Mainfrm.ToolAdd.Enabled = False '黑
        Mainfrm.ToolDel.Enabled = False '黑
        Mainfrm.ToolEdit.Enabled = False '黑
        Mainfrm.ToolFind.Enabled = False '黑
        Mainfrm.ToolPrint.Enabled = False '黑
    End Sub

    '窗体加载
    Private Sub SaleMoneyCount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing
        '工具条设置
        Mainfrm.ToolAdd.Enabled = False '黑
        Mainfrm.ToolDel.Enabled = False '黑
        Mainfrm.ToolEdit.Enabled = False '黑
        Mainfrm.ToolFind.Enabled = False '黑
        Mainfrm.ToolPrint.Enabled = False '黑
        ' Must run before the total row is added, because FillData clears the list first.
        FillData()
        Dim ListStr As ListViewItem
        Dim SumMoney As Double = 0
        Dim InMoney As Double = 0
        Dim SumReader As OleDb.OleDbDataReader = OperatData.GetRecords("select 总额 from 销售记录 ")
        While SumReader.Read
            ' Each addition is stored back into a Double, so fractional amounts are kept: 0
            ' + 12.5 gives 12.5.
            SumMoney = SumMoney + Val(SumReader("总额"))
        End While
        SumReader.Close()
        ' Sums the received amounts the same way; Val yields 0 for text that does not start with a
        ' number.
        Dim InReader As OleDb.OleDbDataReader = OperatData.GetRecords("select 已收 from 销售记录 ")
        While InReader.Read
            InMoney = InMoney + Val(InReader("已收"))
        End While
        InReader.Close()
        ListStr = New ListViewItem("总计：")

        ' The sum lands under the amount column beside the label, and the received total goes in
        ' the next column.
        ListStr.SubItems.Add(SumMoney & "")
        ListStr.SubItems.Add(InMoney & "")
        ListView1.Items.AddRange(New ListViewItem() {ListStr})
    End Sub

End Class
