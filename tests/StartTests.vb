Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithBackgroundAndLogin()
        Using ui As New Robot
            ui.Pump(500)
            Assert.Equal("智达汽车美容管理系统", ui.Main.Text)
            Assert.Contains(ui.Main.MdiChildren, Function(f) f.Name = "BackImage" AndAlso f.Visible)
            Assert.NotNull(ui.Open(Of Login)())
        End Using
    End Sub

    <Fact>
    Public Sub CarTypeSavedThroughCarTypeEditIsListed()
        Using ui As New Robot
            Dim listed As List(Of String()) = Nothing
            ui.WhenOpen(Of CarType)(Sub(f) f.添加AToolStripMenuItem.PerformClick())
            ui.WhenOpen(Of CarTypeEdit)(Sub(f)
                                            f.TypeName.Text = "轿车"
                                            f.Explain.Text = "五座"
                                            f.Button2.PerformClick()
                                        End Sub)
            ui.WhenOpen(Of CarType)(Sub(f)
                                        listed = Robot.Rows(f.ListView1)
                                        f.Close()
                                    End Sub)
            ui.Main.车型SToolStripMenuItem.PerformClick()
            ui.Finish()
            Assert.Equal({"添加车型信息成功！"}, ui.Messages)
            Assert.Equal({"轿车", "五座"}, listed.Single())
        End Using
    End Sub
End Class
