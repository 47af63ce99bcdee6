' When the form loads, it queries seven columns from every row of one table, binds the result to
' an rptObj report and displays it in the viewer.
Imports Wuming
Public Class PrintObj
    Private OperatData As New Operation(Access.Connection.Connect)
    Private Sub PrintObj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rePriceIncome As New rptObj
        Dim SQL As String = "SELECT 单号, 项目编号, 项目名称, 工时, 工时价, 折扣, 计费方式 FROM 美容记录项目"
        rePriceIncome.SetDataSource(OperatData.GetDataTable(SQL))
        CrystalReportViewer1.ReportSource = rePriceIncome
    End Sub
End Class
