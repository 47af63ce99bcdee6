' Shows a purchase summary: FillData groups purchase amounts by material name into ListView1, and
' the form's Load then appends a totals row built from the purchase records. Load and Activated
' both set the main form's tool menu references to Nothing and disable its add, delete, edit, find
' and print buttons. The totals row is added only on Load, after FillData has cleared and refilled
' the list.
Imports System.Data.OleDb
Public Class BuyMoneyCount
    ''' <summary>
    ''' Reader source for the two totals queries in Load, built on the same connection object that
    ''' FillData's adapter uses.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    '按材料名称汇总采购金额
    Public Sub FillData()
        Dim SelectString As String
        SelectString = "select 材料名称,sum(金额) from 采购配件材料 Group by 材料名称"
        Try
            ' Any failure while querying or filling ends in the message box, so the list keeps
            ' whatever it held at that point.
            Dim AllOrder As New OleDb.OleDbDataAdapter(SelectString, Access.Connection.Connect)

            Dim IfoDataSet As New DataSet
            Call AllOrder.Fill(IfoDataSet)
            ListView1.Items.Clear()
            Dim i As Integer
            For i = 0 To IfoDataSet.Tables(0).Rows.Count - 1
                '创建ListView的行项
                Dim str As String = Trim(CType(IfoDataSet.Tables(0).Rows(i).Item(0), String))
                ' The row index is passed as the item's image index.
                Dim ly As New ListViewItem(str, i)
                '把第二列以后的信息作为行项的子项加入到Listview中
                Dim ii As Integer
                For ii = 1 To IfoDataSet.Tables(0).Columns.Count - 1
                    ' A non-text numeric value goes through CDbl, so a sum of 12.50 shows as
                    ' "12.5"; a null sum becomes "" and takes the text branch, showing an empty
                    ' cell.
                    If IfoDataSet.Tables(0).Columns(ii).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(IfoDataSet.Tables(0).Rows(i).Item(ii) & "")) Then
                        ly.SubItems.Add(CStr(CDbl(IfoDataSet.Tables(0).Rows(i).Item(ii) & "")))
                    Else
                        ly.SubItems.Add(Trim(IfoDataSet.Tables(0).Rows(i).Item(ii) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {ly})
            Next
        Catch myerror As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub BuyMoneyCount_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Running the same reset on every activation puts the main toolbar back into this state
        ' when the user returns from another form.
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing

        Mainfrm.ToolAdd.Enabled = False
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = False
    End Sub

    Private Sub BuyMoneyCount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing

        Mainfrm.ToolAdd.Enabled = False
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False
        Mainfrm.ToolPrint.Enabled = False

        ' FillData clears the list, so it must run before the totals row is appended.
        FillData()

        Dim countLi As ListViewItem
        Dim SumMoney As Double = 0
        Dim InMoney As Double = 0
        Dim Dread As OleDbDataReader = OperatData.GetRecords("select 总额 from 采购记录 ")
        While Dread.Read()
            ' The fractional part of each row is kept, so 10.5 and 10.5 give 21.
            SumMoney = SumMoney + Val(Dread("总额"))
        End While
        Dread.Close()

        Dim yDread As OleDbDataReader = OperatData.GetRecords("select 已付 from 采购记录 ")
        While yDread.Read()
            InMoney = InMoney + Val(yDread("已付"))
        End While
        yDread.Close()

        ' For example, records with 总额 100 and 50.5 and 已付 80 and 0 give the cells "总计：", "150.5"
        ' and "80".
        countLi = New ListViewItem("总计：")
        countLi.SubItems.Add(SumMoney & "")
        countLi.SubItems.Add(InMoney & "")

        ListView1.Items.AddRange(New ListViewItem() {countLi})
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click

    End Sub
End Class
