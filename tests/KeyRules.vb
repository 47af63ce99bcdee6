Imports System.Reflection

''' <summary>
''' The key rules that every base-data editor rests on, driven through the list window's own menu:
''' an empty key, a duplicate key on add, an edit that keeps its key, an edit that takes another's
''' key or a new one, and a delete answered No.
''' </summary>
Public Module KeyRules
    ''' <summary>
    ''' Reads a member by name through reflection, public or not. Designer controls declared
    ''' WithEvents are properties in Visual Basic, which is why GetProperty is used. An unknown name
    ''' makes GetProperty return Nothing, so GetValue then throws.
    ''' </summary>
    Public Function Member(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(target, Nothing)
    End Function

    ''' <summary>
    ''' OpenForms keeps windows in opening order, so Last picks the newest visible editor of the
    ''' given type; it throws when none is open.
    ''' </summary>
    Private Function Editor(ByVal ui As Robot, ByVal editType As Type) As Form
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) editType.IsInstanceOfType(f) AndAlso f.Visible)
    End Function

    Private Sub Save(ByVal ui As Robot, ByVal editType As Type, ByVal keyBox As String, ByVal key As String)
        Dim edit As Form = Editor(ui, editType)
        Member(edit, keyBox).Text = key
        ui.Click(Member(edit, "Button2"))
    End Sub

    ''' <summary>
    ''' Runs the shared script on one list window: four adds with keys "", A1, A2 and A1, two edits
    ''' of A1, a retry of the refused edit, and a delete answered No.
    ''' </summary>
    Public Sub Check(ByVal ui As Robot, ByVal list As Form, ByVal editType As Type, ByVal keyBox As String, ByVal emptyMessage As String, ByVal duplicateMessage As String, ByVal editMessage As String)
        Dim rows As ListView = Member(list, "ListView1")
        For Each key As String In {"", "A1", "A2", "A1"}
            ui.Click(Member(list, "添加AToolStripMenuItem"))
            Save(ui, editType, keyBox, key)
        Next
        ' Only the empty key and the second A1 may be refused, and in that order.
        Assert.Equal({emptyMessage, duplicateMessage}, ui.Messages.Where(Function(m) m = emptyMessage OrElse m = duplicateMessage))
        ' Each refused save leaves its editor open, so both are closed here before the edits
        ' start.
        Editor(ui, editType).Close()
        Editor(ui, editType).Close()
        ' Keeping A1 as A1 must save, while renaming A1 to A2 must hit the duplicate rule.
        For Each change As String() In {New String() {"A1", "A1"}, New String() {"A1", "A2"}}
            ui.ClickRow(rows, change(0))
            ui.Click(Member(list, "修改EToolStripMenuItem"))
            Save(ui, editType, keyBox, change(1))
        Next
        Assert.Equal({editMessage, duplicateMessage}, ui.Messages.Skip(ui.Messages.Count - 2))
        ' The editor of the refused rename is still open; saving A3 from it succeeds and leaves
        ' rows A2 and A3.
        Save(ui, editType, keyBox, "A3")
        Assert.Equal(editMessage, ui.Messages.Last())
        Assert.Equal({"A2", "A3"}, Robot.Rows(rows).Select(Function(r) r(0)).OrderBy(Function(k) k))
        ui.ClickRow(rows, "A2")
        ' The queued No answers the delete prompt, so the prompt appears but both rows remain.
        ui.Answers.Enqueue(DialogResult.No)
        ui.Click(Member(list, "删除DToolStripMenuItem"))
        Assert.Equal("确认要删除这条记录吗？", ui.Messages.Last())
        Assert.Equal(2, rows.Items.Count)
    End Sub
End Module

''' <summary>
''' Each test opens one list window from the main menu and passes Check the list window, its editor
''' type, the key box name, and the empty, duplicate and edit-success messages.
''' </summary>
Public Class KeyRuleTests
    <Fact>
    Public Sub Customers()
        Using ui As New Robot
            ui.Click(ui.Main.美容项目OToolStripMenuItem)
            Check(ui, Access.GuestMessage, GetType(GuestEdit), "GuestID", "编号不能为空！", "此编号已经存在，请重新输入！", "修改客户信息成功！")
        End Using
    End Sub

    <Fact>
    Public Sub Cars()
        Using ui As New Robot
            ui.Click(ui.Main.车辆信息CToolStripMenuItem)
            Check(ui, Access.CarMessage, GetType(EditCar), "CarID", "车牌号不能为空！", "车牌号已经存在，请重新输入！", "修改车辆信息成功！")
        End Using
    End Sub

    <Fact>
    Public Sub Suppliers()
        Using ui As New Robot
            ui.Click(ui.Main.客户信息GToolStripMenuItem)
            Check(ui, Access.ProviderMessage, GetType(ProviderEdit), "ProviderID", "编号不能为空！", "此编号已经存在，请重新输入！", "修改供应商信息成功！")
        End Using
    End Sub

    <Fact>
    Public Sub MemberCards()
        Using ui As New Robot
            ui.Click(ui.Main.ToolStripMenuItem3)
            Check(ui, Access.MemberMessage, GetType(MemberEdit), "MemberCard", "卡号不能为空！", "此卡号已经存在，请重新输入！", "修改会员信息成功！")
        End Using
    End Sub

    <Fact>
    Public Sub ServiceItems()
        Using ui As New Robot
            ui.Click(ui.Main.供应商信息PToolStripMenuItem)
            Check(ui, Access.HairdressingMessage, GetType(HairdressingEdit), "ObjID", "编号不能为空！", "此编号已经存在，请重新输入！", "修改美容项目成功！")
        End Using
    End Sub

    <Fact>
    Public Sub Materials()
        Using ui As New Robot
            ui.Click(ui.Main.ToolStripMenuItem8)
            Check(ui, Access.HairdressingMaterialMessage, GetType(HairdressingMaterialEdit), "MaterialID", "编号不能为空！", "此编号已经存在，请重新输入！", "修改美容项目成功！")
        End Using
    End Sub
End Class
