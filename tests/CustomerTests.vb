''' <summary>
''' Runs the 客户信息 list end to end. AddCustomer fills GuestEdit for two customers. The test then
''' checks the details shown on a click, an edit, a find by name, a delete with its confirmation and
''' the print window, and finally opens a car editor from the customer that remains. Every step acts
''' on the one list window returned by Access.GuestMessage, so each check sees the effects of the
''' steps before it.
''' </summary>
Public Class CustomerTests
    Private Shared Sub AddCustomer(ByVal ui As Robot, ByVal id As String, ByVal name As String)
        ui.Click(Access.GuestMessage.添加AToolStripMenuItem)
        Dim edit As GuestEdit = ui.Open(Of GuestEdit)()
        edit.GuestID.Text = id
        edit.GuestName.Text = name
        ' The phone is built from the id, so K002 gives 0571-K002; the detail-panel check below
        ' relies on this.
        edit.Phone.Text = "0571-" & id
        ui.Click(edit.Button2)
    End Sub

    <Fact>
    Public Sub CustomerJob()
        Using ui As New Robot
            ui.Click(ui.Main.美容项目OToolStripMenuItem)
            Dim list As guest = Access.GuestMessage
            AddCustomer(ui, "K001", "张三")
            AddCustomer(ui, "K002", "李四")
            Assert.Equal({"K001", "K002"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))
            Assert.Equal({"添加客户信息成功！", "添加客户信息成功！"}, ui.Messages)

            ui.ClickRow(list.ListView1, "K002")
            Assert.Equal("李四", list.GuestName.Text)
            Assert.Equal("0571-K002", list.Phone.Text)

            ui.Click(list.修改EToolStripMenuItem)
            Dim edit As GuestEdit = ui.Open(Of GuestEdit)()
            Assert.Equal("李四", edit.GuestName.Text)
            edit.GuestName.Text = "李四娘"
            ui.Click(edit.Button2)
            Assert.Equal("修改客户信息成功！", ui.Messages.Last())
            Assert.Equal("李四娘", Robot.Rows(list.ListView1).Single(Function(r) r(0) = "K002")(1))

            ui.WhenOpen(Of GuestFind)(Sub(find)
                                          find.GuestName.Text = "张"
                                          find.Button2.PerformClick()
                                          find.Close()
                                      End Sub)
            ui.Click(list.查找FToolStripMenuItem)
            ui.Finish()
            ' Only 张三 contains 张, so the find leaves K001 alone.
            Assert.Equal({"K001"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))

            ui.Click(list.刷新RToolStripMenuItem)
            ui.ClickRow(list.ListView1, "K001")
            ui.Click(list.删除DToolStripMenuItem)
            Assert.Equal("确认要删除这条记录吗？", ui.Messages.Last())
            Assert.Equal({"K002"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))

            ui.Click(list.打印PToolStripMenuItem)
            Dim report As DataTable = Robot.Report(ui.Open(Of PrintGuest)().CrystalReportViewer1)
            ' With K001 deleted, the report holds the single row K002.
            Assert.Equal("K002", report.Rows.Cast(Of DataRow)().Single()(0))

            ui.ClickRow(list.ListView1, "K002")
            ui.Click(list.添加车辆CToolStripMenuItem)
            Dim car As EditCar = ui.Open(Of EditCar)()
            Assert.Equal("K002", car.GuestID.Text)
            Assert.Equal("李四娘", car.GuestName.Text)
            ' Adding a car from a customer leaves exactly one Car child in the main window, and it
            ' is the same instance that Access.CarMessage returns.
            Assert.Same(Access.CarMessage, ui.Main.MdiChildren.OfType(Of Car)().Single())
        End Using
    End Sub
End Class
