''' <summary>
''' The 固定信息 dialogs: list, add, edit and delete, once through the context menu and once through
''' the dialog's own toolbar.
''' </summary>
Public Class FixedInfoTests
    ''' <summary>
    ''' Joins each row's cells with "/" and the rows with ",", sorting the rows first so the string
    ''' does not depend on the list's order. For example, rows T1|一 and T2|二 give "T1/一,T2/二", and
    ''' an empty list gives an empty string.
    ''' </summary>
    Private Shared Function Keys(ByVal list As Form) As String
        Return String.Join(",", Robot.Rows(Member(list, "ListView1")).Select(Function(r) String.Join("/", r)).OrderBy(Function(k) k))
    End Function

    ''' <summary>
    ''' Queues one step for the next form that opens. The step records the form's type name and the
    ''' key it opened with (empty on add, the selected row's key on edit), fills the key box and
    ''' Explain, and saves with Button2. It must be queued before the click that opens the editor,
    ''' because a step fires only on a window not yet open when it was queued.
    ''' </summary>
    Private Shared Sub Edit(ByVal ui As Robot, ByVal keyBox As String, ByVal key As String, ByVal note As String, ByVal seen As List(Of String))
        ui.WhenOpen(Of Form)(Sub(f)
                                 seen.Add(f.GetType().Name & ":" & Member(f, keyBox).Text)
                                 Member(f, keyBox).Text = key
                                 Member(f, "Explain").Text = note
                                 Member(f, "Button2").PerformClick()
                             End Sub)
    End Sub

    ''' <summary>
    ''' Drives one modal list dialog through a fixed script and returns what it saw. The whole
    ''' script runs as a queued step inside the list's modal loop, and each add or edit nests one
    ''' more Edit step that fires inside the editor's own modal loop.
    ''' </summary>
    Private Shared Function TypeDialog(ByVal ui As Robot, ByVal menu As ToolStripMenuItem, ByVal keyBox As String) As List(Of String)
        Dim seen As New List(Of String)
        ui.WhenOpen(Of Form)(Sub(list)
                                 Edit(ui, keyBox, "T1", "一", seen)
                                 ' Each action is done once from the context menu and once from
                                 ' the toolbar (ToolAdd here, ToolEdit and ToolDel below), so both
                                 ' paths are exercised.
                                 ui.Click(Member(list, "添加AToolStripMenuItem"))
                                 Edit(ui, keyBox, "T2", "二", seen)
                                 ui.Click(Member(list, "ToolAdd"))
                                 seen.Add(Keys(list))
                                 ' Selecting T1 first makes the editor open prefilled with T1,
                                 ' which Edit records; saving then renames the row to T3.
                                 ui.ClickRow(Member(list, "ListView1"), "T1")
                                 Edit(ui, keyBox, "T3", "三", seen)
                                 ui.Click(Member(list, "修改EToolStripMenuItem"))
                                 ui.ClickRow(Member(list, "ListView1"), "T2")
                                 ' Keeps key T2 and changes only the note, which checks that an
                                 ' edit may save under its own key.
                                 Edit(ui, keyBox, "T2", "贰", seen)
                                 ui.Click(Member(list, "ToolEdit"))
                                 seen.Add(Keys(list))
                                 ui.ClickRow(Member(list, "ListView1"), "T3")
                                 ' Each delete asks for confirmation, and with Answers empty the
                                 ' Robot answers Yes.
                                 ui.Click(Member(list, "删除DToolStripMenuItem"))
                                 seen.Add(Keys(list))
                                 ui.ClickRow(Member(list, "ListView1"), "T2")
                                 ui.Click(Member(list, "ToolDel"))
                                 seen.Add(Keys(list))
                                 ' With no row left, the dialog's own edit and delete, where they can be clicked, do nothing.
                                 For Each button As ToolStripItem In {Member(list, "ToolEdit"), Member(list, "ToolDel")}
                                     If button.Enabled Then ui.Click(button)
                                 Next
                                 ' The count should be 2, one prompt per real delete; the idle
                                 ' toolbar clicks must not raise another.
                                 seen.Add(CStr(ui.Messages.Where(Function(m) m = "确认要删除这条记录吗？").Count()))
                                 list.Close()
                             End Sub)
        ' This click opens the modal list and returns only after the script above closes it;
        ' Finish then asserts that every queued step ran.
        ui.Click(menu)
        ui.Finish()
        Return seen
    End Function

    ''' <summary>
    ''' The nine entries follow TypeDialog's order: two adds opening empty, the keys after adding,
    ''' two edits opening with T1 and T2, the keys after editing and after each delete, and the
    ''' prompt count.
    ''' </summary>
    Private Shared Sub Check(ByVal seen As List(Of String), ByVal editName As String)
        Assert.Equal({editName & ":", editName & ":", "T1/一,T2/二", editName & ":T1", editName & ":T2", "T2/贰,T3/三", "T2/贰", "", "2"}, seen)
    End Sub

    <Fact>
    Public Sub CarIDPioneers()
        Using ui As New Robot
            ' Pioneer is this dialog's key box; the other type dialogs use TypeName.
            Check(TypeDialog(ui, ui.Main.车牌前导QToolStripMenuItem, "Pioneer"), "CarIDPioneerEdit")
            Assert.Equal("添加车牌前导信息成功！", ui.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub CarTypes()
        Using ui As New Robot
            Check(TypeDialog(ui, ui.Main.车型SToolStripMenuItem, "TypeName"), "CarTypeEdit")
        End Using
    End Sub

    <Fact>
    Public Sub GuestTypes()
        Using ui As New Robot
            Check(TypeDialog(ui, ui.Main.客户分类ToolStripMenuItem, "TypeName"), "GuestType")
        End Using
    End Sub

    <Fact>
    Public Sub ProviderTypes()
        Using ui As New Robot
            Check(TypeDialog(ui, ui.Main.供应商分类ToolStripMenuItem, "TypeName"), "ProviderTypeEdit")
            ' Two adds and two edits each report success; filtering on 成功 leaves out the delete
            ' prompts.
            Assert.Equal({"添加供应商类型信息成功！", "添加供应商类型信息成功！", "修改供应商类型信息成功！", "修改供应商类型信息成功！"}, ui.Messages.Where(Function(m) m.Contains("成功")))
        End Using
    End Sub

    <Fact>
    Public Sub MemberTypes()
        Using ui As New Robot
            Check(TypeDialog(ui, ui.Main.会员卡分类ToolStripMenuItem, "TypeName"), "MemberTypeEdit")
        End Using
    End Sub

    <Fact>
    Public Sub ProviderTypeKeyRules()
        Using ui As New Robot
            ui.WhenOpen(Of ProviderType)(Sub(list)
                                             ' An empty key is refused, T1 saves, and a second T1
                                             ' is refused as a duplicate. Close handles an editor
                                             ' that stays open after a refused save.
                                             For Each key As String In {"", "T1", "T1"}
                                                 ui.WhenOpen(Of ProviderTypeEdit)(Sub(f)
                                                                                      f.TypeName.Text = key
                                                                                      f.Button2.PerformClick()
                                                                                      f.Close()
                                                                                  End Sub)
                                                 ui.Click(list.添加AToolStripMenuItem)
                                             Next
                                             list.Close()
                                         End Sub)
            ui.Click(ui.Main.供应商分类ToolStripMenuItem)
            ui.Finish()
            Assert.Equal({"名称不能为空！", "添加供应商类型信息成功！", "名称已经存在，请重新输入！"}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Employees()
        Using ui As New Robot
            ui.Click(ui.Main.员工档案EToolStripMenuItem)
            ' The employee list is a non-modal MDI child, so the test works on it directly after
            ' the click rather than through queued steps.
            Dim list As Employee = ui.Main.MdiChildren.OfType(Of Employee)().Single()
            ' The repeated 小王 and the empty name are the two saves expected to be refused.
            For Each name As String In {"小王", "小李", "小王", ""}
                ui.Click(list.添加AToolStripMenuItem)
                Dim edit As EmployeeEdit = ui.Open(Of EmployeeEdit)()
                edit.EmployeeName.Text = name
                edit.Phone.Text = name & "电话"
                ui.Click(edit.Button2)
            Next
            Assert.Equal({"添加员工档案成功！", "添加员工档案成功！", "姓名已经存在，请重新输入！", "姓名不能为空！"}, ui.Messages)
            ' Closes the two editors left open by the refused saves.
            ui.Open(Of EmployeeEdit)().Close()
            ui.Open(Of EmployeeEdit)().Close()
            ui.ClickRow(list.ListView1, "小李")
            ' Selecting a row fills the list window's own Phone box from that row.
            Assert.Equal("小李电话", list.Phone.Text)
            ui.Click(list.修改EToolStripMenuItem)
            ui.Open(Of EmployeeEdit)().EmployeeName.Text = "小赵"
            ui.Click(ui.Open(Of EmployeeEdit)().Button2)
            Assert.Equal("修改员工档案成功！", ui.Messages.Last())
            ui.ClickRow(list.ListView1, "小王")
            ' The delete prompt is answered Yes by default, leaving only the renamed 小赵.
            ui.Click(list.删除DToolStripMenuItem)
            Assert.Equal({"小赵"}, Robot.Rows(list.ListView1).Select(Function(r) r(0)))
        End Using
    End Sub
End Class
