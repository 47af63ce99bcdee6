''' <summary>
''' Drives the main window through the Robot helper to check that the shared toolbar buttons act on
''' whichever list window is active, first the car list, then a second list window, then the car
''' list again.
''' </summary>
Public Class ToolbarTests
    ''' <summary>The main toolbar's 添加, 修改, 删除, 查找 and 打印 act on whichever list window is active.</summary>
    <Fact>
    Public Sub ToolbarActsOnTheActiveWindow()
        Using ui As New Robot
            ui.Click(ui.Main.车辆信息CToolStripMenuItem)
            ui.Click(ui.Main.ToolAdd)
            ui.Open(Of EditCar)().CarID.Text = "浙A1"
            ui.Click(ui.Open(Of EditCar)().Button2)
            ' Edit stays disabled here because no row in the car list has been selected yet.
            Assert.False(ui.Main.ToolEdit.Enabled)
            ui.ClickRow(Access.CarMessage.ListView1, "浙A1")
            Assert.True(ui.Main.ToolEdit.Enabled AndAlso ui.Main.ToolDel.Enabled)
            ui.Click(ui.Main.ToolEdit)
            Assert.Equal("浙A1", ui.Open(Of EditCar)().KeyString)
            ui.Open(Of EditCar)().Close()
            ui.Click(ui.Main.ToolPrint)
            Assert.NotNull(ui.Open(Of PrintCar)())
            ui.Open(Of PrintCar)().Close()
            ' The handler is registered before ToolFind is clicked so that it is already in place
            ' when CarFind opens.
            ui.WhenOpen(Of CarFind)(Sub(f) f.Close())
            ui.Click(ui.Main.ToolFind)
            ui.Finish()

            ui.Click(ui.Main.美容项目OToolStripMenuItem)
            ui.Click(ui.Main.ToolAdd)
            Assert.NotNull(ui.Open(Of GuestEdit)())
            ui.Open(Of GuestEdit)().Close()

            ' The car list is reactivated and messages are pumped so that ToolDel targets the car
            ' list rather than the last window opened.
            Access.CarMessage.Activate()
            ui.Pump(200)
            ui.ClickRow(Access.CarMessage.ListView1, "浙A1")
            ui.Click(ui.Main.ToolDel)
            ' The list ends up empty, which assumes 浙A1 was its only row.
            Assert.Empty(Access.CarMessage.ListView1.Items)
        End Using
    End Sub
End Class
