' Edits one row of the 车辆信息 table in either add or edit mode. The Load handler fills the year,
' vehicle-type and customer-type lists, and the Button2 handler validates the plate number and
' builds an INSERT or UPDATE from the form's controls. The mode comes from IsAddRecord and the
' original plate from KeyString, and both must hold the right values before Button2 is clicked.
' Every query goes through the one Wuming.Operation object. After a successful save the handler
' refreshes Mainfrm, closes this form and turns off Mainfrm's delete and edit tools.
Imports Wuming
Imports System.Data.OleDb

Public Class EditCar
    ''' <summary>
    ''' IsAddRecord is True by default, so the form inserts unless it is told otherwise. KeyString
    ''' holds the plate the edited row had when loaded; the UPDATE's WHERE clause uses it, and the
    ''' duplicate check compares against it.
    ''' </summary>
    Public IsAddRecord As Boolean = True, KeyString As String = "" '添加记录标志，键
    ''' <summary>
    ''' Built when the form instance is created, so every query in the form shares this connection
    ''' wrapper.
    ''' </summary>
    Dim OperatData As New Wuming.Operation(Access.Connection.Connect)

    Private Sub EditCar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The starting value is overwritten by the For loop, which counts from 1990 itself.
        Dim sTime As Integer = 1990
        Dim TmpRow As OleDbDataReader

        ' Clearing first means a second Load does not append another copy of the years.
        CmbYear.Items.Clear()           '   获取年份
        ' Str puts a space before positive numbers; it is trimmed, so the items read "1990年"
        ' through the current year's, as the saved value (trimmed) is set back by Car.
        For sTime = 1990 To Year(Now)
            CmbYear.Items.Add(Trim(Str(sTime)) + "年")
        Next
        ' Text has to match an item string exactly, so it is built the same way as the items.
        CmbYear.Text = Trim(Str(Year(Now))) + "年"          '   默认为当前年

        ' Each reader is drained into its combo box and closed before TmpRow is pointed at the
        ' next query, so no reader is left open.
        TmpRow = OperatData.GetRecords("select 名称 from 车型 ")                     '   获取车型信息   
        CmbCarType.Items.Clear()
        Do While TmpRow.Read()
            CmbCarType.Items.Add(TmpRow.Item("名称"))
        Loop
        TmpRow.Close()

        TmpRow = OperatData.GetRecords("select 名称 from 客户类型 ")                     '   获取客户类型信息   
        GuestType.Items.Clear()
        Do While TmpRow.Read()
            GuestType.Items.Add(TmpRow.Item("名称"))
        Loop
        TmpRow.Close()
        ' The saved birthday is the picker's Text, so this default value is what gets stored
        ' unless the user changes it.
        DTDriverBrith.Value = New Date(1900, 1, 1)                         '   复位时间为1900年
    End Sub

    ''' <summary>
    ''' Save handler with three exclusive branches: a blank plate, adding a record, or editing one.
    ''' Nothing is written unless the plate is non-blank and not already used.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Trim makes a plate of only spaces count as empty.
        If Trim(CarID.Text) = "" Then
            MsgBox("车牌号不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            CarID.Focus()
        ElseIf IsAddRecord Then
            ' The looked-up plate is concatenated with "" so the result is compared as a string.
            ' If no row matches, the result cannot equal the non-blank trimmed plate, so the
            ' insert goes ahead.
            If OperatData.GetUniqueValue("select 车牌号 from 车辆信息 where 车牌号='" + SqlText(Trim(CarID.Text)) + "'") & "" = Trim(CarID.Text) Then
                MsgBox("车牌号已经存在，请重新输入！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                CarID.Focus()
            Else
                ' The 23 column names and the 23 values must stay in the same order. Text fields
                ' are trimmed and passed through SqlText; numeric fields go in unquoted via Val,
                ' so "12.5L" becomes 12.5 and an empty box becomes 0. Dates go in as each picker's
                ' displayed Text in quotes. The return value is used directly as the success flag.
                If OperatData.InsertRecords("insert into 车辆信息 " & _
                                                            "(" & _
                                                            "车牌号," & _
                                                            "客户编号," & _
                                                            "客户名称," & _
                                                            "联系人," & _
                                                            "司机," & _
                                                            "电话," & _
                                                            "手机," & _
                                                            "地址," & _
                                                            "车型," & _
                                                            "年份," & _
                                                            "油量," & _
                                                            "发动机号," & _
                                                            "座位数," & _
                                                            "里程," & _
                                                            "里程单位," & _
                                                            "卡号," & _
                                                            "客户类型," & _
                                                            "车主生日," & _
                                                            "下次养护日," & _
                                                            "下次年审日," & _
                                                            "下次季审日," & _
                                                            "下次保险日," & _
                                                            "备注" & _
                                                            ") " & _
                                                            " values ( '" & _
                                                            SqlText(Trim(CarID.Text)) & "','" & _
                                                            SqlText(Trim(GuestID.Text)) & "','" & _
                                                            SqlText(Trim(GuestName.Text)) & "','" & _
                                                            SqlText(Trim(ConnectMan.Text)) & "','" & _
                                                            SqlText(Trim(DriverName.Text)) & "','" & _
                                                            SqlText(Trim(Phone.Text)) & "','" & _
                                                            SqlText(Trim(MovePhone.Text)) & "','" & _
                                                            SqlText(Trim(Address.Text)) & "','" & _
                                                            SqlText(Trim(CmbCarType.Text)) & "','" & _
                                                            SqlText(Trim(CmbYear.Text)) & "'," & _
                                                             Val(OilNum.Text) & ",'" & _
                                                             SqlText(Trim(MotiveID.Text)) & "'," & _
                                                             Val(SeatNum.Text) & "," & _
                                                             Val(RoadNum.Text) & ",'" & _
                                                             SqlText(Trim(RoadUnit.Text)) & "','" & _
                                                             SqlText(Trim(MemberCard.Text)) & "','" & _
                                                             SqlText(Trim(GuestType.Text)) & "','" & _
                                                             Trim(DTDriverBrith.Text) & "','" & _
                                                             Trim(DTNextProtect.Text) & "','" & _
                                                             DTNextYear.Text & "','" & _
                                                             DTNextSeason.Text & "','" & _
                                                             DTNextInsurance.Text & "','" & _
                                                             SqlText(Trim(Explain.Text)) & "')") Then
                    ' Clicking the refresh tool before closing makes the main list show the new
                    ' row right away.
                    Mainfrm.ToolMenuReFresh.PerformClick()
                    MsgBox("添加车辆信息成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    Me.Close()
                    ' These are set after the refresh click has already run, so both tools end up
                    ' disabled.
                    Mainfrm.ToolDel.Enabled = False
                    Mainfrm.ToolEdit.Enabled = False
                End If
            End If
        Else
            ' A clash counts only when the plate was changed: keeping the original plate passes
            ' even though the lookup finds the row itself. Because And does not short-circuit, the
            ' lookup query runs even when the plate is unchanged.
            If Trim(CarID.Text) <> Trim(KeyString) And _
            OperatData.GetUniqueValue("select 车牌号 from 车辆信息 where 车牌号='" + SqlText(Trim(CarID.Text)) + "'") & "" = Trim(CarID.Text) Then
                MsgBox("车牌号已经存在，请重新输入！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                CarID.Focus()
            Else
                ' The row is found by the original KeyString, so renaming the plate updates that
                ' same row. A count above 0 means at least one row changed; with 0 the form stays
                ' open and shows no message.
                If OperatData.UpdateRecords("Update 车辆信息 set" & _
                                                              " 车牌号='" & SqlText(Trim(CarID.Text)) & _
                                                              "',客户编号='" & SqlText(Trim(GuestID.Text)) & _
                                                              "',客户名称='" & SqlText(Trim(GuestName.Text)) & _
                                                              "',联系人='" & SqlText(Trim(ConnectMan.Text)) & _
                                                              "',司机='" & SqlText(Trim(DriverName.Text)) & _
                                                              "',电话='" & SqlText(Trim(Phone.Text)) & _
                                                              "',手机='" & SqlText(Trim(MovePhone.Text)) & _
                                                              "',地址='" & SqlText(Trim(Address.Text)) & _
                                                              "',车型='" & SqlText(Trim(CmbCarType.Text)) & _
                                                              "',年份='" & SqlText(Trim(CmbYear.Text)) & _
                                                              "',油量=" & Val(OilNum.Text) & _
                                                              ",发动机号='" & SqlText(Trim(MotiveID.Text)) & _
                                                              "',座位数=" & Val(SeatNum.Text) & _
                                                              ",里程=" & Val(RoadNum.Text) & _
                                                              ",里程单位='" & SqlText(Trim(RoadUnit.Text)) & _
                                                              "',卡号='" & SqlText(Trim(MemberCard.Text)) & _
                                                              "',客户类型='" & SqlText(Trim(GuestType.Text)) & _
                                                              "',车主生日='" & DTDriverBrith.Text & _
                                                              "',下次养护日='" & DTNextProtect.Text & _
                                                              "',下次年审日='" & DTNextYear.Text & _
                                                              "',下次季审日='" & DTNextSeason.Text & _
                                                              "',下次保险日='" & DTNextInsurance.Text & _
                                                              "',备注='" & SqlText(Trim(Explain.Text)) & _
                                                              "'" & _
                                                              " Where 车牌号='" & SqlText(KeyString) & "'") > 0 Then
                    ' Same finishing steps as the add path: refresh the main list, confirm, close,
                    ' then turn off the main form's delete and edit tools.
                    Mainfrm.ToolMenuReFresh.PerformClick()
                    MsgBox("修改车辆信息成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    Me.Close()
                    Mainfrm.ToolDel.Enabled = False
                    Mainfrm.ToolEdit.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so that a quote typed into a field stays inside its SQL literal:
    ''' O'Neil becomes O''Neil, which the database reads back as O'Neil.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function
End Class
