' Adds or edits one row of the 美容材料 table through a dialog form. On load, the car-type list is
' filled from the 车型 table. The confirm button checks the entered ID, rejects duplicates, and then
' runs an INSERT or UPDATE built from the form fields. On success it refreshes the main form,
' closes, and disables the main form's edit and delete tools. Before showing the form, callers set
' IsAddRecord, and for edits they also set KeyString.
Imports System.Data.OleDb
Public Class HairdressingMaterialEdit


    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' In edit mode this value is the WHERE key, and it also lets the unchanged ID pass the
    ''' duplicate check.
    ''' </summary>
    Public KeyString As String = ""   '原来的材料编号（修改时的关键字）
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    'SQL 字符串中的单引号转义
    Private Function Quote(ByVal Value As String) As String
        ' Doubling each quote keeps the SQL literal intact, so O'Neil becomes O''Neil.
        Return Replace(Value, "'", "''")
    End Function

    '确定
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '判断是添加还是修改
        If Trim(Me.MaterialID.Text) = "" Then
            MsgBox("编号不能为空！", MsgBoxStyle.Information, "提示")
            Me.MaterialID.Focus()
            Exit Sub
        End If
        '添加
        If IsAddRecord Then
            ' Concatenating "" turns a Nothing result into an empty string, so only an existing
            ' equal ID counts as a duplicate.
            If OperatData.GetUniqueValue("select 材料编号 from 美容材料 where 材料编号='" & Quote(Trim(Me.MaterialID.Text)) & "'") & "" = Trim(Me.MaterialID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                Me.MaterialID.Focus()
                Exit Sub
            Else
                ' Val parses the leading number, so "12.5元" gives 12.5 and "abc" gives 0.
                If OperatData.InsertRecords("insert into 美容材料 (材料编号,材料名称,车型,单位,进货价,销售价,仓位,备注)  values ( '" & Quote(Trim(Me.MaterialID.Text)) & "','" & Quote(Trim(Me.MaterialName.Text)) & "','" & Quote(Trim(Me.CmbCarType.Text)) & "','" & Quote(Trim(Me.MaterialUnit.Text)) & "'," & Val(Me.InPrice.Text) & "," & Val(Me.OutPrice.Text) & ",'" & Quote(Trim(Me.InAddress.Text)) & "','" & Quote(Trim(Me.Explain.Text)) & "')") Then
                    Mainfrm.ToolMenuReFresh.PerformClick()
                    MsgBox("添加美容项目成功！", MsgBoxStyle.Information, "提示")
                    Me.Close()
                    Mainfrm.ToolDel.Enabled = False
                    Mainfrm.ToolEdit.Enabled = False
                End If
            End If
        Else     '修改
            ' A renamed ID is checked for duplicates, but an unchanged ID is not, because the row
            ' would only match itself.
            If Trim(Me.MaterialID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 材料编号 from 美容材料 where 材料编号='" & Quote(Trim(Me.MaterialID.Text)) & "'") & "" = Trim(Me.MaterialID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                Me.MaterialID.Focus()
                Exit Sub
            End If
            ' Matching on the old key allows the ID to be renamed, and any update count above zero
            ' counts as success.
            If OperatData.UpdateRecords("update 美容材料 set 材料编号='" & Quote(Trim(Me.MaterialID.Text)) & "',材料名称='" & Quote(Trim(Me.MaterialName.Text)) & "',车型='" & Quote(Trim(Me.CmbCarType.Text)) & "',单位='" & Quote(Trim(Me.MaterialUnit.Text)) & "',进货价=" & Val(Me.InPrice.Text) & ",销售价=" & Val(Me.OutPrice.Text) & ",仓位='" & Quote(Trim(Me.InAddress.Text)) & "',备注='" & Quote(Trim(Me.Explain.Text)) & "' Where 材料编号='" & Quote(KeyString) & "'") > 0 Then
                Mainfrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改美容项目成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub HairdressingMaterialEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SearchData As OleDbDataReader
        SearchData = OperatData.GetRecords("select 名称 from 车型 ")
        Me.CmbCarType.Items.Clear()
        ' The reader is read to the end and then closed.
        While SearchData.Read
            Me.CmbCarType.Items.Add(SearchData.Item("名称"))

        End While
        SearchData.Close()
    End Sub

End Class
