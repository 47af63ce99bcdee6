''' <summary>
''' Runs the 车辆信息 list end to end against seeded 车型 and 客户类型 rows. A customer is registered first,
''' and then two cars are added: one for that customer and one for an owner who is never registered.
''' Each car is then shown, edited, found, printed and deleted. AddCar fills EditCar the same way
''' for each car and checks the editor's default year. The two owners drive the two outcomes of
''' 添加美容, and a row inserted with only a plate and an owner checks that sparse records still load
''' and open.
''' </summary>
Public Class CarTests
    Private Shared Sub AddCar(ByVal ui As Robot, ByVal plate As String, ByVal guestId As String, ByVal guestName As String)
        ui.Click(Access.CarMessage.添加AToolStripMenuItem)
        Dim edit As EditCar = ui.Open(Of EditCar)()
        ' A new car's year box starts at Year(Now) followed by 年, before it is overwritten with
        ' 2008年 below.
        Assert.Equal(Year(Now) & "年", edit.CmbYear.Text)
        edit.CarID.Text = plate
        edit.CmbCarType.Text = "轿车"
        edit.GuestType.Text = "个人"
        edit.GuestID.Text = guestId
        edit.GuestName.Text = guestName
        edit.CmbYear.Text = "2008年"
        edit.SeatNum.Text = "5"
        ui.Click(edit.Button2)
    End Sub

    <Fact>
    Public Sub CarJob()
        Using ui As New Robot
            Robot.Given("insert into 车型 (名称) values ('轿车')")
            Robot.Given("insert into 客户类型 (名称) values ('个人')")
            ui.Click(ui.Main.美容项目OToolStripMenuItem)
            ' K001 is registered through the customer editor so that the first car's owner exists;
            ' K404 is never registered.
            ui.Click(Access.GuestMessage.添加AToolStripMenuItem)
            Dim guest As GuestEdit = ui.Open(Of GuestEdit)()
            guest.GuestID.Text = "K001"
            guest.GuestName.Text = "张三"
            ui.Click(guest.Button2)

            ui.Click(ui.Main.车辆信息CToolStripMenuItem)
            Dim list As Car = Access.CarMessage
            AddCar(ui, "浙A12345", "K001", "张三")
            AddCar(ui, "浙B88888", "K404", "路人")
            Assert.Equal({"浙A12345", "浙B88888"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))
            ' Column 7 of the first row holds the seat count, 5, set in AddCar.
            Assert.Equal("5", Robot.Rows(list.ListView1)(0)(7))

            ui.ClickRow(list.ListView1, "浙B88888")
            Assert.Equal("路人", list.GuestName.Text)
            Assert.Equal("K404", list.GuestID.Text)
            Assert.Equal({"轿车", "2008年", "个人"}, {list.CmbCarType.Text, list.CmbYear.Text, list.GuestType.Text})

            ' Editing keeps the 年份 that was saved.
            ui.Click(list.修改EToolStripMenuItem)
            Dim edit As EditCar = ui.Open(Of EditCar)()
            Assert.Equal("2008年", edit.CmbYear.Text)
            edit.DriverName.Text = "老王"
            ui.Click(edit.Button2)
            Assert.Equal("修改车辆信息成功！", ui.Messages.Last())
            ui.ClickRow(list.ListView1, "浙B88888")
            ui.Click(list.修改EToolStripMenuItem)
            ' Reopening after the save checks that the stored 2008年 and the new driver name both
            ' come back from the store.
            Assert.Equal("2008年", ui.Open(Of EditCar)().CmbYear.Text)
            Assert.Equal("老王", ui.Open(Of EditCar)().DriverName.Text)
            ui.Open(Of EditCar)().Close()

            ui.WhenOpen(Of CarFind)(Sub(find)
                                        find.CarID.Text = "A1"
                                        find.Button2.PerformClick()
                                        find.Close()
                                    End Sub)
            ui.Click(list.查找FToolStripMenuItem)
            ui.Finish()
            ' The plate 浙A12345 contains A1 and 浙B88888 does not, so only the first car is left.
            Assert.Equal({"浙A12345"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))

            ui.Click(list.打印PToolStripMenuItem)
            ' The report holds two rows even though the list shows only the found car.
            Assert.Equal(2, Robot.Report(ui.Open(Of PrintCar)().CrystalReportViewer1).Rows.Count)

            ' 添加美容 for a registered customer fills the order in; for another it stays [临时客户].
            ui.ClickRow(list.ListView1, "浙A12345")
            ui.Click(list.添加美容HToolStripMenuItem)
            Dim order As HairdressingOrderEdit = Access.EditHairdressingOrderMessage
            Assert.Equal("浙A12345", order.CarID.Text)
            Assert.Equal("K001", order.CmbGuestID.Text)
            Assert.Equal("张三", order.GuestName.Text)
            ' Refresh brings back 浙B88888, which the find had filtered out of the list.
            ui.Click(list.刷新RToolStripMenuItem)
            ui.ClickRow(list.ListView1, "浙B88888")
            ui.Click(list.添加美容HToolStripMenuItem)
            ' K404 has no 客户信息 row, so the order is opened with the placeholder, and a notice
            ' about the unregistered owner is shown.
            Assert.Equal("[临时客户]", Access.EditHairdressingOrderMessage.CmbGuestID.Text)
            Assert.StartsWith("由于当前路人客户没有在客户信息中登记", ui.Messages.Last())

            ui.ClickRow(list.ListView1, "浙B88888")
            ui.Click(list.删除DToolStripMenuItem)
            Assert.Equal({"浙A12345"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))

            ' A car stored with only its plate and owner still shows and opens.
            Robot.Given("insert into 车辆信息 (车牌号,客户名称) values ('浙C1','王五')")
            ui.Click(list.刷新RToolStripMenuItem)
            ui.ClickRow(list.ListView1, "浙C1")
            Assert.Equal("王五", list.GuestName.Text)
            ui.Click(list.修改EToolStripMenuItem)
            Assert.Equal("王五", ui.Open(Of EditCar)().GuestName.Text)
        End Using
    End Sub
End Class
