' Searches vehicle records by model, plate number, customer number and customer name, and shows
' the matches in the list view of the CarMessage form. Loading the form fills the model drop-down
' from the model table through OperatData. The search button builds a WHERE clause in SQLStr, then
' FillCarFind appends it to its query, fills a DataSet and rebuilds the list.
Option Explicit On
Imports System
Imports System.Data.OleDb


Public Class CarFind

    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Starting from "1=1" lets each filter be appended as " And ..." without checking whether it
    ''' is the first; with no filters every row matches.
    ''' </summary>
    Dim SQLStr As String = "1=1"

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '查找

        SQLStr = "1=1"
        If Trim(CmbCarType.Text) <> "" Then
            ' Doubling single quotes keeps typed text inside the SQL literal, so O'Neil becomes
            ' O''Neil; the surrounding % wildcards match the text anywhere in the field.
            SQLStr = SQLStr & " And 车型 like '%" & Replace(Trim(CmbCarType.Text), "'", "''") & "%'"
        End If
        If Trim(CarID.Text) <> "" Then
            SQLStr = SQLStr & " And 车牌号 like '%" & Replace(Trim(CarID.Text), "'", "''") & "%'"
        End If
        If Trim(GuestID.Text) <> "" Then
            SQLStr = SQLStr & " And 客户编号 like '%" & Replace(Trim(GuestID.Text), "'", "''") & "%'"
        End If
        If Trim(GuestName.Text) <> "" Then
            SQLStr = SQLStr & " And 客户名称 like '%" & Replace(Trim(GuestName.Text), "'", "''") & "%'"
        End If
        FillCarFind()

    End Sub

    Sub FillCarFind()
        Dim SqlStr1 As String
        SqlStr1 = "select 车牌号,客户名称,联系人,司机,电话,车型,发动机号,座位数,备注 from 车辆信息 Where " & Me.SQLStr
        Dim OleDataAdapter1 As OleDbDataAdapter
        Dim i As Integer
        Dim K As Integer
        Dim OleDataSet1 As DataSet
        Dim lvi As ListViewItem
        Dim SR As String
        Try
            OleDataAdapter1 = New OleDbDataAdapter(SqlStr1, Access.Connection.Connect)
            OleDataSet1 = New DataSet
            OleDataAdapter1.Fill(OleDataSet1)

            Access.CarMessage.ListView1.Items.Clear()
            For i = 0 To OleDataSet1.Tables(0).Rows.Count - 1
                SR = Trim(OleDataSet1.Tables(0).Rows(i).Item(0))
                lvi = New ListViewItem(SR, i)
                For K = 1 To OleDataSet1.Tables(0).Columns.Count - 1
                    ' Concatenating "" turns a DBNull cell into an empty string before the test;
                    ' numeric values are added untrimmed, all others trimmed.
                    If IsNumeric(Trim(OleDataSet1.Tables(0).Rows(i).Item(K) & "")) Then

                        lvi.SubItems.Add(OleDataSet1.Tables(0).Rows(i).Item(K) & "")
                    Else
                        lvi.SubItems.Add(Trim(OleDataSet1.Tables(0).Rows(i).Item(K) & ""))
                    End If
                Next
                Access.CarMessage.ListView1.Items.AddRange(New ListViewItem() {lvi})
            Next
            ' Cleared after a successful fill; the search handler always rebuilds it from "1=1"
            ' before calling here.
            Me.SQLStr = ""

        Catch ex As Exception
            ' Any failure, including one partway through the loop, shows the same notice, so the
            ' list may be left empty or partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub CarFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If loading fails, a notice shows, the list stays empty and typing a model still works.
        Dim reader As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            '车型
            reader = OperatData.GetRecords("select 名称 from 车型 ")
            CmbCarType.Items.Clear()
            While reader.Read

                CmbCarType.Items.Add(reader.Item("名称"))

            End While
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try

    End Sub
End Class
