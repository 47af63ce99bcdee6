''' <summary>
''' 每日工作: purchases and stock, sales, beauty orders and other income and spending, each from
''' Mainfrm through the program's own windows and pickers.
''' </summary>
Public Class DailyWorkTests
    ''' <summary>
    ''' Seeds M1, which buys at 10 and sells at 20, and M2, which buys at 4 and sells at 8; the line
    ''' amounts and totals asserted below follow from these prices.
    ''' </summary>
    Private Shared Sub GivenMaterials()
        Robot.Given("insert into 美容材料 (材料编号,材料名称,车型,单位,进货价,销售价,仓位,备注) values ('M1','车蜡','','瓶',10,20,'','')")
        Robot.Given("insert into 美容材料 (材料编号,材料名称,车型,单位,进货价,销售价,仓位,备注) values ('M2','玻璃水','','瓶',4,8,'','')")
    End Sub

    ''' <summary>Picks the row key in the picker that opens next, with quantity in its 数量 box when given.</summary>
    Private Shared Sub Pick(ByVal ui As Robot, ByVal key As String, Optional ByVal quantity As String = Nothing)
        ' Only registers the handler: it runs when the caller's next action opens a form, so Pick
        ' must come before that action and ui.Finish after it. The controls are reached by name,
        ' so one handler serves the supplier, customer, material and card pickers.
        ui.WhenOpen(Of Form)(Sub(picker)
                                 If quantity IsNot Nothing Then Member(picker, "MaterialNum").Text = quantity
                                 ui.ClickRow(Member(picker, "ListView1"), key)
                                 Member(picker, "ButSelect").PerformClick()
                                 ' The picker is closed only if selecting did not already hide it.
                                 If picker.Visible Then picker.Close()
                             End Sub)
    End Sub

    ''' <summary>
    ''' Opens the 库存 window and keeps columns 0, 3, 4 and 5 of each row, which the assertions read
    ''' as key, amount bought, amount taken out and amount left; for example, M1 bought 10 and sold
    ''' 3 and then 2 gives 10, 5, 5.
    ''' </summary>
    Private Shared Function Stock(ByVal ui As Robot) As List(Of String())
        ui.Click(ui.Main.库存WToolStripMenuItem)
        ui.Pump(300)
        Return Robot.Rows(Access.InWaValue.ListView1).Select(Function(r) New String() {r(0), r(3), r(4), r(5)}).ToList()
    End Function

    ''' <summary>
    ''' lines holds key and quantity pairs, so "M1","3" picks M1 with 3; an odd count would read
    ''' past the end at lines(i + 1). Each pair is picked and its browse click finished before the
    ''' next pair, and the order is then saved.
    ''' </summary>
    Private Shared Sub Buy(ByVal ui As Robot, ByVal order As String, ByVal ParamArray lines() As String)
        ui.Click(Access.BuyMessage.添加AToolStripMenuItem)
        Dim edit As BuyEdit = Access.BuyTargetForm
        edit.OrderID.Text = order
        For i As Integer = 0 To lines.Length - 1 Step 2
            Pick(ui, lines(i), lines(i + 1))
            ui.Click(edit.Browse)
            ui.Finish()
        Next
        ui.Click(edit.Button2)
    End Sub

    <Fact>
    Public Sub PurchaseAndStockJob()
        Using ui As New Robot
            GivenMaterials()
            Robot.Given("insert into 供应商信息 (供应商编号,供应商名称) values ('P1','蜡厂')")
            ui.Click(ui.Main.采购BToolStripMenuItem)
            ui.Click(Access.BuyMessage.添加AToolStripMenuItem)
            Dim edit As BuyEdit = Access.BuyTargetForm
            edit.OrderID.Text = "C001"
            Pick(ui, "P1")
            ' Putting [浏览....] into the supplier box is what opens the picker registered just
            ' above.
            edit.CmbProviderID.Text = "[浏览....]"
            ui.Finish()
            Assert.Equal("P1", edit.CmbProviderID.Text)
            Assert.Equal("蜡厂", edit.ProviderName.Text)
            Pick(ui, "M1", "10")
            ui.Click(edit.Browse)
            Pick(ui, "M2", "5")
            ui.Click(edit.Browse)
            ui.Finish()
            ' The M1 line is 10 units at the buy price of 10, giving 100; M2 adds 5 × 4 = 20, so
            ' the total below is 120.
            Assert.Equal({"M1", "车蜡", "10", "10", "100"}, Robot.Rows(edit.ListView1)(0))
            Assert.Equal("120", edit.AllCount.Text)
            ui.Click(edit.Button2)
            Assert.Equal({"添加采购记录成功！"}, ui.Messages)
            ' Only the first six columns are compared: order, supplier key and name, an empty
            ' column, the total 120 and 0.
            Assert.Equal({"C001", "P1", "蜡厂", "", "120", "0"}, Robot.Rows(Access.BuyMessage.ListView1).Single().Take(6))

            ' A second purchase, an empty 单号 and a 单号 that exists (whose lines must not be kept).
            Buy(ui, "C002", "M1", "3")
            Buy(ui, "", "M2", "1")
            Assert.Equal("单号不能为空！", ui.Messages.Last())
            ' The rejected editor stays open, so it is closed before the next order is started.
            Access.BuyTargetForm.Close()
            Buy(ui, "C001", "M2", "7")
            Assert.Equal("此单号已经存在，请重新输入！", ui.Messages.Last())
            Access.BuyTargetForm.Close()
            ' M1 is 10 + 3 = 13 and M2 stays at 5, so neither the empty-单号 order nor the duplicate
            ' C001 wrote any line to stock.
            Assert.Equal({New String() {"M1", "13", "0", "13"}, New String() {"M2", "5", "0", "5"}}, Stock(ui))

            ' Edit reloads the lines; delete removes the order and its lines.
            ui.Click(ui.Main.采购BToolStripMenuItem)
            ui.ClickRow(Access.BuyMessage.ListView1, "C001")
            ui.Click(Access.BuyMessage.修改EToolStripMenuItem)
            ' Opened from 修改, the editor is not in add mode and has C001's two lines loaded.
            Assert.False(Access.BuyTargetForm.IsAddRecord)
            Assert.Equal(2, Access.BuyTargetForm.ListView1.Items.Count)
            Access.BuyTargetForm.Explain.Text = "月初进货"
            ui.Click(Access.BuyTargetForm.Button2)
            Assert.Equal("修改采购信息成功！", ui.Messages.Last())
            ' Column 7 of the order row holds the Explain text that was saved.
            Assert.Equal("月初进货", Robot.Rows(Access.BuyMessage.ListView1).Single(Function(r) r(0) = "C001")(7))

            ui.WhenOpen(Of BuyFind)(Sub(find)
                                        ' Only C002 contains 002 in its 单号.
                                        find.OrderID.Text = "002"
                                        find.Button2.PerformClick()
                                        find.Close()
                                    End Sub)
            ui.Click(Access.BuyMessage.查找FToolStripMenuItem)
            ui.Finish()
            Assert.Equal({"C002"}, Robot.Rows(Access.BuyMessage.ListView1).Select(Function(r) r(0)))
            ui.ClickRow(Access.BuyMessage.ListView1, "C002")
            ui.Click(Access.BuyMessage.删除DToolStripMenuItem)
            Assert.Equal({"C001"}, Robot.Rows(Access.BuyMessage.ListView1).Select(Function(r) r(0)))
            ' Deleting C002 takes its 3 units off M1, which goes back to 10.
            Assert.Equal({New String() {"M1", "10", "0", "10"}, New String() {"M2", "5", "0", "5"}}, Stock(ui))
        End Using
    End Sub
    ''' <summary>
    ''' Opens a new sale, sets its 单号, picks one material line and saves it; callers read the
    ''' outcome from the last message and from the stock.
    ''' </summary>
    Private Shared Sub Sell(ByVal ui As Robot, ByVal order As String, ByVal material As String, ByVal quantity As String)
        ui.Click(Access.SaleMessage.添加AToolStripMenuItem)
        Access.SaleTargetForm.OrderID.Text = order
        Pick(ui, material, quantity)
        ui.Click(Access.SaleTargetForm.Browse)
        ui.Finish()
        ui.Click(Access.SaleTargetForm.Button2)
    End Sub

    <Fact>
    Public Sub SaleJob()
        Using ui As New Robot
            GivenMaterials()
            Robot.Given("insert into 采购配件材料 (单号,材料编号,材料名称,数量,单价,金额) values ('C1','M1','车蜡',10,10,100)")
            Robot.Given("insert into 客户信息 (客户编号,客户名称) values ('K1','张三')")
            ' Card V1 belongs to K1 and carries 折扣 8, which shows as 8折 once K1 is picked and
            ' scales the sale total.
            Robot.Given("insert into 会员信息 (卡号,客户编号,客户名称,折扣,卡余额) values ('V1','K1','张三',8,0)")
            Robot.Given("insert into 员工档案 (姓名) values ('李四')")
            ui.Click(ui.Main.销售新单SToolStripMenuItem)
            ui.Click(Access.SaleMessage.添加AToolStripMenuItem)
            Dim edit As SaleEdit = Access.SaleTargetForm
            edit.OrderID.Text = "S001"
            edit.CmbDutyMan.Text = "李四"
            Pick(ui, "K1")
            edit.CmbGuestID.Text = "[浏览....]"
            ui.Finish()
            Assert.Equal("K1", edit.CmbGuestID.Text)
            Assert.Equal("张三", edit.GuestName.Text)
            Assert.Equal("8折", edit.LabDiscount.Text)
            Pick(ui, "M1", "3")
            ui.Click(edit.Browse)
            ui.Finish()
            Assert.Equal({"M1", "车蜡", "3", "20", "60"}, Robot.Rows(edit.ListView1).Single())
            ' 3 units at the sell price of 20 give 60; at 8折 the order total is 60 × 0.8 = 48.
            Assert.Equal("48", edit.AllCount.Text)
            ui.Click(edit.Button2)
            Assert.Equal({"添加销售记录成功！"}, ui.Messages)
            Assert.Equal({"S001", "K1", "张三", "李四", "48", "0"}, Robot.Rows(Access.SaleMessage.ListView1).Single().Take(6))

            ' Clicking a sale fills Sale's own detail panel.
            ui.ClickRow(Access.SaleMessage.ListView1, "S001")
            Assert.Equal("S001", Access.SaleMessage.OrderID.Text)
            Assert.Equal("张三", Access.SaleMessage.GuestName.Text)
            Assert.Equal("48", Access.SaleMessage.AllCount.Text)
            Assert.Equal("李四", Access.SaleMessage.CmbDutyMan.Text)

            ' M2 was never bought: the picker refuses it. A 单号 that exists keeps its own lines.
            ui.Click(Access.SaleMessage.添加AToolStripMenuItem)
            Pick(ui, "M2", "1")
            ui.Click(Access.SaleTargetForm.Browse)
            ui.Finish()
            ' The only stock comes from the seeded C1 purchase of M1, so M2 has nothing to sell
            ' and the editor is left with no line.
            Assert.Equal("此材料库存中已经没有，请及时采购！", ui.Messages.Last())
            Assert.Empty(Access.SaleTargetForm.ListView1.Items)
            Sell(ui, "S001", "M1", "5")
            Assert.Equal("此单号已经存在，请重新输入！", ui.Messages.Last())
            Sell(ui, "", "M1", "5")
            Assert.Equal("单号不能为空！", ui.Messages.Last())
            Sell(ui, "S002", "M1", "2")
            ' Sold counts only S001's 3 and S002's 2; the 5 units tried under the duplicate and
            ' the empty 单号 were not kept, so M1 reads 10, 5, 5, while M2 is listed with zeros
            ' although it was never bought.
            Assert.Equal({New String() {"M1", "10", "5", "5"}, New String() {"M2", "0", "0", "0"}}, Stock(ui))

            ui.Click(ui.Main.销售新单SToolStripMenuItem)
            ui.ClickRow(Access.SaleMessage.ListView1, "S001")
            ui.Click(Access.SaleMessage.修改EToolStripMenuItem)
            Assert.Equal({"M1", "车蜡", "3", "20", "60"}, Robot.Rows(Access.SaleTargetForm.ListView1).Single())
            Access.SaleTargetForm.AlreadyGet.Text = "48"
            ui.Click(Access.SaleTargetForm.Button2)
            Assert.Equal("修改销售信息成功！", ui.Messages.Last())
            ' Column 5 holds the amount received, which the edit set to the full 48.
            Assert.Equal("48", Robot.Rows(Access.SaleMessage.ListView1).Single(Function(r) r(0) = "S001")(5))

            ui.WhenOpen(Of SaleFind)(Sub(find)
                                         find.OrderID.Text = "002"
                                         find.Button2.PerformClick()
                                         find.Close()
                                     End Sub)
            ui.Click(Access.SaleMessage.查找FToolStripMenuItem)
            ui.Finish()
            Assert.Equal({"S002"}, Robot.Rows(Access.SaleMessage.ListView1).Select(Function(r) r(0)))
            ui.ClickRow(Access.SaleMessage.ListView1, "S002")
            ui.Click(Access.SaleMessage.删除DToolStripMenuItem)
            Assert.Equal({"S001"}, Robot.Rows(Access.SaleMessage.ListView1).Select(Function(r) r(0)))
            ui.Click(Access.SaleMessage.打印PToolStripMenuItem)
            Assert.Equal("S001", Robot.Report(ui.Open(Of rptPrintSale)().CrystalReportViewer1).Rows.Cast(Of DataRow)().Single()(0))
            ' Deleting S002 returns its 2 units, leaving M1 with 3 sold and 7 left.
            Assert.Equal({New String() {"M1", "10", "3", "7"}, New String() {"M2", "0", "0", "0"}}, Stock(ui))
        End Using
    End Sub
    ''' <summary>
    ''' Registers the service picker's handler with a 计费方式 style, switches the editor to TabPage2,
    ''' clicks BrowseObj so that the picker opens, and waits for the handler with Finish.
    ''' </summary>
    Private Shared Sub PickService(ByVal ui As Robot, ByVal edit As HairdressingOrderEdit, ByVal key As String, ByVal style As String)
        ui.WhenOpen(Of HairdressingOrdersObjForSelect)(Sub(picker)
                                                           picker.CmbComputStyle.Text = style
                                                           ui.ClickRow(picker.ListView1, key)
                                                           picker.ButSelect.PerformClick()
                                                       End Sub)
        edit.TabControl1.SelectedTab = edit.TabPage2
        ui.Click(edit.BrowseObj)
        ui.Finish()
    End Sub

    ''' <summary>
    ''' Seeds the materials and one purchase of 10 units of M1, so orders can use M1 but M2 has no
    ''' stock.
    ''' </summary>
    Private Shared Sub GivenStock()
        GivenMaterials()
        Robot.Given("insert into 采购配件材料 (单号,材料编号,材料名称,数量,单价,金额) values ('C1','M1','车蜡',10,10,100)")
    End Sub

    <Fact>
    Public Sub BeautyOrderJob()
        Using ui As New Robot
            GivenStock()
            ' The prices seeded here drive the totals: X1 costs 100.5 and X2 costs 50.
            Robot.Given("insert into 美容项目 (项目编号,项目名称,工时,标准价,最低价,计费方式,保养周期,备注) values ('X1','洗车','半小时',100.5,80,'','','')")
            Robot.Given("insert into 美容项目 (项目编号,项目名称,工时,标准价,最低价,计费方式,保养周期,备注) values ('X2','打蜡','一小时',50,40,'','','')")
            Robot.Given("insert into 会员信息 (卡号,卡类型,客户编号,客户名称,折扣,卡余额) values ('V1','金卡','K1','张三',9,500)")
            ui.Click(ui.Main.美容新单NToolStripMenuItem)
            Dim list As HairdressingOrders = Access.OrderMessage
            ui.Click(list.添加AToolStripMenuItem)
            Dim edit As HairdressingOrderEdit = Access.EditHairdressingOrderMessage
            edit.OrderID.Text = "M001"
            edit.CarID.Text = "浙A1"
            edit.CmbGuestID.Text = "K1"
            edit.GuestName.Text = "张三"
            PickService(ui, edit, "X1", "客付")
            PickService(ui, edit, "X2", "赠送")
            ' X2 is picked as 赠送 and adds nothing, so the service total is X1's 100.5 alone.
            Assert.Equal("100.5", edit.ObjMoneyCount.Text)
            Pick(ui, "M1", "2")
            edit.TabControl1.SelectedTab = edit.TabPage3
            ui.Click(edit.BrowseMaterial)
            ui.Finish()
            ' 2 units of M1 at its sell price of 20 give 40.
            Assert.Equal("40", edit.MaterialMoneyCount.Text)
            Pick(ui, "V1")
            edit.MemberCard.Text = "[浏览...]"
            ui.Finish()
            Assert.Equal("V1", edit.MemberCard.Text)
            Assert.Equal("9折", edit.LabDiscount.Text)
            ' Card V1 at 9折 scales both totals: 100.5 × 0.9 = 90.45 and 40 × 0.9 = 36.
            Assert.Equal({"90.45", "36"}, {edit.ObjMoneyCount.Text, edit.MaterialMoneyCount.Text})
            edit.OtherExpenses.Text = "10"
            ' The total is 90.45 + 36 + 10 for other expenses = 136.45.
            Assert.Equal("136.45", edit.AllCount.Text)
            ui.Click(edit.ButSave)
            Assert.Equal("添加美容记录成功！", ui.Messages.Single())
            Assert.Equal("M001", Robot.Rows(list.ListView1).Single()(0))
            ui.ClickRow(list.ListView1, "M001")
            Assert.Equal("浙A1", list.CarID.Text)
            Assert.Equal("136.45", list.AllCount.Text)

            ' Edit reloads lines and totals, and may save while the car is still in.
            ui.Click(list.修改EToolStripMenuItem)
            edit = Access.EditHairdressingOrderMessage
            Assert.Equal(2, edit.ListView1.Items.Count)
            ' ListView1 reloads both service lines, and ListView2 reloads the one material line.
            Assert.Equal(1, edit.ListView2.Items.Count)
            Assert.Equal("136.45", edit.AllCount.Text)
            ui.Click(edit.ButSave)
            Assert.Equal("修改美容记录成功！", ui.Messages.Last())

            ' A second order under an existing 单号 leaves M001's lines alone; stock counts usage.
            ui.Click(list.添加AToolStripMenuItem)
            Access.EditHairdressingOrderMessage.OrderID.Text = "M001"
            Pick(ui, "M1", "5")
            Access.EditHairdressingOrderMessage.TabControl1.SelectedTab = Access.EditHairdressingOrderMessage.TabPage3
            ui.Click(Access.EditHairdressingOrderMessage.BrowseMaterial)
            ui.Finish()
            ui.Click(Access.EditHairdressingOrderMessage.ButSave)
            Assert.Equal("此编号已经存在，请重新输入！", ui.Messages.Last())
            Access.EditHairdressingOrderMessage.Close()
            ' Only the saved M001's 2 units count as used; the rejected order's 5 do not, so M1
            ' has 8 left.
            Assert.Equal({New String() {"M1", "10", "2", "8"}, New String() {"M2", "0", "0", "0"}}, Stock(ui))

            ui.Click(ui.Main.美容新单NToolStripMenuItem)
            list = Access.OrderMessage
            ui.ClickRow(list.ListView1, "M001")
            ui.Click(list.付款FToolStripMenuItem)
            Dim pay As PayMoney = ui.Open(Of PayMoney)()
            ' The pay window shows the order total of 136.45 and the 0 paid so far.
            Assert.Equal({"136.45", "0"}, {pay.Label4.Text, pay.Label5.Text})
            pay.TextBox1.Text = "100"
            ui.Click(pay.Button2)
            Assert.Equal("付款成功！", ui.Messages.Last())

            ' 出车 warns about the 36 still owed; after it the order is locked.
            ui.ClickRow(list.ListView1, "M001")
            ui.Click(list.出车OToolStripMenuItem)
            ' 136.45 less the 100 just paid leaves 36.45, the figure at the start of the 出车
            ' warning.
            Assert.StartsWith("就前车辆还有：36.45", ui.Messages.Last())
            ui.Click(ui.Open(Of OutCar)().Button2)
            Assert.Equal("车辆出厂信息保存成功！", ui.Messages.Last())
            ui.ClickRow(list.ListView1, "M001")
            ui.Click(list.删除DToolStripMenuItem)
            ' Delete is refused with its own 删除 message, while pay and a saved edit both get the
            ' 修改 message.
            Assert.Equal("车辆已经出厂 ,不能再删除信息 ！", ui.Messages.Last())
            ui.Click(list.付款FToolStripMenuItem)
            Assert.Equal("车辆已经出厂 ,不能再修改信息 ！", ui.Messages.Last())
            ui.Click(list.修改EToolStripMenuItem)
            ui.Click(Access.EditHairdressingOrderMessage.ButSave)
            Assert.Equal("车辆已经出厂 ,不能再修改信息 ！", ui.Messages.Last())
            Access.EditHairdressingOrderMessage.Close()

            ui.WhenOpen(Of HairdressingOrderFind)(Sub(find)
                                                      find.MemberCard.Text = "V1"
                                                      find.CmbGuestID.Text = "K1"
                                                      find.Button2.PerformClick()
                                                      find.Close()
                                                  End Sub)
            ui.Click(list.查找FToolStripMenuItem)
            ui.Finish()
            Assert.Equal({"M001"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))
            ' Searching by card and customer together must not produce the database-open error
            ' message.
            Assert.DoesNotContain("无法打开数据库！", ui.Messages)
            ui.Click(list.打印PToolStripMenuItem)
            ' Each value is concatenated with an empty string so the first four report columns
            ' compare as strings; the second column comes out empty for this order.
            Assert.Equal({"浙A1", "", "K1", "张三"}, Robot.Report(ui.Open(Of PrintMeiRong)().CrystalReportViewer1).Rows(0).ItemArray.Take(4).Select(Function(v) v & ""))
        End Using
    End Sub

    ''' <summary>Deleting an order whose car is still in removes it with its lines.</summary>
    <Fact>
    Public Sub BeautyOrderDeleteBeforeOut()
        Using ui As New Robot
            GivenStock()
            ui.Click(ui.Main.美容新单NToolStripMenuItem)
            ui.Click(Access.OrderMessage.添加AToolStripMenuItem)
            Access.EditHairdressingOrderMessage.OrderID.Text = "M9"
            Pick(ui, "M1", "4")
            Access.EditHairdressingOrderMessage.TabControl1.SelectedTab = Access.EditHairdressingOrderMessage.TabPage3
            ui.Click(Access.EditHairdressingOrderMessage.BrowseMaterial)
            ui.Finish()
            ui.Click(Access.EditHairdressingOrderMessage.ButSave)
            ' Using 4 of M1 shows 10 bought, 4 used and 6 left.
            Assert.Equal({New String() {"M1", "10", "4", "6"}, New String() {"M2", "0", "0", "0"}}, Stock(ui))
            ui.Click(ui.Main.美容新单NToolStripMenuItem)
            ui.ClickRow(Access.OrderMessage.ListView1, "M9")
            ui.Click(Access.OrderMessage.删除DToolStripMenuItem)
            Assert.Empty(Access.OrderMessage.ListView1.Items)
            ' Deleting the order before 出车 gives its 4 units back, so M1 is at 10 again.
            Assert.Equal({New String() {"M1", "10", "0", "10"}, New String() {"M2", "0", "0", "0"}}, Stock(ui))
        End Using
    End Sub
    ''' <summary>
    ''' Fills one CheckEdit entry with a use, a kind and an amount, and saves it; callers check the
    ''' message list for the outcome.
    ''' </summary>
    Private Shared Sub Book(ByVal ui As Robot, ByVal item As ToolStripMenuItem, ByVal use As String, ByVal kind As String, ByVal money As String)
        ui.Click(item)
        Dim edit As CheckEdit = ui.Open(Of CheckEdit)()
        edit.CmbUseFor.Text = use
        edit.CmbPayOrGet.Text = kind
        edit.Money.Text = money
        ui.Click(edit.Button2)
    End Sub

    <Fact>
    Public Sub OtherIncomeAndSpendingJob()
        Using ui As New Robot
            ui.Click(ui.Main.收支MToolStripMenuItem)
            Dim list As Check = ui.Main.MdiChildren.OfType(Of Check)().Single()
            Book(ui, list.添加AToolStripMenuItem, "洗车收入", "收入", "100")
            Book(ui, list.添加AToolStripMenuItem, "房租", "支出", "30")
            ' An empty kind is refused with 请选择[类型]！ and the editor stays open, which is why it is
            ' closed after the assertion.
            Book(ui, list.添加AToolStripMenuItem, "应酬", "", "5")
            Assert.Equal({"添加收支信息成功！", "添加收支信息成功！", "请选择[类型]！"}, ui.Messages)
            ui.Open(Of CheckEdit)().Close()
            ' Keys are numbered 1 and 2 in the order the entries were added; the refused entry
            ' takes no number.
            Assert.Equal({New String() {"1", "洗车收入", "收入", "100"}, New String() {"2", "房租", "支出", "30"}}, Robot.Rows(list.ListView1).Select(Function(r) r.Take(4).ToArray()))

            ui.ClickRow(list.ListView1, "2")
            Assert.Equal({"房租", "支出", "30"}, {list.CmbUseFor.Text, list.CmbPayOrGet.Text, list.Money.Text})
            ui.Click(list.修改EToolStripMenuItem)
            Dim edit As CheckEdit = ui.Open(Of CheckEdit)()
            ' The editor carries the selected row's key, 2, in KeyString.
            Assert.Equal("2", edit.KeyString)
            edit.Money.Text = "35"
            ui.Click(edit.Button2)
            Assert.Equal("修改收支信息成功！", ui.Messages.Last())
            Assert.Equal("35", Robot.Rows(list.ListView1).Single(Function(r) r(0) = "2")(3))

            ui.ClickRow(list.ListView1, "1")
            ' The queued No answers the delete confirmation, so the first delete leaves both rows;
            ' the second delete, with nothing queued, removes row 1.
            ui.Answers.Enqueue(DialogResult.No)
            ui.Click(list.删除DToolStripMenuItem)
            Assert.Equal(2, list.ListView1.Items.Count)
            ui.Click(list.删除DToolStripMenuItem)
            Assert.Equal({"2"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))
            ui.Click(list.打印PToolStripMenuItem)
            ' The report row shows the edited amount of 35, not the original 30.
            Assert.Equal({"2", "房租", "支出", "35"}, Robot.Report(ui.Open(Of PrintOtherCheck)().CrystalReportViewer1).Rows(0).ItemArray.Take(4).Select(Function(v) v & ""))
        End Using
    End Sub
End Class
