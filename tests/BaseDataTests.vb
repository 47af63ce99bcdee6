''' <summary>
''' The list jobs of the 基本资料 windows: two records added through the editor, details on a
''' click, an edit, a find, a delete, and the print window where the list has one.
''' </summary>
Public Class BaseDataTests
    ''' <summary>
    ''' Drives one list window through add, details, edit, find, delete, an optional print and a
    ''' record stored without the editor, reaching controls by the names passed in so that the same
    ''' steps serve every 基本资料 list. The caller must open the list first and seed any row its type
    ''' boxes need, since each type box is filled with 甲类.
    ''' </summary>
    Private Shared Sub ListJob(ByVal ui As Robot, ByVal list As Form, ByVal editType As Type, ByVal keyBox As String, ByVal nameBox As String,
                               ByVal findType As Type, ByVal findBox As String, Optional ByVal printType As Type = Nothing,
                               Optional ByVal typeBoxes As String() = Nothing, Optional ByVal bareRecord As String = Nothing)
        ' A missing typeBoxes becomes an empty array, so the loop below and the Select comparisons
        ' run over nothing instead of failing on Nothing.
        typeBoxes = If(typeBoxes, New String() {})
        Dim rows As ListView = Member(list, "ListView1")
        For Each record As String() In {New String() {"A1", "甲一"}, New String() {"A2", "乙二"}}
            ui.Click(Member(list, "添加AToolStripMenuItem"))
            Dim edit As Form = ui.Open(Of Form)()
            Assert.IsType(editType, edit)
            Member(edit, keyBox).Text = record(0)
            Member(edit, nameBox).Text = record(1)
            For Each box As String In typeBoxes
                Member(edit, box).Text = "甲类"
            Next
            ui.Click(Member(edit, "Button2"))
        Next
        ' The keys are sorted before they are compared, so this check holds whatever order the
        ' list shows its rows in.
        Assert.Equal({"A1", "A2"}, Robot.Rows(rows).Select(Function(r) r(0)).OrderBy(Function(k) k))

        ui.ClickRow(rows, "A2")
        Assert.Equal("乙二", Member(list, nameBox).Text)
        ' After the click, each type box on the list side must read 甲类; with no type boxes both
        ' sequences are empty and compare equal.
        Assert.Equal(typeBoxes.Select(Function(b) "甲类"), typeBoxes.Select(Function(b) CStr(Member(list, b).Text)))
        ui.Click(Member(list, "修改EToolStripMenuItem"))
        Dim change As Form = ui.Open(Of Form)()
        Assert.Equal("乙二", Member(change, nameBox).Text)
        ' A name of digits shows in the list as it is stored, leading zeros and all.
        Member(change, nameBox).Text = "007"
        ui.Click(Member(change, "Button2"))
        Assert.Equal("007", Robot.Rows(rows).Single(Function(r) r(0) = "A2")(1))

        ' The handler is registered before the find item is clicked, because it acts on the window
        ' that the click opens; Finish is called after the click.
        ui.WhenOpen(Of Form)(Sub(find)
                                 Assert.IsType(findType, find)
                                 Member(find, findBox).Text = "甲"
                                 Member(find, "Button2").PerformClick()
                                 find.Close()
                             End Sub)
        ui.Click(Member(list, "查找FToolStripMenuItem"))
        ui.Finish()
        ' Only A1 matches 甲: its name is 甲一, while A2's name is now 007.
        Assert.Equal({"A1"}, Robot.Rows(rows).Select(Function(r) r(0)))

        ' Refresh restores the full list that the find narrowed, so A1 can be clicked again and
        ' deleted.
        ui.Click(Member(list, "刷新RToolStripMenuItem"))
        ui.ClickRow(rows, "A1")
        ui.Click(Member(list, "删除DToolStripMenuItem"))
        Assert.Equal({"A2"}, Robot.Rows(rows).Select(Function(r) r(0)))
        If printType IsNot Nothing Then
            ui.Click(Member(list, "打印PToolStripMenuItem"))
            Dim report As Form = ui.Open(Of Form)()
            Assert.IsType(printType, report)
            ' The report holds exactly one row, A2, the only record left after the delete.
            Assert.Equal("A2", Robot.Report(Member(report, "CrystalReportViewer1")).Rows.Cast(Of DataRow)().Single()(0))
        End If

        ' A record stored as B1 丙三 without its optional fields still shows and opens.
        If bareRecord IsNot Nothing Then
            ' bareRecord is an insert run straight against the store, so the record never goes
            ' through the editor and its optional fields stay unset.
            Robot.Given(bareRecord)
            ui.Click(Member(list, "刷新RToolStripMenuItem"))
            ui.ClickRow(rows, "B1")
            Assert.Equal("丙三", Member(list, nameBox).Text)
            ui.Click(Member(list, "修改EToolStripMenuItem"))
            Assert.Equal("丙三", Member(ui.Open(Of Form)(), nameBox).Text)
        End If
    End Sub

    <Fact>
    Public Sub SupplierJob()
        Using ui As New Robot
            ' Seeds the 甲类 supplier type that ListJob writes into CmbProviderType.
            Robot.Given("insert into 供应商类型 (名称) values ('甲类')")
            ui.Click(ui.Main.客户信息GToolStripMenuItem)
            ListJob(ui, Access.ProviderMessage, GetType(ProviderEdit), "ProviderID", "ProviderName", GetType(ProviderFind), "ProviderName", GetType(PrintProvider), {"CmbProviderType"},
                    "insert into 供应商信息 (供应商编号,供应商名称) values ('B1','丙三')")
            ' The whole message list is compared, so find, print and the bare record must add no
            ' message; only two adds, one edit and the delete confirmation appear, in that order.
            Assert.Equal({"添加供应商信息成功！", "添加供应商信息成功！", "修改供应商信息成功！", "确认要删除这条记录吗？"}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub MemberCardJob()
        Using ui As New Robot
            ' One 甲类 row is seeded for each of the two type boxes, CmbCarType and CmbCardType.
            Robot.Given("insert into 车型 (名称) values ('甲类')")
            Robot.Given("insert into 会员类型 (名称) values ('甲类')")
            ui.Click(ui.Main.ToolStripMenuItem3)
            ListJob(ui, Access.MemberMessage, GetType(MemberEdit), "MemberCard", "GuestName", GetType(MemberFind), "GuestName", GetType(PrintMember), {"CmbCarType", "CmbCardType"},
                    "insert into 会员信息 (卡号,客户名称) values ('B1','丙三')")
            ' A card is issued today unless another date is chosen.
            Assert.Equal(Today, CDate(Robot.Rows(Access.MemberMessage.ListView1).Single(Function(r) r(0) = "A2")(2)).Date)
            Assert.Equal("添加会员信息成功！", ui.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceItemJob()
        Using ui As New Robot
            ui.Click(ui.Main.供应商信息PToolStripMenuItem)
            ' No type boxes, print window or bare record are passed, so ListJob ends after the
            ' delete.
            ListJob(ui, Access.HairdressingMessage, GetType(HairdressingEdit), "ObjID", "ObjName", GetType(HairdressingObjFind), "ObjName")
            Assert.Equal("添加美容项目成功！", ui.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub MaterialJob()
        Using ui As New Robot
            ui.Click(ui.Main.ToolStripMenuItem8)
            ' The find window's box is ObjName here, as it is for service items, and the first
            ' message is the same text that ServiceItemJob expects.
            ListJob(ui, Access.HairdressingMaterialMessage, GetType(HairdressingMaterialEdit), "MaterialID", "MaterialName", GetType(HairdressingMaterialFind), "ObjName")
            Assert.Equal("添加美容项目成功！", ui.Messages(0))
        End Using
    End Sub
End Class
