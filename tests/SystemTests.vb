''' <summary>
''' 辅助管理, 报表输出, 系统管理 and 帮助: statistics, the report windows, backup and restore, the
''' login at start, the About box and 退出.
''' </summary>
Public Class SystemTests
    ''' <summary>
    ''' Seeds trade rows with fractional amounts. Purchases total 300 + 50.5 = 350.5, of which 200 +
    ''' 50.5 = 250.5 is paid, with material lines of 100, 200 and 50. It adds one sale, one service
    ''' record, two other incomes and one other expense.
    ''' </summary>
    Private Shared Sub GivenTrade()
        Robot.Given("insert into 采购记录 (单号,总额,已付) values ('C1',300,200)")
        Robot.Given("insert into 采购记录 (单号,总额,已付) values ('C2',50.5,50.5)")
        Robot.Given("insert into 采购配件材料 (单号,材料编号,材料名称,数量,单价,金额) values ('C1','M1','车蜡',10,10,100)")
        Robot.Given("insert into 采购配件材料 (单号,材料编号,材料名称,数量,单价,金额) values ('C1','M2','玻璃水',50,4,200)")
        Robot.Given("insert into 采购配件材料 (单号,材料编号,材料名称,数量,单价,金额) values ('C2','M1','车蜡',5,10,50)")
        Robot.Given("insert into 销售记录 (单号,总额,已收) values ('S1',80.5,60.5)")
        Robot.Given("insert into 销售记录材料 (单号,材料编号,材料名称,数量,单价,金额) values ('S1','M1','车蜡',2,20,40)")
        Robot.Given("insert into 销售记录材料 (单号,材料编号,材料名称,数量,单价,金额) values ('S1','M2','玻璃水',5,8,40)")
        Robot.Given("insert into 美容记录 (单号,总计,已收) values ('B1',136.5,100.5)")
        Robot.Given("insert into 其它收支 (用途,类型,金额) values ('洗车','收入',100.5)")
        Robot.Given("insert into 其它收支 (用途,类型,金额) values ('卖废品','收入',20)")
        Robot.Given("insert into 其它收支 (用途,类型,金额) values ('房租','支出',30)")
    End Sub

    <Fact>
    Public Sub FinancialStatistics()
        Using ui As New Robot
            GivenTrade()
            ui.Click(ui.Main.统计CToolStripMenuItem)
            Dim count As CountMoney = ui.Main.MdiChildren.OfType(Of CountMoney)().Single()
            ' Amounts keep their fractions in every total.
            Dim expected = {New String() {"采购材料：", "350.5", "250.5(已付)"}, New String() {"销售材料：", "80.5", "60.5(已收)"},
                            New String() {"美容材料：", "136.5", "100.5(已收)"}, New String() {"其它支出：", "30", "30(支出)"},
                            New String() {"其它收入：", "120.5", "120.5(收入)"}}
            ' Other income is 100.5 + 20 = 120.5, and the only expense is 30.
            Assert.Equal(expected, Robot.Rows(count.ListView1))
            ' With 财务统计 emptied, the report can match only if printing builds its rows anew rather
            ' than reusing what opening the window produced.
            Robot.Given("delete from 财务统计")
            ui.Click(count.打印PToolStripMenuItem)
            Dim report As DataTable = Robot.Report(ui.Open(Of PrintMoneyCountRpt)().CrystalReportViewer1)
            Assert.Equal(expected, report.Rows.Cast(Of DataRow)().Select(Function(r) r.ItemArray.Select(Function(v) CStr(v)).ToArray()))
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseAndSaleStatistics()
        Using ui As New Robot
            GivenTrade()
            ui.Click(ui.Main.采购统计ToolStripMenuItem)
            Dim buy As BuyMoneyCount = ui.Main.MdiChildren.OfType(Of BuyMoneyCount)().Single()
            ' Lines group by material: 车蜡 is 100 + 50 = 150 and 玻璃水 is 200. The 总计 row shows 350.5
            ' and 250.5 from the purchase records, not the 300 sum of the lines. OrderBy on a
            ' Boolean is stable, so it moves 总计 last and keeps the other rows in list order.
            Assert.Equal({New String() {"玻璃水", "200"}, New String() {"车蜡", "150"}, New String() {"总计：", "350.5", "250.5"}}, Robot.Rows(buy.ListView1).OrderBy(Function(r) r(0) = "总计："))
            ' The item is hidden on the menu, yet the test still drives it through PerformClick.
            Assert.False(ui.Main.销售统计SToolStripMenuItem.Visible)
            ui.Click(ui.Main.销售统计SToolStripMenuItem)
            Dim sale As SaleMoneyCount = ui.Main.MdiChildren.OfType(Of SaleMoneyCount)().Single()
            Assert.Equal({New String() {"玻璃水", "40"}, New String() {"车蜡", "40"}, New String() {"总计：", "80.5", "60.5"}}, Robot.Rows(sale.ListView1).OrderBy(Function(r) r(0) = "总计："))
        End Using
    End Sub

    ''' <summary>Each report window shows exactly the rows and columns of its SQL.</summary>
    <Fact>
    Public Sub ReportWindows()
        Using ui As New Robot
            GivenTrade()
            Robot.Given("insert into 美容记录材料 (单号,材料编号,材料名称,数量,折扣,单价,金额) values ('B1','M1','车蜡',2,0,20,40)")
            Robot.Given("insert into 美容记录项目 (单号,项目编号,项目名称,工时,工时价,折扣,计费方式) values ('B1','X1','洗车','半小时',100,0,'客付')")
            Robot.Given("insert into 车辆信息 (车牌号,客户名称) values ('浙A1','张三')")
            Robot.Given("insert into 客户信息 (客户编号,客户名称) values ('K1','张三')")
            Robot.Given("insert into 会员信息 (卡号,客户名称) values ('V1','张三')")
            Robot.Given("insert into 供应商信息 (供应商编号,供应商名称) values ('P1','蜡厂')")
            Dim reports As New List(Of String)
            For Each item As ToolStripMenuItem In {ui.Main.美容历史HToolStripMenuItem, ui.Main.美容材料MToolStripMenuItem, ui.Main.美容项目OToolStripMenuItem1,
                                                  ui.Main.销售统计ToolStripMenuItem, ui.Main.ToolStripMenuItem9, ui.Main.ToolStripMenuItem19,
                                                  ui.Main.ToolStripMenuItem20, ui.Main.ToolStripMenuItem21, ui.Main.收支报表ToolStripMenuItem}
                ui.Click(item)
                ' The newest open form is the report window the click just opened.
                Dim window As Form = ui.Open(Of Form)()
                Dim table As DataTable = Robot.Report(Member(window, "CrystalReportViewer1"))
                ' Each entry records the window title, row count and column names, so an extra or
                ' missing column changes the string.
                reports.Add(window.Text & ":" & table.Rows.Count & ":" & String.Join(",", table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                window.Close()
            Next
            ' Every source has one seeded row except 其它收支, which has three from GivenTrade.
            Assert.Equal({"美容记录历史报表:1:车牌号,车型,客户编号,客户名称,进厂时间,总计,已收",
                          "美容材料报表:1:单号,材料编号,材料名称,数量,单价",
                          "美容项目报表:1:单号,项目编号,项目名称,工时,工时价,折扣,计费方式",
                          "销售统计报表:1:单号,客户编号,客户名称,业务员,总额,已收,日期,说明",
                          "车辆信息报表:1:车牌号,客户名称,联系人,司机,电话,车型,发动机号,座位数,备注",
                          "客户信息报表:1:客户编号,客户名称,客户类型,联系人,电话,手机,传真,备注",
                          "其它收支报表:3:序号,用途,类型,金额,经手人,日期,说明",
                          "会员信息报表:1:卡号,客户名称,发卡日期,折扣,状态,卡余额,车牌号,备注",
                          "供应商信息报表:1:供应商编号,供应商名称,供应商类型,联系人,电话,传真,邮编,备注"}, reports)
        End Using
    End Sub

    <Fact>
    Public Sub BackupAndRestore()
        Using ui As New Robot
            Robot.Given("insert into 车型 (名称,说明) values ('轿车','五座')")
            Dim copy As String = IO.Path.Combine(IO.Path.GetTempPath(), "zdbackup-" & Guid.NewGuid().ToString("N") & ".db")
            Assert.False(ui.Main.数据备份CToolStripMenuItem.Visible)
            ' The empty path is refused with a message, and the temp path then succeeds. Close
            ' runs only if the dialog is still visible after OK, as it is after the refusal.
            For Each path As String In {"", copy}
                ui.WhenOpen(Of Backup)(Sub(f)
                                           f.FilePath.Text = path
                                           f.ButOK.PerformClick()
                                           If f.Visible Then f.Close()
                                       End Sub)
                ui.Click(ui.Main.数据备份CToolStripMenuItem)
                ' Calling Finish inside the loop makes each dialog open and close before the next
                ' step is queued.
                ui.Finish()
            Next
            Assert.Equal({"请选择备份文件的路径！", "数据备份成功！"}, ui.Messages)

            ' This row is added after the backup, so a real restore must drop it.
            Robot.Given("insert into 车型 (名称,说明) values ('货车','两座')")
            ui.Answers.Enqueue(DialogResult.No)
            ' The empty path is refused, the first copy is answered No at the overwrite prompt,
            ' and the second copy, answered Yes by default, restores.
            For Each path As String In {"", copy, copy}
                ui.WhenOpen(Of reBack)(Sub(f)
                                           f.FilePath.Text = path
                                           f.ButOK.PerformClick()
                                           If f.Visible Then f.Close()
                                       End Sub)
                ui.Click(ui.Main.ToolStripButton2)
                ui.Finish()
            Next
            ' Skip(2) drops the two messages from the backup part.
            Assert.Equal({"请选择要恢复的备份文件！", "恢复数据将覆盖现有的全部数据，确认要恢复吗？", "恢复数据将覆盖现有的全部数据，确认要恢复吗？", "数据恢复成功！"}, ui.Messages.Skip(2))
            Dim rows As List(Of String()) = Nothing
            ui.WhenOpen(Of CarType)(Sub(f)
                                        rows = Robot.Rows(f.ListView1)
                                        f.Close()
                                    End Sub)
            ui.Click(ui.Main.车型SToolStripMenuItem)
            ui.Finish()
            ' Only 轿车 remains, showing that the restore replaced the data with the backup.
            Assert.Equal({"轿车", "五座"}, rows.Single())
        End Using
    End Sub

    <Fact>
    Public Sub LoginByStaffName()
        Using ui As New Robot
            Robot.Given("insert into 员工档案 (姓名) values ('小王')")
            Dim login As Login = ui.Open(Of Login)()
            ' An empty user name and a name not in 员工档案 are both refused and keep the login open;
            ' a staff name closes it and shows the user in the status bar.
            ui.Click(login.ButOK)
            login.CmbUserName.Text = "路人"
            ui.Click(login.ButOK)
            Assert.Equal({"用户名不能为空！", "此用户不存在！"}, ui.Messages)
            Assert.True(login.Visible)
            login.CmbUserName.Text = "小王"
            ui.Click(login.ButOK)
            Assert.False(login.Visible)
            Assert.Equal("当前用户：小王", ui.Main.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAndExit()
        Using ui As New Robot
            Dim about As String = Nothing
            ui.WhenOpen(Of AboutBox1)(Sub(f)
                                          about = String.Join("|", f.Text, f.LabelProductName.Text, f.LabelCompanyName.Text)
                                          f.OKButton.PerformClick()
                                      End Sub)
            ui.Click(ui.Main.关于AToolStripMenuItem)
            ui.Finish()
            ' The About box shows its title, product name and company name, joined here by "|".
            Assert.Equal("关于 智达汽车美容管理系统|智达汽车美容管理系统|智达软件", about)
            ui.Click(ui.Main.如何注册RToolStripMenuItem)
            Assert.Equal("请与智达软件公司联系！", ui.Messages.Single())
            ui.Click(ui.Main.车辆信息CToolStripMenuItem)
            ' With a list window open, 退出 must close the MDI children and hide the main window.
            ui.Click(ui.Main.退出EToolStripMenuItem)
            Assert.Empty(ui.Main.MdiChildren)
            Assert.False(ui.Main.Visible)
        End Using
    End Sub
End Class
