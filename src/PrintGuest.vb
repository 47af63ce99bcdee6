''' <summary>
''' Fills the customer report with all customer records when the form loads and shows it.
''' </summary>
Public Class PrintGuest

    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub PrintGuest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New rptGuest
        ' No Where clause, so every customer is listed.
        obj.SetDataSource(OperatData.GetDataTable("select 客户编号,客户名称,客户类型,联系人 ,电话,手机,传真,备注 from 客户信息"))
        Me.CrystalReportViewer1.ReportSource = obj
    End Sub
End Class
