' Searches supplier records by optional partial matches on type, contact, ID and name, and shows
' the hits in the list on the ProviderMessage form. Button2_Click builds a WHERE fragment and a
' matching list of LIKE values in the shared fields SQLStr and SQLParams. FillFind then runs the
' query and clears both fields after a successful fill. The load handler fills the type drop-down.
Imports System.Data.OleDb
Public Class ProviderFind
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Starts as "1=1" so every filter can be appended as " And ... like ?" whether or not an
    ''' earlier one was added; with no filters the query returns all rows.
    ''' </summary>
    Dim SQLStr As String = "1=1"
    Dim SQLParams As New List(Of String)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Both are reset first so filters from an earlier search never carry over. OleDb binds ?
        ' placeholders by position, so the values must be added in clause order; for example type
        ' 木 and name A give "1=1 And 供应商类型 like ? And 供应商名称 like ?" with "%木%" then "%A%".
        SQLStr = "1=1"
        SQLParams.Clear()
        If Trim(CmbProviderType.Text) <> "" Then
            SQLStr = SQLStr & " And 供应商类型 like ?"     '供应商类型
            SQLParams.Add("%" & Trim(CmbProviderType.Text) & "%")
        End If
        If Trim(ConnectMan.Text) <> "" Then
            SQLStr = SQLStr & " And 联系人 like ?"     '联系人
            SQLParams.Add("%" & Trim(ConnectMan.Text) & "%")
        End If
        If Trim(ProviderID.Text) <> "" Then
            SQLStr = SQLStr & " And 供应商编号 like ?"     '供应商编号
            SQLParams.Add("%" & Trim(ProviderID.Text) & "%")
        End If
        If Trim(ProviderName.Text) <> "" Then
            SQLStr = SQLStr & " And 供应商名称 like ?"     '供应商名称
            SQLParams.Add("%" & Trim(ProviderName.Text) & "%")
        End If
        FillFind()
    End Sub
    '填充供应商查询结果
    Public Sub FillFind()
        Dim AllStr As String
        AllStr = "select 供应商编号,供应商名称,供应商类型,联系人 ,电话,传真,邮编,备注 from 供应商信息 Where " & SQLStr
        ''构建OLEDBDataAdapter对象，通过它可将数据库中的内容抽出来
        Try
            Dim adapter As New OleDbDataAdapter(AllStr, Access.Connection.Connect)
            For Each SQLParam As String In SQLParams
                ' The name "?" plays no part in matching; each value binds to the next placeholder
                ' in list order.
                adapter.SelectCommand.Parameters.AddWithValue("?", SQLParam)
            Next
            Dim set1 As New DataSet
            ''将查询到的内容填入到DataSet集对象中
            adapter.Fill(set1)
            Access.ProviderMessage.ListView1.Items.Clear()
            Dim i, j As Integer
            For i = 0 To set1.Tables(0).Rows.Count - 1
                Dim sProviderID As String = Trim(set1.Tables(0).Rows(i).Item(0))     '获取供应商编号
                ' The ID becomes the item text and the row index is passed as the image index; the
                ' remaining columns follow as subitems in query order.
                Dim lvItem As New ListViewItem(sProviderID, i)
                For j = 1 To set1.Tables(0).Columns.Count - 1
                    ' Numbers outside text columns go through CDbl; text such as "007" shows as 007;
                    ' & "" turns a null into empty text.
                    If set1.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(set1.Tables(0).Rows(i).Item(j) & "")) = True Then
                        lvItem.SubItems.Add(CDbl(set1.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        lvItem.SubItems.Add(Trim(set1.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Access.ProviderMessage.ListView1.Items.AddRange(New ListViewItem() {lvItem})
            Next
            ' Cleared only after a successful fill, so the next FillFind relies on Button2_Click
            ' rebuilding the filter first.
            SQLStr = ""
            SQLParams.Clear()
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub ProviderFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Reads every supplier type name into the drop-down; if the query fails before Clear,
            ' the previous items stay.
            Dim Types As OleDbDataReader = OperatData.GetRecords("select 名称 from 供应商类型 ")
            CmbProviderType.Items.Clear()
            While Types.Read()
                CmbProviderType.Items.Add(Types.Item("名称"))
            End While
            Types.Close()
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
End Class
