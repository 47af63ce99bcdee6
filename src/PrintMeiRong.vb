''' <summary>
''' Fills the order report with every order, including totals and amounts received, when the form
''' loads.
''' </summary>
Public Class PrintMeiRong

    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub PrintMeiRong_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New rptPrintMeiRong
        ' Where 1=1 keeps every order.
        obj.SetDataSource(OperatData.GetDataTable("select 车牌号,车型,客户编号,客户名称,进厂时间,总计,已收 from 美容记录 Where 1=1"))
        Me.CrystalReportViewer1.ReportSource = obj
    End Sub
End Class
