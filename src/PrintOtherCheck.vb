' When the form loads, it runs an unfiltered seven-column query, binds the result to a new
' rptOtherCheck report and shows that report in the viewer.
Imports Wuming
Public Class PrintOtherCheck
    Private OperatData As New Operation(Access.Connection.Connect)
    Private Sub PrintOtherCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reConsume As New rptOtherCheck
        Dim SQL As String = "select 序号,用途,类型,金额 ,经手人,日期,说明 from 其它收支"
        reConsume.SetDataSource(OperatData.GetDataTable(SQL))
        CrystalReportViewer1.ReportSource = reConsume
    End Sub
End Class
