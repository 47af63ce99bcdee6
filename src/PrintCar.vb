''' <summary>
''' Fills the vehicle report with all vehicle records when the form loads and shows it.
''' </summary>
Public Class PrintCar

    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub PrintCar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New rptCar
        ' Where 1=1 matches every row.
        obj.SetDataSource(OperatData.GetDataTable("select 车牌号,客户名称,联系人,司机,电话,车型,发动机号,座位数,备注 from 车辆信息 Where 1=1"))
        Me.CrystalReportViewer1.ReportSource = obj
    End Sub
End Class
