' Searches member records by card type, card number, customer number and customer name, and shows
' the matches in the list view on Access.MemberMessage. On load, the card-type combo box is filled
' from the 会员类型 table. The search button builds a filter in the shared SQLStr field, and FillFind
' runs the query with it and rebuilds the list. FillFind reads SQLStr, so the filter must be set
' before it is called.
Imports System.Data.OleDb

Public Class MemberFind
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' "1=1" is always true, so each filter can be appended with " And " whether or not an earlier
    ''' one was added.
    ''' </summary>
    Dim SQLStr As String = "1=1"

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        If Trim(CmbMemberType.Text) <> "" Then
            ' Each filter is a contains-match, so "12" finds card "A123". Doubling each apostrophe
            ' keeps typed text inside the SQL literal.
            SQLStr = SQLStr & " And 卡类型 like '%" & Replace(Trim(CmbMemberType.Text), "'", "''") & "%'"
        End If
        If Trim(MemberID.Text) <> "" Then
            SQLStr = SQLStr & " And 卡号 like '%" & Replace(Trim(MemberID.Text), "'", "''") & "%'"
        End If
        If Trim(GuestID.Text) <> "" Then
            SQLStr = SQLStr & " And 客户编号 like '%" & Replace(Trim(GuestID.Text), "'", "''") & "%'"
        End If
        If Trim(GuestName.Text) <> "" Then
            SQLStr = SQLStr & " And 客户名称 like '%" & Replace(Trim(GuestName.Text), "'", "''") & "%'"
        End If
        FillFind()
    End Sub

    Public Sub FillFind()
        ' Column 0 (卡号) becomes the item text, and the other seven columns become subitems in this
        ' order.
        Dim strSql As String = "select 卡号,客户名称,发卡日期,卡余额 ,折扣,状态,车牌号,备注 from 会员信息 Where " & SQLStr
        Try
            Dim MyDa As New OleDbDataAdapter(strSql, Access.Connection.Connect)
            Dim MyDs As New DataSet
            MyDa.Fill(MyDs)
            '清空listview控件
            Access.MemberMessage.ListView1.Items.Clear()
            '循环数据集赋值给listview

            For i As Integer = 0 To MyDs.Tables(0).Rows.Count - 1
                '定义临时变量 存储客户编号
                Dim Str As String
                ' This is the 卡号 value, the first selected column.
                Str = Trim(MyDs.Tables(0).Rows(i).Item(0))
                '定义列表行
                Dim ListItem As New ListViewItem(Str, i)
                For j As Integer = 1 To MyDs.Tables(0).Columns.Count - 1
                    '判断是否为数字
                    If MyDs.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(MyDs.Tables(0).Rows(i).Item(j) & "")) Then
                        ' Adding "" turns a null cell into empty text. Numbers outside text
                        ' columns go through Double; text such as "007" shows as it is stored.
                        ListItem.SubItems.Add(CDbl(MyDs.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        ListItem.SubItems.Add(Trim(MyDs.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                '把行添加到控件中
                Access.MemberMessage.ListView1.Items.AddRange(New ListViewItem() {ListItem})
            Next
            ' The filter is cleared only after a successful fill.
            SQLStr = ""
        Catch ex As Exception
            ' Any failure shows this same message, including a bad query.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub MemberFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初始化查找界面
        Try
            Dim MyOleDr As OleDbDataReader
            Dim TypeSql As String = "select 名称 from 会员类型 "
            MyOleDr = OperatData.GetRecords(TypeSql)
            '清空控件信息
            CmbMemberType.Items.Clear()
            '循环添加信息到控件
            While MyOleDr.Read
                CmbMemberType.Items.Add(MyOleDr.Item("名称"))
            End While
            MyOleDr.Close()
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
End Class
