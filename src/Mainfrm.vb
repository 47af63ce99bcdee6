''' <summary>
''' Acts as the MDI main window: its menu items and toolbar buttons open data-entry, search,
''' statistics, report, backup and dialog forms, and most of the data forms are kept in shared
''' fields of Access. Those shared forms are disposed and recreated on every open, so each click
''' gives a fresh MDI child. IsFormLoaded opens forms one at a time: it closes every other MDI child
''' except the background picture before checking whether the requested form is already open. The
''' ToolMenu* fields let the toolbar buttons forward their clicks to menu items that other code
''' assigns, and Load clears these fields and disables those buttons.
''' </summary>
Public Class Mainfrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Built when the form is constructed, using the connection from Access.Connection.Connect.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)
    '窗口排列 
    Public Function IsFormLoaded(ByVal chiFormName As String) As Boolean
        ' Works in two passes over MdiChildren. The first pass makes the requested form topmost
        ' and closes every other child except the ones named BackImage and BackPic. The second
        ' pass activates and maximizes the requested form and returns True. If no child has that
        ' name, the function ends without a Return, so it yields False, the Boolean default.
        ' Callers open a new form only on False, and the other children are already closed by
        ' then.
        Dim chiForm As System.Windows.Forms.Form
        For Each chiForm In MdiChildren
            If chiForm.Name = chiFormName Then
                chiForm.TopMost = True
            ElseIf chiForm.Name = "BackImage" Then
                '-- Do nothing.
            ElseIf chiForm.Name = "BackPic" Then
                '-- Do nothing.
            Else
                ' Closing here means any caller of IsFormLoaded, even one that then shows a modal
                ' dialog, first closes all open working forms, such as an open Sale or Car form.
                chiForm.Close()
            End If
        Next
        For Each chiForm In MdiChildren
            If chiForm.Name = chiFormName Then
                chiForm.Activate()
                chiForm.WindowState = System.Windows.Forms.FormWindowState.Maximized
                ' Only the first match is activated and maximized.
                Return True
            End If
        Next
    End Function
    ''' <summary>
    ''' These are the targets of the toolbar buttons Add, Edit, Del, Find and Print, which call
    ''' PerformClick on them. They are Nothing until other code assigns them, and Load disables the
    ''' matching buttons.
    ''' </summary>
    Public ToolMenuAdd As ToolStripMenuItem
    Public ToolMenuEdit As ToolStripMenuItem
    Public ToolMenuDel As ToolStripMenuItem
    Public ToolMenuDetailed As ToolStripMenuItem
    Public ToolMenuPrint As ToolStripMenuItem
    Public ToolMenuFind As ToolStripMenuItem
    Public ToolMenuReFresh As ToolStripMenuItem
    ''' <summary>
    ''' Cleared in Load along with the menu-item targets; nothing in this class reads it.
    ''' </summary>
    Public ToolMenuTimer As Timer
    Public ToolMenuListView As ListView
    ''' <summary>
    ''' The background child is created with the main form and shown in Load. IsFormLoaded never
    ''' closes a child with this name.
    ''' </summary>
    Public BackPic As New BackImage
    '打开表
    '基本资料
    '车辆信息
    Private Sub 车辆信息CToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 车辆信息CToolStripMenuItem.Click
        ' Disposes the previous instance held in the shared field, then replaces it with a new Car
        ' made a child of this window, so a repeated click never reuses an old, possibly closed,
        ' form. The same dispose, recreate and set-MdiParent steps open each Access-held form
        ' below.
        Access.CarMessage.Dispose()
        Access.CarMessage = New Car
        Access.CarMessage.MdiParent = Me
        Access.CarMessage.Show()
    End Sub
    '供应商
    Private Sub 供应商信息GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客户信息GToolStripMenuItem.Click
        ' The Handles clause wires this to 客户信息GToolStripMenuItem, so that item opens the Provider
        ' form whatever the method name says.
        Access.ProviderMessage.Dispose()
        Access.ProviderMessage = New Provider
        Access.ProviderMessage.MdiParent = Me
        Access.ProviderMessage.Show()
    End Sub
    '客户信息
    Private Sub 客户信息OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 美容项目OToolStripMenuItem.Click
        ' Runs for 美容项目OToolStripMenuItem, per its Handles clause, and opens the guest form.
        Access.GuestMessage.Dispose()
        Access.GuestMessage = New guest
        Access.GuestMessage.MdiParent = Me
        Access.GuestMessage.Show()
    End Sub

    '美容项目种类

    Private Sub 美容项目种类PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 供应商信息PToolStripMenuItem.Click
        ' Runs for 供应商信息PToolStripMenuItem, per its Handles clause, and opens HairdressingObj.
        Access.HairdressingMessage.Dispose()
        Access.HairdressingMessage = New HairdressingObj
        Access.HairdressingMessage.MdiParent = Me
        Access.HairdressingMessage.Show()
    End Sub
    '车牌前导
    Private Sub 车牌前导QToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 车牌前导QToolStripMenuItem.Click
        ' If no child named CarIDPioneerMessage exists, the other children are closed and
        ' CarIDPioneer opens as a modal dialog owned by this window, not as an MDI child. The same
        ' check-then-ShowDialog pattern follows for car types, guest types, provider types and
        ' member types.
        If Me.IsFormLoaded("CarIDPioneerMessage") = False Then
            Dim dlg As CarIDPioneer
            dlg = New CarIDPioneer
            dlg.ShowDialog(Me)
        End If
    End Sub


    Private Sub 员工档案EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 员工档案EToolStripMenuItem.Click
        ' Employee is shown as a non-modal MDI child. A later click reactivates it only if its
        ' Name is EmployeeMessage; otherwise IsFormLoaded closes it and a new one is created.
        If Me.IsFormLoaded("EmployeeMessage") = False Then
            Dim dlg As Employee
            dlg = New Employee
            dlg.MdiParent = Me
            dlg.Show()
        End If


    End Sub


    Private Sub 车型SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 车型SToolStripMenuItem.Click
        If Me.IsFormLoaded("CarTypeMessage") = False Then
            Dim dlg As CarType
            dlg = New CarType
            dlg.ShowDialog(Me)
        End If
    End Sub

    Private Sub 客户分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客户分类ToolStripMenuItem.Click
        If Me.IsFormLoaded("GuestTypeMessage") = False Then
            Dim dlg As GuestTypeList
            dlg = New GuestTypeList
            dlg.ShowDialog(Me)
        End If

    End Sub

    Private Sub 供应商分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 供应商分类ToolStripMenuItem.Click
        If Me.IsFormLoaded("ProviderTypeMessage") = False Then
            Dim dlg As ProviderType
            dlg = New ProviderType
            dlg.ShowDialog(Me)
        End If

    End Sub

    ''' <summary>
    ''' The Handles clause ties this to the 会员卡分类 item.
    ''' </summary>
    Private Sub 会员分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 会员卡分类ToolStripMenuItem.Click
        If Me.IsFormLoaded("MemberTypeMessage") = False Then
            Dim dlg As MemberType
            dlg = New MemberType
            dlg.ShowDialog(Me)
        End If

    End Sub
    '会员信息
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Same flow as the member search below, but with no search dialog.
        Access.MemberMessage.Dispose()
        Access.MemberMessage = New MemberCard
        Access.MemberMessage.MdiParent = Me
        Access.MemberMessage.Show()

    End Sub
    '美容材料
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Access.HairdressingMaterialMessage.Dispose()
        Access.HairdressingMaterialMessage = New HairdressingMaterial
        Access.HairdressingMaterialMessage.MdiParent = Me
        Access.HairdressingMaterialMessage.Show()

    End Sub

    '其他收支
    Private Sub 收支MToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 收支MToolStripMenuItem.Click
        ' Same IsFormLoaded check as Employee, keyed on CheckMessage.
        If Me.IsFormLoaded("CheckMessage") = False Then
            Dim dlg As Check
            dlg = New Check
            dlg.MdiParent = Me
            dlg.Show()
        End If

    End Sub

    Private Sub 销售SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 销售新单SToolStripMenuItem.Click
        Access.SaleMessage.Dispose()
        Access.SaleMessage = New Sale
        Access.SaleMessage.MdiParent = Me
        Access.SaleMessage.Show()
    End Sub

    Private Sub 采购BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购BToolStripMenuItem.Click
        Access.BuyMessage.Dispose()
        Access.BuyMessage = New Buy
        Access.BuyMessage.MdiParent = Me
        Access.BuyMessage.Show()
    End Sub


    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        ' Throws if ToolMenuAdd is still Nothing. Load disables ToolAdd, so this runs only after
        ' the button is enabled.
        ToolMenuAdd.PerformClick()

    End Sub

    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        ToolMenuDel.PerformClick()

    End Sub
    Private Sub Mainfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' BackPic must be a child before any other form opens, because IsFormLoaded skips it by
        ' name.
        Me.BackPic.MdiParent = Me
        BackPic.Show()
        ' Clears the shared targets so no toolbar button forwards to a menu item left over from an
        ' earlier form.
        ToolMenuAdd = Nothing
        ToolMenuEdit = Nothing
        ToolMenuDel = Nothing
        ToolMenuDetailed = Nothing
        ToolMenuPrint = Nothing
        ToolMenuFind = Nothing
        ToolMenuReFresh = Nothing
        ToolMenuTimer = Nothing
        ToolMenuListView = Nothing
        ' ToolSurplus, ToolHelp and the backup buttons stay enabled because they do not go through
        ' the ToolMenu* fields.
        Me.ToolAdd.Enabled = False
        Me.ToolDel.Enabled = False
        Me.ToolEdit.Enabled = False
        Me.ToolFind.Enabled = False
        Me.ToolPrint.Enabled = False


    End Sub

    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        ' Like ToolAdd, this depends on ToolMenuEdit being assigned and the button being enabled.
        ToolMenuEdit.PerformClick()
    End Sub

    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        ' Shows the application's startup folder.
        MsgBox(Application.StartupPath)
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Opens the Login form as a separate, non-MDI window.
        Dim Maindlg As New Login
        Maindlg.Show()
        ' Disabling the timer on the first tick makes the login window appear only once.
        Timer1.Enabled = False
    End Sub

    Private Sub 退出EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出EToolStripMenuItem.Click
        Dim Dlg As Form
        ' Each child is closed before the main window itself.
        For Each Dlg In Me.MdiChildren

            Dlg.Close()

        Next
        Me.Close()
    End Sub

    Private Sub 美容新单NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 美容新单NToolStripMenuItem.Click
        ' The new order form replaces any earlier one held in Access.OrderMessage.
        Access.OrderMessage.Dispose()
        Access.OrderMessage = New HairdressingOrders
        Access.OrderMessage.MdiParent = Me
        Access.OrderMessage.Show()
    End Sub

   
    Private Sub ToolFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolFind.Click
        ' Needs ToolMenuFind to be assigned; ToolFind is disabled at load.
        ToolMenuFind.PerformClick()

    End Sub

    Private Sub 库存WToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 库存WToolStripMenuItem.Click
        ' Stock surplus view; ToolSurplus opens the same form.
        Access.InWaValue.Dispose()
        Access.InWaValue = New InWaSurplus
        Access.InWaValue.MdiParent = Me
        Access.InWaValue.Show()
    End Sub

    Private Sub 会员ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 会员ToolStripMenuItem.Click
        ' Opens a fresh member list first, then MemberFind as a modal dialog with no owner. The
        ' list therefore exists while the search dialog is shown. The handlers that follow do the
        ' same for provider, guest and car, and the duplicated menu items repeat them.
        Access.MemberMessage.Dispose()
        Access.MemberMessage = New MemberCard
        Access.MemberMessage.MdiParent = Me
        Access.MemberMessage.Show()
        Dim find As New MemberFind
        find.ShowDialog()

    End Sub


    Private Sub 供应商ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 供应商ToolStripMenuItem.Click

        Access.ProviderMessage.Dispose()
        Access.ProviderMessage = New Provider
        Access.ProviderMessage.MdiParent = Me
        Access.ProviderMessage.Show()
        Dim find As New ProviderFind
        find.ShowDialog()
    End Sub

    Private Sub 客户ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客户ToolStripMenuItem.Click
        Access.GuestMessage.Dispose()
        Access.GuestMessage = New guest
        Access.GuestMessage.MdiParent = Me
        Access.GuestMessage.Show()
        Dim find As New GuestFind
        find.ShowDialog()
    End Sub

    Private Sub 车辆ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 车辆ToolStripMenuItem.Click
        Access.CarMessage.Dispose()
        Access.CarMessage = New Car
        Access.CarMessage.MdiParent = Me
        Access.CarMessage.Show()
        Dim find As New CarFind
        find.ShowDialog()


    End Sub

    Private Sub 会员ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 会员ToolStripMenuItem1.Click
        Access.MemberMessage.Dispose()
        Access.MemberMessage = New MemberCard
        Access.MemberMessage.MdiParent = Me
        Access.MemberMessage.Show()
        Dim find As New MemberFind
        find.ShowDialog()

    End Sub

    Private Sub 供应商ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 供应商ToolStripMenuItem1.Click
        Access.ProviderMessage.Dispose()
        Access.ProviderMessage = New Provider
        Access.ProviderMessage.MdiParent = Me
        Access.ProviderMessage.Show()
        Dim find As New ProviderFind
        find.ShowDialog()
    End Sub

    Private Sub 客户ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客户ToolStripMenuItem1.Click
        Access.GuestMessage.Dispose()
        Access.GuestMessage = New guest
        Access.GuestMessage.MdiParent = Me
        Access.GuestMessage.Show()
        Dim find As New GuestFind
        find.ShowDialog()
    End Sub

    Private Sub 车辆ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 车辆ToolStripMenuItem1.Click
        Access.CarMessage.Dispose()
        Access.CarMessage = New Car
        Access.CarMessage.MdiParent = Me
        Access.CarMessage.Show()
        Dim find As New CarFind
        find.ShowDialog()
    End Sub
    Private Sub ToolSurplus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSurplus.Click
        ' Uses the same steps as 库存WToolStripMenuItem_Click.
        Access.InWaValue.Dispose()
        Access.InWaValue = New InWaSurplus
        Access.InWaValue.MdiParent = Me
        Access.InWaValue.Show()

    End Sub

    Private Sub 统计CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 统计CToolStripMenuItem.Click
        ' Not held in Access and not checked with IsFormLoaded, so each click adds another
        ' CountMoney child next to any existing ones. The purchase and sales statistics handlers
        ' do the same.
        Dim countMoney As New CountMoney
        countMoney.MdiParent = Me
        countMoney.Show()

    End Sub

    Private Sub 采购统计ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购统计ToolStripMenuItem.Click
        Dim BuyMoney As New BuyMoneyCount
        BuyMoney.MdiParent = Me
        BuyMoney.Show()

    End Sub

    Private Sub 销售统计SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 销售统计SToolStripMenuItem.Click
        Dim SaleMoney As New SaleMoneyCount
        SaleMoney.MdiParent = Me
        SaleMoney.Show()
    End Sub

    Private Sub 销售统计ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 销售统计ToolStripMenuItem.Click
        ' Report forms are shown as top-level windows without MdiParent, so IsFormLoaded and the
        ' exit handler do not close them.
        Dim SGR As New rptPrintSale
        SGR.Show()
       
    End Sub

    Private Sub 美容历史HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 美容历史HToolStripMenuItem.Click
        Dim SGR As New PrintMeiRong
        SGR.Show()
  
    End Sub

    Private Sub 美容材料MToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 美容材料MToolStripMenuItem.Click
        Dim SGR As New PrintMaterial
        SGR.Show()

    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Dim SGR As New PrintCar
        SGR.Show()

    End Sub
    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        Dim SGR As New PrintGuest
        SGR.Show()

    End Sub
    Private Sub 供应商信息报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 收支报表ToolStripMenuItem.Click
        Dim SGR As New PrintProvider
        SGR.Show()
    End Sub

    Private Sub 会员信息报表_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        Dim SGR As New PrintMember
        SGR.Show()

    End Sub


    Private Sub 数据备份CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据备份CToolStripMenuItem.Click
        ' Backup opens modally without an owner, whether from the menu or from ToolStripButton1.
        Dim Dlg As Backup
        Dlg = New Backup
        Dlg.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim Dlg As Backup
        Dlg = New Backup
        Dlg.ShowDialog()
    End Sub

    Private Sub 数据恢复ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据恢复ToolStripMenuItem.Click
        ' The restore dialog opens modally, from both the menu item and ToolStripButton2.
        Dim Dlg As reBack
        Dlg = New reBack
        Dlg.ShowDialog()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim Dlg As reBack
        Dlg = New reBack
        Dlg.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        ' Report for other income and expenses.
        Dim SGR As New PrintOtherCheck
        SGR.Show()

    End Sub

    Private Sub 美容项目OToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 美容项目OToolStripMenuItem1.Click
        ' Report of hairdressing items.
        Dim Obj As New PrintObj
        Obj.Show()

    End Sub

    Private Sub 关于AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于AToolStripMenuItem.Click
        ' Shows the About box modally.
        Dim About As New AboutBox1
        About.ShowDialog()

    End Sub

    ''' <summary>
    ''' The 采购统计 item in this menu does nothing when clicked.
    ''' </summary>
    Private Sub 采购统计ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购统计ToolStripMenuItem1.Click

    End Sub

    Private Sub 如何注册RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 如何注册RToolStripMenuItem.Click
        ' Shows a fixed information message with an OK button only.
        MsgBox("请与智达软件公司联系！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")

    End Sub

    Private Sub 如何使用UToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 如何使用UToolStripMenuItem.Click
        ' Points the HelpProvider at a .chm file in the startup folder and turns help on for this
        ' form. The file opens later when the user presses F1, not on this click.
        HelpProvider1.HelpNamespace = Application.StartupPath & "\智达汽车美容管理系统-帮助信息.chm"
        HelpProvider1.SetShowHelp(Me, True)

    End Sub

    ''' <summary>
    ''' Empty; the ToolStrip2 buttons have their own Click handlers.
    ''' </summary>
    Private Sub ToolStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked

    End Sub

    Private Sub ToolPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolPrint.Click
        ' Forwards to the print action of the current form through ToolMenuPrint, which must
        ' already be assigned.
        ToolMenuPrint.PerformClick()

    End Sub
End Class
