''' <summary>
''' Lists every material from 美容材料 in ListView1 and fills three computed columns per row: total
''' purchased from 采购配件材料, total used from 销售记录材料 plus 美容记录材料, and their difference. FillData must
''' run first, because the recalculation handlers only rewrite the sub-items of rows that are
''' already there. Timer1 does the first load and calculation. Button1 and the refresh menu item
''' repeat only the calculation on the current rows. Load disables the main form's toolbar actions
''' while this form is shown.
''' </summary>
Public Class InWaSurplus

    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    Public Sub FillData()
        Dim Sqlstring As String
        ' 车型 is selected four times so each row has sub-items 3, 4 and 5, which the recalculation
        ' later overwrites with purchase, usage and remainder.
        Sqlstring = "select 材料编号,材料名称,车型,车型 ,车型 ,车型  from 美容材料"
        Try
            Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Sqlstring, Access.Connection.Connect)
            Dim ds As DataSet = New DataSet
            da.Fill(ds)
            ' Clearing first keeps a repeated fill from duplicating rows.
            ListView1.Items.Clear()
            Dim i As Integer
            Dim j As Integer
            Dim item As ListViewItem
            Dim t As String
            For i = 0 To ds.Tables(0).Rows.Count - 1
                t = Trim(ds.Tables(0).Rows(i)(0))
                ' The item text becomes SubItems(0), the material code used in the later queries;
                ' i is passed as the image index.
                item = New ListViewItem(t, i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string; numbers outside text columns
                    ' are normalised through CDbl, so 5.0 shows as 5.
                    If ds.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(i)(j) & "")) Then
                        item.SubItems.Add(CStr(CDbl(ds.Tables(0).Rows(i)(j) & "")))
                    Else
                        item.SubItems.Add(Trim(ds.Tables(0).Rows(i)(j) & ""))
                    End If

                Next
                ListView1.Items.AddRange(New ListViewItem() {item})
            Next

        Catch ex As Exception
            ' Any exception, including one partway through the loop, lands here, and rows already
            ' added stay in the list.
            MsgBox("无法打开数据库！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The timer is disabled before the slow work, so this handler runs once.
        Me.Timer1.Enabled = False
        Me.FillData()

        Dim i As Integer
        For i = 0 To Me.ListView1.Items.Count - 1
            ' Doubling each quote keeps a code such as A'1 inside the SQL literal. Val gives 0 for
            ' any text that does not start with a number.
            Me.ListView1.Items.Item(i).SubItems(3).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 采购配件材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号"))
            ' Usage is the sales sum plus the beauty-record sum. For example, 3 sold and 2 used
            ' gives 5.
            Me.ListView1.Items.Item(i).SubItems(4).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 销售记录材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号")) _
                    + Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 美容记录材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号"))

            ' The cells are parsed back with Val. With 10 purchased and 5 used, the remainder is
            ' 5.
            Me.ListView1.Items.Item(i).SubItems(5).Text = Val(Me.ListView1.Items.Item(i).SubItems(3).Text) - Val(Me.ListView1.Items.Item(i).SubItems(4).Text)

        Next
    End Sub
    Public Sub CountSuplusValue()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        For i = 0 To Me.ListView1.Items.Count - 1
            Me.ListView1.Items.Item(i).SubItems(3).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 采购配件材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号"))
            ' Val(-Val(x)) negates the beauty sum, and subtracting it adds it. For 3 and 2 this
            ' gives 3 - (-2) = 5, the same as the timer.
            Me.ListView1.Items.Item(i).SubItems(4).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 销售记录材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号")) _
                    - Val(-Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 美容记录材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号")))

            Me.ListView1.Items.Item(i).SubItems(5).Text = Val(Me.ListView1.Items.Item(i).SubItems(3).Text) - Val(Me.ListView1.Items.Item(i).SubItems(4).Text)

        Next
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Dim i As Integer
        For i = 0 To Me.ListView1.Items.Count - 1
            Me.ListView1.Items.Item(i).SubItems(3).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 采购配件材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号"))
            ' This is the same arithmetic as Button1, so the refresh menu and the button always
            ' agree.
            Me.ListView1.Items.Item(i).SubItems(4).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 销售记录材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号")) _
                    - Val(-Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 美容记录材料 where 材料编号='" & Replace(Me.ListView1.Items.Item(i).SubItems(0).Text, "'", "''") & "' group by 材料编号")))

            Me.ListView1.Items.Item(i).SubItems(5).Text = Val(Me.ListView1.Items.Item(i).SubItems(3).Text) - Val(Me.ListView1.Items.Item(i).SubItems(4).Text)

        Next
    End Sub

    Private Sub InWaSurplus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form's menu references are cleared before its toolbar buttons are disabled,
        ' since this view has no add, edit, delete, find or print action.
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        mainfrm.ToolMenuPrint = Nothing
        mainfrm.ToolMenuFind = Nothing
        mainfrm.ToolMenuReFresh = Nothing
        mainfrm.ToolMenuTimer = Nothing
        mainfrm.ToolMenuListView = Nothing

        mainfrm.ToolAdd.Enabled = False
        mainfrm.ToolDel.Enabled = False
        mainfrm.ToolEdit.Enabled = False
        mainfrm.ToolFind.Enabled = False
        mainfrm.ToolPrint.Enabled = False

    End Sub
End Class
