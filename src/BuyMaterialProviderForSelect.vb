' Lets the user pick a supplier from the supplier table and hands the choice to the form
' referenced by Access.BuyTargetForm. The timer tick calls FillData, which loads four supplier
' columns into ListView1 with one item per row. Mouse-up enables ButSelect only while a row is
' selected. The button click copies the selected number and name into the target form, then closes
' this form.
Imports System.Data.OleDb
Imports Wuming

Public Class BuyMaterialProviderForSelect
    Dim OperatData As New Operation(Access.Connection.Connect)

    ''' <summary>
    ''' 填写数据
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillData()
        Dim strselect As String
        Dim odadata As OleDbDataAdapter
        Dim DataSet As DataSet
        Dim i, j As Integer
        Dim curRowData As ListViewItem

        strselect = "select 供应商编号,供应商名称,供应商类型,备注 from 供应商信息"

        Try
            ' The adapter runs the query on the shared connection and puts the rows into
            ' Tables(0), with columns in the order of the select list.
            odadata = New OleDbDataAdapter(strselect, Access.Connection.Connect)
            DataSet = New DataSet
            odadata.Fill(DataSet)
            Me.ListView1.Items.Clear()
            For i = 0 To DataSet.Tables(0).Rows.Count - 1

                ' A null supplier number is shown as an empty string.
                Dim str As String = Trim(DataSet.Tables(0).Rows(i).Item(0) & "")
                ' The row index i is passed as the item's image index, and column 0 becomes the
                ' item text.
                curRowData = New ListViewItem(str, i)
                For j = 1 To DataSet.Tables(0).Columns.Count - 1
                    ' Numbers outside text columns are rewritten through CDbl; text such as "007"
                    ' keeps its zeros, and the supplier number in column 0 is only trimmed.
                    If DataSet.Tables(0).Columns(j).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(DataSet.Tables(0).Rows(i).Item(j) & "")) Then
                        curRowData.SubItems.Add(CStr(CDbl(DataSet.Tables(0).Rows(i).Item(j) & "")))
                    Else
                        curRowData.SubItems.Add(Trim(DataSet.Tables(0).Rows(i).Item(j) & ""))
                    End If

                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {curRowData})
            Next

        Catch ex As Exception
            ' Any failure in the query, the loop or a conversion shows this same message. Rows
            ' added before the failure stay in the cleared list.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 starts enabled, so the first tick turns itself off and loads the list once after
    ''' the form is shown.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        Call FillData()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' The button state is set here on mouse release.
        If ListView1.SelectedItems.Count > 0 Then
            Me.ButSelect.Enabled = True
        Else
            Me.ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 And Me.ButSelect.Enabled = True Then

        ElseIf ListView1.SelectedItems.Count > 0 And Me.ButSelect.Enabled = False Then

        ElseIf ListView1.SelectedItems.Count <= 0 And Me.ButSelect.Enabled = True Then

        Else
            Me.ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' The combo is rebuilt with two fixed entries and then the chosen supplier number. This
        ' makes the Text assigned next match an existing item.
        Access.BuyTargetForm.CmbProviderID.Items.Clear()
        Access.BuyTargetForm.CmbProviderID.Items.Add("[浏览....]")
        Access.BuyTargetForm.CmbProviderID.Items.Add("[临时供应商]")
        Access.BuyTargetForm.CmbProviderID.Items.Add(ListView1.SelectedItems(0).SubItems.Item(0).Text)

        Access.BuyTargetForm.CmbProviderID.Text = ListView1.SelectedItems(0).SubItems.Item(0).Text
        ' SubItems(1) holds the supplier name column, because SubItems(0) is the item text.
        Access.BuyTargetForm.ProviderName.Text = ListView1.SelectedItems(0).SubItems.Item(1).Text

        Me.Close()
    End Sub

    Private Sub BuyMaterialProviderForSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shifts the form 150 pixels right and 50 up from where it stood before Load.
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub
End Class
