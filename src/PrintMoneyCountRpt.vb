' When the form loads, it fills a PrintMoneyCount report from a three-column query and shows it in
' the viewer.
Imports Wuming
Public Class PrintMoneyCountRpt
    Private OperatData As New Operation(Access.Connection.Connect)
    Private Sub PrintMoneyCountRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rePriceIncome As New PrintMoneyCount
        ' The query has no WHERE clause, so every row of the table reaches the report.
        Dim SQL As String = "select 项目名称,总计,已交易 from 财务统计"
        rePriceIncome.SetDataSource(OperatData.GetDataTable(SQL))
        CrystalReportViewer1.ReportSource = rePriceIncome
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class
