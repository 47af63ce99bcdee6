' When the form loads, it reads every row of eight columns from one table, binds the result to a
' new rptMember report and shows it in the viewer.
Imports Wuming

Public Class PrintMember
    Private OperatData As New Operation(Access.Connection.Connect)
    Private Sub PrintMember_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reMember As New rptMember
        Dim SQL As String = "SELECT 卡号,客户名称,发卡日期,折扣,状态,卡余额, 车牌号,备注 " & _
        "FROM 会员信息"
        reMember.SetDataSource(OperatData.GetDataTable(SQL))
        CrystalReportViewer1.ReportSource = reMember
    End Sub
End Class
