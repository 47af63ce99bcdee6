Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own forms as a user would: each test starts Mainfrm on a fresh data file,
''' queues what to do in the dialogs that open (modal ones block the caller), and answers and
''' records the program's message boxes.
''' </summary>
Public Class Robot
    Implements IDisposable

    ''' <summary>The text of every message box the program showed, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>How the next Yes/No message boxes are answered; Yes when empty.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly Steps As New List(Of Tuple(Of Type, Form(), Action(Of Form)))
    Private Watcher As Timer

    Public Sub New()
        Global.智达汽车美容管理.Settings.Default("DataFile") = IO.Path.Combine(IO.Path.GetTempPath(), "zdtest-" & Guid.NewGuid().ToString("N") & ".db")
        Arm()
        Global.智达汽车美容管理.My.MyProject.Forms.Mainfrm.Show()
        Pump(400)
    End Sub

    Public ReadOnly Property Main() As Mainfrm
        Get
            Return Global.智达汽车美容管理.My.MyProject.Forms.Mainfrm
        End Get
    End Property

    ''' <summary>Once a form of type T, opened after this call, is the newest window (and the steps before have run), run the action on it.</summary>
    Public Sub WhenOpen(Of T As Form)(ByVal action As Action(Of T))
        Steps.Add(Tuple.Create(GetType(T), Application.OpenForms.Cast(Of Form)().ToArray(), New Action(Of Form)(Sub(f) action(DirectCast(f, T)))))
    End Sub

    ''' <summary>A base record the job picks from, written as the program writes it.</summary>
    Public Shared Sub Given(ByVal sql As String, ByVal ParamArray values() As Object)
        Assert.True(New Wuming.Operation(Access.Connection.Connect).InsertRecords(sql, values))
    End Sub

    ''' <summary>Lets the program's timers and messages run for a while.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim stopAt As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < stopAt
    End Sub

    ''' <summary>Pumps until every queued step has run.</summary>
    Public Sub Finish()
        Dim stopAt As Date = Date.Now.AddSeconds(20)
        While Steps.Count > 0 AndAlso Date.Now < stopAt
            Pump(50)
        End While
        Assert.True(Steps.Count = 0, "a step's window never opened: " & String.Join(", ", Steps.Select(Function(s) s.Item1.Name)))
    End Sub

    Public Function Open(Of T As Form)() As T
        Return Application.OpenForms.Cast(Of Form)().OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>The rows of a list, each as its cells' texts.</summary>
    Public Shared Function Rows(ByVal list As ListView) As List(Of String())
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()).ToList()
    End Function

    ''' <summary>Focuses and selects the row whose first cell is key, as a click would.</summary>
    Public Shared Sub SelectRow(ByVal list As ListView, ByVal key As String)
        Dim item As ListViewItem = list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = key)
        item.Selected = True
        list.FocusedItem = item
    End Sub

    ''' <summary>Selects the row whose first cell is key and clicks it with the left button, raising
    ''' the list's Click and MouseUp as a user's click does.</summary>
    Public Sub ClickRow(ByVal list As ListView, ByVal key As String)
        SelectRow(list, key)
        Raise(list, "OnClick", EventArgs.Empty)
        Raise(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Pump(100)
    End Sub

    ''' <summary>Clicks a menu item or button and lets the program run.</summary>
    Public Sub Click(ByVal item As Object)
        item.PerformClick()
        Pump(400)
    End Sub

    ''' <summary>The table a report window's viewer shows.</summary>
    Public Shared Function Report(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As DataTable
        Return DirectCast(viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource
    End Function

    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>A fresh timer each time, since a step may block in a modal loop of its own.</summary>
    Private Sub Arm()
        Watcher = New Timer With {.Interval = 50}
        AddHandler Watcher.Tick, AddressOf Tick
        Watcher.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim forms() As Form = Application.OpenForms.Cast(Of Form)().ToArray()
        For Each box As Form In forms.Where(Function(f) f.GetType().Name = "MessageBoxForm")
            Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Messages.Add(CStr(field.GetValue(box)))
            Dim buttons As MessageBoxButtons = box.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
            box.DialogResult = If(buttons = MessageBoxButtons.YesNo, If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes), DialogResult.OK)
            Return
        Next
        If Steps.Count = 0 Then Return
        Dim target As Form = forms.LastOrDefault(Function(f) f.Visible)
        If Not Steps(0).Item1.IsInstanceOfType(target) OrElse Steps(0).Item2.Contains(target) Then Return
        Dim action As Action(Of Form) = Steps(0).Item3
        Steps.RemoveAt(0)
        DirectCast(sender, Timer).Stop()
        Arm()
        Pump(200)
        action(target)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watcher.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        Pump(100)
    End Sub
End Class
