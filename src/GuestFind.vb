' Searches customer records by up to four form fields and lists the matches in the ListView on
' Access.GuestMessage. The button handler rebuilds the filter text and its value list together,
' then calls FillFind. FillFind binds the values to "?" placeholders in the order they were added.
' On load, the customer-type combo box is filled from the type table.
Imports Wuming
Imports System.Data.OleDb
Imports System.Data
Public Class GuestFind
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Starting from "1=1" lets every criterion be appended with " And", whether or not an earlier
    ''' one was added.
    ''' </summary>
    Private SQLStr As String = "1=1"
    ''' <summary>
    ''' Holds one value per "?" in SQLStr, in the same order, because OleDb binds parameters by
    ''' position rather than by name.
    ''' </summary>
    Private SQLValues As New List(Of String)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        SQLValues.Clear()
        If Trim(Me.CmbCarType.Text) <> "" Then
            SQLStr &= " And 客户类型 like ?"
            ' For example, a type entered as " VIP " becomes "%VIP%", which matches any type
            ' containing VIP.
            SQLValues.Add("%" & Trim(Me.CmbCarType.Text) & "%")
        End If
        If Trim(Me.CardID.Text) <> "" Then
            SQLStr &= " And 卡号 like ?"
            SQLValues.Add("%" & Trim(Me.CardID.Text) & "%")
        End If
        If Trim(Me.GuestID.Text) <> "" Then
            SQLStr &= " And 客户编号 like ?"
            SQLValues.Add("%" & Trim(Me.GuestID.Text) & "%")
        End If
        If Trim(Me.GuestName.Text) <> "" Then
            SQLStr &= " And 客户名称 like ?"
            SQLValues.Add("%" & Trim(Me.GuestName.Text) & "%")
        End If
        Call FillFind()
    End Sub

    Public Sub FillFind()

        Dim strSource As String = "select 客户编号,客户名称,客户类型,联系人 ,电话,手机,传真,备注 from 客户信息 Where " & SQLStr
        '声明一个适配器
        Try
            Dim myAdapter As New OleDb.OleDbDataAdapter(strSource, Access.Connection.Connect)
            For Each value As String In SQLValues
                myAdapter.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            Dim myDataSet As New DataSet

            myAdapter.Fill(myDataSet)
            Dim i, j As Integer
            Access.GuestMessage.ListView1.Items.Clear()
            For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                ' Column 0, the customer number, becomes the item text, and the row index i
                ' doubles as the image index.
                Dim listitem As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(Trim(myDataSet.Tables(0).Rows(i).Item(0)), i)
                For j = 1 To myDataSet.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull into an empty string. Numbers outside text
                    ' columns go through CDbl; a stored "007" is listed as "007".
                    If myDataSet.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(myDataSet.Tables(0).Rows(i).Item(j) & "")) Then
                        listitem.SubItems.Add(CDbl(myDataSet.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        listitem.SubItems.Add(Trim(myDataSet.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Access.GuestMessage.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {listitem})
            Next
            ' The filter is cleared only after a successful fill; when an exception is caught, the
            ' filter keeps its criteria.
            SQLStr = ""
            SQLValues.Clear()
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    Private Sub GuestFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dbr As OleDbDataReader = Nothing
        Try
            dbr = OperatData.GetRecords("select 名称 from 客户类型 ")
            Me.CmbCarType.Items.Clear()
            While dbr.Read
                Me.CmbCarType.Items.Add(dbr("名称"))
            End While
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        Finally
            ' The reader is closed in Finally, so it is released even when Read or Add throws.
            If dbr IsNot Nothing Then dbr.Close()
        End Try
    End Sub
End Class
