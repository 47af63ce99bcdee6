''' <summary>
''' Runs smoke tests on the running program through Robot. The first test checks the main window's
''' title, its visible BackImage MDI child and an open Login window. The second queues three steps
''' in order (add from the CarType list, fill and save the editor, read the list once it is on top
''' again) and checks the single saved row. MenuTests walks the main menu down to its leaf items and
''' clicks each one while a timer closes modal windows. It collects exceptions both from the click
''' and from Application.ThreadException.
''' </summary>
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
            ' This step's snapshot was taken before the list opened, so the same CarType window
            ' qualifies once the editor has closed and it is the newest window again.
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

Public Class MenuTests
    ''' <summary>Every named item of the main menu runs its handler without an exception (退出 aside);
    ''' modal windows it opens are closed again.</summary>
    <Fact>
    Public Sub EveryMenuItemOpensWithoutException()
        Dim failures As New List(Of String)
        Dim onThreadException As Threading.ThreadExceptionEventHandler = Sub(s, e) failures.Add(e.Exception.ToString())
        AddHandler Application.ThreadException, onThreadException
        Using ui As New Robot
            Dim closer As New Timer With {.Interval = 500}
            AddHandler closer.Tick, Sub()
                                        ' Closes the newest modal window other than a message box,
                                        ' so that a click which opens a modal dialog can return.
                                        ' Message boxes are left to the Robot, which records and
                                        ' answers them.
                                        Dim modal As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.GetType().Name <> "MessageBoxForm")
                                        If modal IsNot Nothing Then modal.Close()
                                    End Sub
            closer.Start()
            Dim items As New List(Of ToolStripMenuItem)
            Dim walk As Action(Of ToolStripItemCollection) = Nothing
            walk = Sub(c)
                       For Each mi As ToolStripMenuItem In c.OfType(Of ToolStripMenuItem)()
                           ' Only leaf items are collected; unnamed items are skipped, and so is
                           ' 退出, which hides the main window.
                           If mi.DropDownItems.Count > 0 Then walk(mi.DropDownItems) Else If mi.Name <> "" AndAlso mi.Name <> "退出EToolStripMenuItem" Then items.Add(mi)
                       Next
                   End Sub
            walk(ui.Main.MenuStrip1.Items)
            For Each mi As ToolStripMenuItem In items
                Try
                    mi.PerformClick()
                    ui.Pump(300)
                Catch ex As Exception
                    failures.Add(mi.Name & ": " & ex.ToString())
                End Try
            Next
            closer.Stop()
            ' Guards against a walk that found too few items for the test to mean anything.
            Assert.True(items.Count > 40)
            Assert.Empty(failures)
        End Using
        RemoveHandler Application.ThreadException, onThreadException
    End Sub
End Class
