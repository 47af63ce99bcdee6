''' <summary>
''' Shows the supplier table (供应商信息) in ListView1 and fills this form's detail fields from the row
''' the user picks. It lends its menu items, Timer1 and ListView1 to Mainfrm so the main toolbar can
''' drive add, edit, delete, find, print and refresh. Reloads go through Timer1: enabling it makes
''' the next tick switch it off and call FillData, so each enable gives exactly one reload. Edit,
''' delete and the detail view all key on the list row's text, which FillData takes from the
''' supplier number column. Load and Activated hand the bindings to Mainfrm, and FormClosed takes
''' them back and disables the toolbar buttons.
''' </summary>
Public Class Provider

    ''' <summary>
    ''' Used for the single-record reads and the delete. It is built from the same
    ''' Access.Connection.Connect value that FillData passes to its own adapter.
    ''' </summary>
    Private OperatData As New Wuming.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Rebuilds the list from eight columns. Column 0 becomes the item text that the other handlers
    ''' use as the key, and the rest become subitems in SELECT order, so the ListView's columns must
    ''' follow that order.
    ''' </summary>
    Public Sub FillData()
        Dim Sql As String
        Dim MyDR As OleDb.OleDbDataAdapter
        Dim ds As DataSet

        Dim row, i As Integer, ColItem As String

        Sql = "select 供应商编号,供应商名称,供应商类型,联系人 ,电话,传真,邮编,备注 from 供应商信息"

        ' A failure before Clear leaves the old list in place, while a failure inside the loop
        ' leaves a partly filled list; in both cases the user gets the same message.
        Try
            MyDR = New OleDb.OleDbDataAdapter(Sql, Access.Connection.Connect)
            ds = New DataSet
            MyDR.Fill(ds)
            ListView1.Items.Clear()

            For row = 0 To ds.Tables(0).Rows.Count - 1
                ' No "" is appended here, so a null supplier number fails the string conversion
                ' and lands in the Catch block.
                ColItem = Trim(ds.Tables(0).Rows(row)(0))
                ' The second argument is an image index, so row r asks for image r of any attached
                ' image list.
                Dim itemx As ListViewItem = New ListViewItem(ColItem, row)
                For i = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull into an empty string before the test.
                    ' Numbers outside text columns pass through CDbl, so 12.50 shows as 12.5;
                    ' text such as "007" keeps its zeros.
                    If ds.Tables(0).Columns(i).DataType IsNot GetType(String) AndAlso IsNumeric(Trim(ds.Tables(0).Rows(row)(i) & "")) Then
                        itemx.SubItems.Add(CStr(CDbl(ds.Tables(0).Rows(row)(i) & "")))
                    Else
                        itemx.SubItems.Add(Trim(ds.Tables(0).Rows(row)(i) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {itemx})
            Next

        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    ''' <summary>
    ''' Switching the timer off first turns each enable into a one-shot reload; without it FillData
    ''' would run again on every interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Call FillData()
    End Sub

    ''' <summary>
    ''' Repeats the Load registration so that the child form activated last owns Mainfrm's shared
    ''' menu, timer and list references. Delete and edit stay off until MouseUp sees a selection.
    ''' </summary>
    Private Sub Provider_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Access.ActiveObj = "Provider"
        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = True


        Mainfrm.ToolPrint.Enabled = True

    End Sub

    ''' <summary>
    ''' Clears every reference handed to Mainfrm so its toolbar no longer drives this closed form's
    ''' controls, then disables the buttons this form had turned on.
    ''' </summary>
    Private Sub Provider_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Mainfrm.ToolMenuAdd = Nothing
        Mainfrm.ToolMenuEdit = Nothing
        Mainfrm.ToolMenuDel = Nothing
        Mainfrm.ToolMenuDetailed = Nothing
        Mainfrm.ToolMenuPrint = Nothing
        Mainfrm.ToolMenuFind = Nothing
        Mainfrm.ToolMenuReFresh = Nothing
        Mainfrm.ToolMenuTimer = Nothing
        Mainfrm.ToolMenuListView = Nothing
        Mainfrm.ToolAdd.Enabled = False
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = False


        Mainfrm.ToolPrint.Enabled = False

    End Sub


    ''' <summary>
    ''' Gives the last column whatever width the others leave, minus 20. Example: a list 600 wide
    ''' with earlier columns of 80, 120 and 100 sums j to 300, so the last column gets 280. The list
    ''' needs at least one column.
    ''' </summary>
    Private Sub Provider_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i As Integer = 0, j As Integer = 0
        For i = 0 To ListView1.Columns.Count - 2
            j = j + ListView1.Columns(i).Width
        Next
        ListView1.Columns.Item(ListView1.Columns.Count - 1).Width = ListView1.Width - j - 20
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' Opened modeless, so the list is not reloaded here; refresh arms Timer1 for that.
        Dim NewFee As New ProviderEdit
        NewFee.Show()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim ID As String
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            ' Single quotes are doubled for the SQL literal, so O'K becomes 'O''K'.
            ID = Trim(ListView1.FocusedItem.Text & "")
            ' A count above zero means the row went away. The selection it backed is gone, so
            ' delete and edit are switched off and the timer reloads the list.
            If OperatData.DeleteRecords("delete * from 供应商信息 where 供应商编号='" & Replace(ID, "'", "''") & "'") > 0 Then
                Mainfrm.ToolDel.Enabled = False
                Mainfrm.ToolEdit.Enabled = False
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refresh only arms the timer; the reload itself happens on the next tick.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim Sql As String
        ' The edit form is shown before its fields are filled, and it is filled from a
        ' fifteen-column query rather than from the list's eight columns.
        Dim NewFee As New ProviderEdit
        NewFee.Show()
        Sql = "select 供应商编号,供应商名称,供应商类型,联系人,电话,传真,邮编,Email,网址,税号,银行帐号,开户行,所属地区,地址,备注 from 供应商信息" & _
        " Where 供应商编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim myRecord As OleDb.OleDbDataReader = OperatData.GetRecords(Sql)
        ' The fields, IsAddRecord = False and KeyString are set only when the key matches a
        ' record. If none matches, the form stays as ProviderEdit left it.
        If myRecord.Read Then
            NewFee.ProviderID.Text = myRecord("供应商编号")
            NewFee.ProviderName.Text = myRecord("供应商名称") & ""
            NewFee.CmbProviderType.Text = myRecord("供应商类型") & ""
            NewFee.ConnectMan.Text = myRecord("联系人") & ""
            NewFee.Phone.Text = myRecord("电话") & ""
            NewFee.Fax.Text = myRecord("传真") & ""
            NewFee.PostCode.Text = myRecord("邮编") & ""
            NewFee.Email.Text = myRecord("Email") & ""
            NewFee.NetAddress.Text = myRecord("网址") & ""
            NewFee.TaxLaw.Text = myRecord("税号") & ""
            NewFee.BankID.Text = myRecord("银行帐号") & ""
            NewFee.OpenBank.Text = myRecord("开户行") & ""
            NewFee.BelongTo.Text = myRecord("所属地区") & ""
            NewFee.Address.Text = myRecord("地址") & ""
            NewFee.Explain.Text = myRecord("备注") & ""
            NewFee.IsAddRecord = False
            NewFee.KeyString = myRecord("供应商编号")

        End If
        ' The reader is closed whether or not a record was read.
        myRecord.Close()
    End Sub

    ''' <summary>
    ''' Same registration as Activated, so the bindings are in place even before the first
    ''' activation.
    ''' </summary>
    Private Sub Provider_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Access.ActiveObj = "Provider"
        Mainfrm.ToolMenuAdd = 添加AToolStripMenuItem
        Mainfrm.ToolMenuEdit = 修改EToolStripMenuItem
        Mainfrm.ToolMenuDel = 删除DToolStripMenuItem
        Mainfrm.ToolMenuDetailed = 详细XToolStripMenuItem
        Mainfrm.ToolMenuPrint = 打印PToolStripMenuItem
        Mainfrm.ToolMenuFind = 查找FToolStripMenuItem
        Mainfrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        Mainfrm.ToolMenuTimer = Timer1
        Mainfrm.ToolMenuListView = ListView1
        Mainfrm.ToolAdd.Enabled = True
        Mainfrm.ToolDel.Enabled = False
        Mainfrm.ToolEdit.Enabled = False
        Mainfrm.ToolFind.Enabled = True


        Mainfrm.ToolPrint.Enabled = True

    End Sub

    ''' <summary>
    ''' Fills this form's own detail fields from the focused item. It runs only while something is
    ''' selected, which keeps FocusedItem meaningful.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        Dim Sql As String
        If ListView1.SelectedItems.Count >= 1 Then
            Sql = "select 供应商编号,供应商名称,供应商类型,联系人,电话,传真,邮编,Email,网址,税号,银行帐号,开户行,所属地区,地址,备注 from 供应商信息" & _
            " Where 供应商编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
            Dim myRecord As OleDb.OleDbDataReader = OperatData.GetRecords(Sql)
            If myRecord.Read Then
                ProviderID.Text = myRecord("供应商编号")
                ProviderName.Text = myRecord("供应商名称") & ""
                ' The stored type is added to the combo's items first so that setting Text shows
                ' it even if it is not among the preset choices.
                If Not CmbProviderType.Items.Contains(myRecord("供应商类型") & "") Then CmbProviderType.Items.Add(myRecord("供应商类型") & "")
                CmbProviderType.Text = myRecord("供应商类型") & ""
                ConnectMan.Text = myRecord("联系人") & ""
                Phone.Text = myRecord("电话") & ""
                Fax.Text = myRecord("传真") & ""
                Email.Text = myRecord("Email") & ""
                NetAddress.Text = myRecord("网址") & ""
                TaxLaw.Text = myRecord("税号") & ""
                BankID.Text = myRecord("银行帐号") & ""
                OpenBank.Text = myRecord("开户行") & ""
                BelongTo.Text = myRecord("所属地区") & ""
                Address.Text = myRecord("地址") & ""
                Explain.Text = myRecord("备注") & ""

            End If
            myRecord.Close()
        End If
    End Sub

    ''' <summary>
    ''' After a right-click, context entries 1, 2, 4 and 5 follow whether a row is selected. After
    ''' any button, the toolbar's delete and edit follow the same test.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items(1).Enabled = True
                ContextMenuStrip1.Items(2).Enabled = True
                ContextMenuStrip1.Items(4).Enabled = True
                ContextMenuStrip1.Items(5).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
                ContextMenuStrip1.Items(2).Enabled = False
                ContextMenuStrip1.Items(4).Enabled = False
                ContextMenuStrip1.Items(5).Enabled = False
            End If
        End If
        If ListView1.SelectedItems.Count > 0 Then
            Mainfrm.ToolDel.Enabled = True
            Mainfrm.ToolEdit.Enabled = True
        Else
            Mainfrm.ToolDel.Enabled = False
            Mainfrm.ToolEdit.Enabled = False
        End If
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        ' Modal, so this handler waits until the find dialog closes.
        Dim NewFind As New ProviderFind
        NewFind.ShowDialog()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' Item 1 is enabled first because a disabled item ignores PerformClick.
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        'PrintProvider
        Dim NewPrint As New PrintProvider
        ' The print form is opened modeless.
        NewPrint.Show()
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Keyboard moves change the focused row, so the click handler is reused to keep the detail
        ' fields in step with it.
        Call ListView1_Click(sender, e)
    End Sub
End Class
