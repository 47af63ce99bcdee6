''' <summary>
''' Searches the 美容项目 table by item number and name, and shows the matches in ListView1 on the
''' HairdressingMessage form. Button2_Click resets SQLStr to "1=1", adds a LIKE condition for each
''' non-blank text box, then calls FillFind. FillFind uses SQLStr as its WHERE clause and blanks it
''' after a successful load, so a search needs the click handler to rebuild it first.
''' </summary>
Public Class HairdressingObjFind
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    Dim SQLStr As String = "1=1"

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        ' Doubling single quotes keeps a typed apostrophe inside the literal, so O'Ne becomes
        ' '%O''Ne%'.
        If Trim(ObjID.Text) <> "" Then SQLStr = SQLStr + " And 项目编号 like '%" & Replace(Trim(ObjID.Text), "'", "''") & "%'"
        If Trim(ObjName.Text) <> "" Then SQLStr = SQLStr + " And 项目名称 like '%" & Replace(Trim(ObjName.Text), "'", "''") & "%'"
        Call FillFind()
    End Sub
    Sub FillFind()
        Dim SQlstr As String
        SQlstr = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注 from 美容项目 Where " & Me.SQLStr
        Try
            Dim ac As New OleDb.OleDbDataAdapter(SQlstr, Access.Connection.Connect)
            Dim ad As New DataSet()
            ac.Fill(ad)
            Access.HairdressingMessage.ListView1.Items.Clear()
            For j As Integer = 0 To ad.Tables(0).Rows.Count - 1
                Dim p As String = Trim(ad.Tables(0).Rows(j).Item(0))
                Dim ls As New ListViewItem(p, j)
                For I As Integer = 1 To ad.Tables(0).Columns.Count - 1
                    ' Non-string columns with numeric text are added through CDbl, so 35.50 shows
                    ' as 35.5; & "" turns a null into empty text.
                    If ad.Tables(0).Columns(I).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ad.Tables(0).Rows(j).Item(I) & "")) Then
                        ls.SubItems.Add(CDbl(ad.Tables(0).Rows(j).Item(I) & ""))
                    Else
                        ls.SubItems.Add(Trim(ad.Tables(0).Rows(j).Item(I) & ""))
                    End If
                Next
                Access.HairdressingMessage.ListView1.Items.AddRange(New ListViewItem() {ls})
            Next
            Me.SQLStr = ""
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
End Class
