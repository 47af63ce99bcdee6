''' <summary>
''' On load, builds an rptSale report over the eight listed columns of every 销售记录 row and shows it
''' in the viewer. A failed query yields an empty table.
''' </summary>
Public Class rptPrintSale

    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub rptPrintSale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New rptSale
        obj.SetDataSource(OperatData.GetDataTable("select 单号,客户编号,客户名称,业务员,总额,已收,日期,说明 from 销售记录"))
        Me.CrystalReportViewer1.ReportSource = obj
    End Sub
End Class
