''' <summary>
''' Loads the report of materials used per order when the form loads and displays it.
''' </summary>
Public Class PrintMaterial

    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub PrintMaterial_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New rptMaterial
        ' Each row is one material used on an order, keyed by 单号, and Where 1=1 keeps all of them.
        obj.SetDataSource(OperatData.GetDataTable("SELECT 单号,材料编号,材料名称,数量,单价 FROM 美容记录材料 Where 1=1"))
        Me.CrystalReportViewer1.ReportSource = obj
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class
