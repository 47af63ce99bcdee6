' When the form loads, it reads all rows of eight columns from one table through this form's
' Operation instance, binds them to rptProvider and displays the report.
Imports Wuming
Public Class PrintProvider
    Private OperatData As New Operation(Access.Connection.Connect)
    Private Sub PrintProvider_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reProvider As New rptProvider
        Dim SQL As String = "select 供应商编号,供应商名称,供应商类型,联系人 ,电话,传真,邮编,备注 from 供应商信息"
        reProvider.SetDataSource(OperatData.GetDataTable(SQL))
        CrystalReportViewer1.ReportSource = reProvider
    End Sub
End Class
