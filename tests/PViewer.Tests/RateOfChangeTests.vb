''' <summary>
''' Rate of change (R/C): Settings > R/C display, Display > R/C pattern and hide, the edit dialog
''' and its clear button, and the rules that find the ranges.
''' </summary>
Public Class RateOfChangeTests

    ''' <summary>
    ''' A log whose SV (column 5) steps from 20 to 80 at record 5 and back to 20 at record 50; the
    ''' PV follows at 2 degrees a minute, one record a minute. The PV is the external temperature
    ''' (column 6), or with external False an internal one (column 11), which R/C can't use.
    ''' </summary>
    Private Shared Function StepLog(Optional ByVal external As Boolean = True) As String
        Directory.CreateDirectory(TestDir)
        Dim file As String = Path.Combine(TestDir, If(external, "rcstep.clg", "rcinternal.clg"))
        Const n As Integer = 90, t0 As Integer = 536457600
        Dim buf(512 + n * 12 - 1) As Byte
        ' BitConverter writes the machine's byte order, which the reader is expected to take as
        ' little-endian; put writes 4 bytes and put16 writes 2 bytes.
        Dim put = Sub(pos As Integer, value As Integer) BitConverter.GetBytes(value).CopyTo(buf, pos)
        ' CShort throws on values outside the Int16 range, but every value written here is 800 or
        ' less.
        Dim put16 = Sub(pos As Integer, value As Integer) BitConverter.GetBytes(CShort(value)).CopyTo(buf, pos)
        ' The buffer is a 512-byte header followed by n records of 12 bytes each, so the first put
        ' stores the whole file length: 512 + 90 * 12 = 1592.
        put(0, buf.Length) : put(4, 512) : put(32, &H5000000) : put(36, 12) : put(40, 345)
        ' The records are one minute apart, so the last record's time written at 140 is t0 + 89 *
        ' 60.
        put16(128, 60) : put16(130, 2) : put(132, n) : put(136, t0) : put(140, t0 + (n - 1) * 60)
        ' Only the two bytes chosen by external differ between the two logs; they pick the PV item
        ' that the doc comment describes.
        Dim descriptors() As Byte = {1, 1, 0, 0, 0, 2, 13, 0, 1, If(external, 2, 1), If(external, 0, 8), 0, 0, 2, 14, 0}
        descriptors.CopyTo(buf, 160)
        Dim pv As Integer = 200
        For k As Integer = 0 To n - 1
            ' The SV is 200 (20.0) for records 0 to 4 and from 50 on, and 800 (80.0) for records 5
            ' to 49.
            Dim sv As Integer = If(k < 5 OrElse k >= 50, 200, 800)
            ' Each record holds its time at offset 0, the same constant at offset 4, then the SV
            ' and PV as 16-bit values at offsets 8 and 10.
            put(512 + k * 12, t0 + k * 60) : put(516 + k * 12, &H80000003)
            put16(520 + k * 12, sv) : put16(522 + k * 12, pv)
            ' The PV is written before it moves, and it moves at most 20 (2.0 degrees) toward the
            ' SV. Record 5 still holds 200, record 8 holds 260, record 32 holds 740 and record 35
            ' reaches 800; on the way down, record 53 holds 740 and record 77 holds 260.
            pv += Math.Sign(sv - pv) * Math.Min(20, Math.Abs(sv - pv))
        Next
        IO.File.WriteAllBytes(file, buf)
        Return file
    End Function

    ''' <summary>Opens the log from the list view, as File > Open does.</summary>
    Private Shared Function ListOf(ByVal file As String) As Form1
        Dim frm As Form1 = LoadedForm1()
        ' The log is always opened from the list view, so each test starts from the same screen
        ' whichever view an earlier test left.
        If frm.cmd_List.Enabled Then frm.cmd_List.PerformClick()
        CallPrivate(frm, "OpenLogFile", file)
        Return frm
    End Function

    ''' <summary>Opens the log and switches to the graph view, as a user does.</summary>
    Private Shared Function GraphOf(ByVal file As String) As Form1
        Dim frm As Form1 = ListOf(file)
        frm.cmd_Graph.PerformClick()
        Return frm
    End Function

    ''' <summary>Row n of the R/C panel: start, end, start and end temperature, minutes, delta, rate.</summary>
    Private Shared Function PanelRow(ByVal frm As Form1, ByVal n As Integer) As String
        ' The empty last name gives "txt_RC" & n, which is the rate box.
        Dim names() As String = {"StartDate", "EndDate", "StartTemp", "EndTemp", "deltaDate", "deltaTemp", ""}
        ' Find(...)(0) throws if a box is missing, so a renamed control fails the test rather than
        ' being skipped.
        Return String.Join(" | ", names.Select(Function(s) frm.Controls.Find("txt_RC" & s & n, True)(0).Text))
    End Function

    Private Shared Function Expected(ByVal t0 As String, ByVal t1 As String, ByVal temp0 As String, ByVal temp1 As String, _
                                     ByVal minutes As Integer, ByVal delta As String, ByVal rate As String) As String
        ' The panel shows the date in the user's date format, so the expected text is built the
        ' same way instead of being hard-coded.
        Dim fmt As String = g_cInitData.DateFormatString & " HH:mm:ss"
        Dim deg As String = " " & rm.GetString("G_DO2")
        Return String.Join(" | ", {Date.Parse("2024-01-01 " & t0).ToString(fmt), Date.Parse("2024-01-01 " & t1).ToString(fmt), _
                                   temp0 & deg, temp1 & deg, minutes & " " & rm.GetString("MIN"), _
                                   rm.GetString("G_DELTA") & " " & delta & deg, rate & " " & rm.GetString("RC_TANI")})
    End Function

    ''' <summary>
    ''' An unused panel row shows "---" in all seven boxes.
    ''' </summary>
    Private Shared ReadOnly NoRow As String = String.Join(" | ", Enumerable.Repeat("---", 7))

    ''' <summary>Y of a temperature on the graph, as GraphMove draws the line.</summary>
    Private Shared Function YOf(ByVal frm As Form1, ByVal temp As Single) As Integer
        Dim top, bottom, left, right, w, h As Single
        frm.getGraphViewAreaValue(top, bottom, left, right, w, h)
        ' The inner CInt rounds the height before it is subtracted. For example, with a 0 to 100
        ' scale and h = 200, a temperature of 26 gives top + 200 - 52 = top + 148.
        Return CInt(top + h - CInt((temp - g_dGraTempMin) / (g_dGraTempMax - g_dGraTempMin) * h))
    End Function

    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        ' DirectCast throws if the found control is not of type T.
        Return DirectCast(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Fills row n (1 to 5) of the pattern on screen in Settings > R/C display.</summary>
    Private Shared Sub SetRow(ByVal dlg As frmRCDispSet, ByVal n As Integer, ByVal sp0 As Decimal, ByVal sp1 As Decimal, _
                              Optional ByVal extreme0 As Decimal? = Nothing, Optional ByVal extreme1 As Decimal? = Nothing)
        Find(Of CheckBox)(dlg, "chk_Use" & n).Checked = True
        Find(Of NumericUpDown)(dlg, "nud_StartTempSP" & n).Value = sp0
        Find(Of NumericUpDown)(dlg, "nud_EndTempSP" & n).Value = sp1
        ' Without extremes the row keeps its default check kind, and the dialog computes the start
        ' and end temperatures from the set values.
        If extreme0.HasValue Then
            Find(Of RadioButton)(dlg, "opt_ChkKind_Extreme" & n).Checked = True
            Find(Of NumericUpDown)(dlg, "nud_StartTemp" & n).Value = extreme0.Value
            Find(Of NumericUpDown)(dlg, "nud_EndTemp" & n).Value = extreme1.Value
        End If
    End Sub

    <Fact>
    Public Sub PatternNone_ShowsEverySetPointStepInTheRCPanel_AndHideRemovesThePanel()
        Dim frm As Form1 = GraphOf(StepLog())
        ' Pattern None derives the ranges from the log's own SV steps rather than from saved rows.
        frm.TSM_Disp_RC_PtnNone.PerformClick()

        Assert.True(frm.GrB_RC.Visible)
        Assert.True(frm.TSM_Disp_RC_PtnNone.Checked)
        ' Each step of 10 degrees or more gets its own range, 10 % inside the two set values.
        Assert.Equal(Expected("00:08:00", "00:32:00", "26.0", "74.0", 24, "48.0", "2.0"), PanelRow(frm, 1))
        ' The falling step starts at record 50. The PV passes 74.0 at record 53 and 26.0 at record
        ' 77, so both ranges take 24 minutes for 48 degrees, a rate of 2.0.
        Assert.Equal(Expected("00:53:00", "01:17:00", "74.0", "26.0", 24, "48.0", "2.0"), PanelRow(frm, 2))
        Assert.Equal(NoRow, PanelRow(frm, 3))
        ' The box is drawn where the PV line is.
        Dim rising As g_StruRCData = g_RCData.First(Function(d) d.blnCompFlg AndAlso d.StartPoint.sngTemp = 26)
        ' StartPoint.intY must agree with the line drawn from the same temperature scale.
        Assert.Equal(YOf(frm, 26), rising.StartPoint.intY)
        Assert.Equal(YOf(frm, 74), rising.EndPoint.intY)

        ' Hiding must also clear the menu check and the pattern, or a later redraw would bring the
        ' panel back.
        frm.TSM_Disp_ClearRC.PerformClick()
        Assert.False(frm.GrB_RC.Visible)
        Assert.False(frm.TSM_Disp_RC_PtnNone.Checked)
        Assert.Equal(CInt(enmPtnNo.None), g_RCType)
    End Sub

    <Fact>
    Public Sub RCDisplaySettings_OkSavesThePatternToTheIni_ANewStartReadsItBack_AndPattern1ShowsIt()
        ResetIni()
        ' The dialog writes into g_cInitData: a fresh one keeps the saved patterns out of other tests.
        Dim saved As InitData = g_cInitData
        g_cInitData = New InitData
        ' The dialog writes the saved patterns into this fresh g_cInitData, so the form is opened
        ' only after the swap.
        Dim frm As Form1 = GraphOf(StepLog())
        Try
            WithDialogs(Sub(f)
                            Dim dlg As frmRCDispSet = DirectCast(f, frmRCDispSet)
                            SetRow(dlg, 1, 20, 80)
                            ' Row 2 of pattern 1 uses extremes 70 and 30 in place of the computed
                            ' 74 and 26.
                            SetRow(dlg, 2, 80, 20, 70, 30)
                            dlg.cmd_Ok.PerformClick()
                        End Sub, Sub() frm.TSM_Init_RC.PerformClick())

            ' A new InitData reads the ini file again, which proves the values reached the file
            ' and not only memory.
            Dim back As New InitData
            ' Pattern 1's first two rows are used and its third is not.
            Assert.Equal({True, True, False}, {back.UseFlg(1, 0), back.UseFlg(1, 1), back.UseFlg(1, 2)})
            ' 26 and 74 lie 10 % of the 60-degree step inside 20 and 80.
            Assert.Equal({20.0F, 80.0F, 26.0F, 74.0F}, {back.StartTempSP(1, 0), back.EndTempSP(1, 0), back.StartTemp(1, 0), back.EndTemp(1, 0)})
            ' ChkKind 1 is the extreme kind that SetRow selected.
            Assert.Equal({1.0F, 70.0F, 30.0F}, {CSng(back.ChkKind(1, 1)), back.StartTemp(1, 1), back.EndTemp(1, 1)})

            frm.TSM_Disp_RC_Ptn1.PerformClick()
            Assert.True(frm.GrB_RC.Visible)
            Assert.Equal(Expected("00:08:00", "00:32:00", "26.0", "74.0", 24, "48.0", "2.0"), PanelRow(frm, 1))
            ' The extreme range runs from record 55 (700) to record 75 (300): 20 minutes, 40
            ' degrees, a rate of 2.0.
            Assert.Equal(Expected("00:55:00", "01:15:00", "70.0", "30.0", 20, "40.0", "2.0"), PanelRow(frm, 2))
            Assert.Equal(NoRow, PanelRow(frm, 3))
        Finally
            ' The cleanup order matters: hide the panel, empty the ini, then restore the shared
            ' settings object.
            frm.TSM_Disp_ClearRC.PerformClick()
            ResetIni()
            g_cInitData = saved
        End Try
    End Sub

    <Fact>
    Public Sub RCDisplaySettings_SwitchingPatternsShowsAndSavesEachPatternsOwnValues()
        ResetIni()
        Dim saved As InitData = g_cInitData
        g_cInitData = New InitData
        ListOf(StepLog())
        ' A second R/C item, as a log with a wall temperature PV (descriptor 1, 2, 9, 0) adds it.
        g_cInitData.setRCDisp(DataCol.WPV)
        Try
            Using dlg As New frmRCDispSet
                dlg.Show()
                Dim sp0 As NumericUpDown = Find(Of NumericUpDown)(dlg, "nud_StartTempSP1")
                ' Typed, as a user does.
                Dim type = Sub(time As String, row As Integer, start As String, [end] As String)
                               dlg.nud_StartTime.Text = time
                               Find(Of CheckBox)(dlg, "chk_Use" & row).Checked = True
                               Find(Of NumericUpDown)(dlg, "nud_StartTempSP" & row).Text = start
                               Find(Of NumericUpDown)(dlg, "nud_EndTempSP" & row).Text = [end]
                           End Sub
                type("5", 1, "80", "30")
                dlg.cmb_DataKind.SelectedIndex = 1
                ' Pattern 2 has never been set, so the fields show zeros and the first data kind.
                dlg.cmb_Pattern.SelectedIndex = 1
                Assert.Equal({"0", "0.0"}, {dlg.nud_StartTime.Text, sp0.Text})
                Assert.Equal({0D, 0D}, {dlg.nud_StartTime.Value, sp0.Value})
                Assert.Equal(0, dlg.cmb_DataKind.SelectedIndex)
                dlg.cmb_Pattern.SelectedIndex = 0
                ' Going back to pattern 1 restores its unsaved data kind, so the switch did not
                ' discard the typed entries.
                Assert.Equal(1, dlg.cmb_DataKind.SelectedIndex)
                dlg.cmb_Pattern.SelectedIndex = 1
                ' Pattern 2 gets start time 3 and its row 2; its row 1 stays empty.
                type("3", 2, "20", "60")
                dlg.cmd_Ok.PerformClick()
            End Using
            Dim back As New InitData
            Assert.Equal({5, 3}, {back.RCStartTime(1), back.RCStartTime(2)})
            Assert.Equal({11, 0}, {back.DataKind(1), back.DataKind(2)})
            Assert.Equal({80.0F, 30.0F}, {back.StartTempSP(1, 0), back.EndTempSP(1, 0)})
            ' Pattern 2's untouched row 1 is saved as zeros next to the typed row 2.
            Assert.Equal({0.0F, 0.0F, 20.0F, 60.0F}, {back.StartTempSP(2, 0), back.EndTempSP(2, 0), back.StartTempSP(2, 1), back.EndTempSP(2, 1)})
        Finally
            ResetIni()
            g_cInitData = saved
        End Try
    End Sub

    <Fact>
    Public Sub RCDisplaySettings_UsedRowWithEqualSetPointsIsRefusedOnItsPattern_AndCancelSavesNothing()
        Dim ini As String = ResetIni()
        ListOf(StepLog())
        Using dlg As New frmRCDispSet
            dlg.Show()
            ' Index 2 is pattern 3, and its row 4 gets equal set values (50 and 50), which are
            ' invalid.
            dlg.cmb_Pattern.SelectedIndex = 2
            SetRow(dlg, 4, 50, 50)
            ' The invalid row is left on a pattern that is not shown, to check that OK finds it
            ' anyway.
            dlg.cmb_Pattern.SelectedIndex = 0
            SetRow(dlg, 1, 20, 80)
            Dim said As String = ""
            WithDialogs(Sub(f)
                            said = AllText(f)
                            Press(f, "OK")
                        End Sub, Sub() dlg.cmd_Ok.PerformClick())

            Assert.Contains(rm.GetString("RCINF_SET_ERR"), said)
            Assert.True(dlg.Visible)
            ' After refusing, the dialog shows the offending pattern and keeps its entries.
            Assert.Equal(2, dlg.cmb_Pattern.SelectedIndex)
            Assert.True(Find(Of CheckBox)(dlg, "chk_Use4").Checked)
            dlg.cmd_Cancel.PerformClick()
        End Using
        Assert.False(g_cInitData.UseFlg(1, 0))
        Assert.False(g_cInitData.UseFlg(3, 3))
        ' Cancel writes no RCPtn section, so nothing from the dialog is saved.
        Assert.DoesNotContain("[RCPtn", File.ReadAllText(ini))
    End Sub

    <Fact>
    Public Sub RCEdit_OkRedrawsInEditMode_AndClearAsksThenReloadsThePattern()
        Dim frm As Form1 = GraphOf(StepLog())
        Try
            ' The edit starts from the automatic ranges of pattern None.
            frm.TSM_Disp_RC_PtnNone.PerformClick()
            WithDialogs(Sub(f)
                            ' Row 1 is edited by temperature, 30 to 60. The PV reaches 300 at
                            ' record 10 and 600 at record 25, giving the expected 15 minutes and
                            ' 30 degrees.
                            Find(Of RadioButton)(f, "opt_Edit_Temp1").Checked = True
                            Find(Of NumericUpDown)(f, "nud_StartTemp1").Value = 30
                            Find(Of NumericUpDown)(f, "nud_EndTemp1").Value = 60
                            DirectCast(f, frmRCEdit).cmd_Ok.PerformClick()
                        End Sub, Sub() frm.cmd_RCEdit.PerformClick())

            Assert.Equal(CInt(enmRCDispKind.Edit), g_RCDispKind)
            Assert.Equal(Expected("00:10:00", "00:25:00", "30.0", "60.0", 15, "30.0", "2.0"), PanelRow(frm, 1))
            ' The second automatic range is not affected by the edit.
            Assert.Equal(Expected("00:53:00", "01:17:00", "74.0", "26.0", 24, "48.0", "2.0"), PanelRow(frm, 2))
            Dim edited As g_StruRCData = g_RCData.First(Function(d) d.blnCompFlg AndAlso d.StartPoint.sngTemp = 30)
            Assert.Equal(YOf(frm, 30), edited.StartPoint.intY)

            ' Clear asks first; Cancel keeps the edit, OK goes back to the pattern's own ranges.
            Dim asked As String = ""
            WithDialogs(Sub(f)
                            asked = AllText(f)
                            Press(f, "Cancel")
                        End Sub, Sub() frm.cmd_RCEditClear.PerformClick())
            Assert.Contains(rm.GetString("T_EDIT_CLEAR"), asked)
            ' Cancel in the confirmation keeps edit mode.
            Assert.Equal(CInt(enmRCDispKind.Edit), g_RCDispKind)
            WithDialogs(Sub(f) Press(f, "OK"), Sub() frm.cmd_RCEditClear.PerformClick())
            Assert.Equal(CInt(enmRCDispKind.Auto), g_RCDispKind)
            Assert.Equal(Expected("00:08:00", "00:32:00", "26.0", "74.0", 24, "48.0", "2.0"), PanelRow(frm, 1))
        Finally
            ' The display kind is reset before hiding, so later tests start in Auto.
            g_RCDispKind = enmRCDispKind.Auto
            frm.TSM_Disp_ClearRC.PerformClick()
        End Try
    End Sub

    <Theory>
    <InlineData(True, 0, 10)>
    <InlineData(False, 20, 20)>
    Public Sub RCEdit_RefusesEqualTemperaturesOrAnEndNotAfterTheStart(ByVal temperatureRow As Boolean, ByVal startMinute As Integer, ByVal endMinute As Integer)
        LoadedForm1()
        ' A start on 2024-01-01 and a 3-hour span give the edit dialog's time pickers their range.
        g_dGraFrom = New Date(2024, 1, 1) : g_dGraHour = 3
        InitRCEditData()
        ' The snapshot taken here is compared after the refusal to prove that nothing was written.
        Dim kept As g_StruRCEditData = g_RCEditData(0)
        Using dlg As New frmRCEdit
            dlg.Show()
            Find(Of CheckBox)(dlg, "chk_Use1").Checked = True
            ' In the temperature case the times 0 to 10 are valid and the untouched temperatures
            ' are the equal pair. In the time case both times are 00:20.
            Find(Of RadioButton)(dlg, If(temperatureRow, "opt_Edit_Temp1", "opt_Edit_Time1")).Checked = True
            Find(Of DateTimePicker)(dlg, "dtp_StartTime_T1").Value = New Date(2024, 1, 1, 0, startMinute, 0)
            Find(Of DateTimePicker)(dlg, "dtp_EndTime_T1").Value = New Date(2024, 1, 1, 0, endMinute, 0)
            Dim said As String = ""
            WithDialogs(Sub(f)
                            said = AllText(f)
                            Press(f, "OK")
                        End Sub, Sub() dlg.cmd_Ok.PerformClick())
            Assert.Contains(rm.GetString("RCINF_EDIT_ERR"), said)
            Assert.True(dlg.Visible)
        End Using
        ' The structure compares field by field, so any field changed by the refused OK would fail
        ' here.
        Assert.Equal(kept, g_RCEditData(0))
    End Sub

    <Fact>
    Public Sub RCDisplay_WithoutAnExternalTemperatureSaysSoAndKeepsThePattern()
        ' This log has only the internal PV, which R/C cannot use.
        Dim frm As Form1 = GraphOf(StepLog(False))
        Dim said As New List(Of String)
        WithDialogs(Sub(f)
                        said.Add(AllText(f))
                        Press(f, "OK")
                    End Sub, Sub()
                                 ' Each action shows one message: the pattern menu shows
                                 ' RC_DISP_ERR2 and the settings menu shows RC_DISP_ERR1. Both are
                                 ' answered with OK.
                                 frm.TSM_Disp_RC_Ptn2.PerformClick()
                                 frm.TSM_Init_RC.PerformClick()
                             End Sub)
        Assert.Equal(2, said.Count)
        Assert.Contains(rm.GetString("RC_DISP_ERR2"), said(0))
        Assert.Contains(rm.GetString("RC_DISP_ERR1"), said(1))
        ' The refused pattern leaves g_RCType at None and the menu item unchecked.
        Assert.Equal(CInt(enmPtnNo.None), g_RCType)
        Assert.False(frm.TSM_Disp_RC_Ptn2.Checked)
        Assert.False(frm.GrB_RC.Visible)
    End Sub

    ''' <summary>StaTempJudge and EndTempJudge: when a reading pair starts or ends a range.</summary>
    <Theory>
    <InlineData("StaTempJudge", 26, 28, 26, False, 1, True)>
    <InlineData("StaTempJudge", 27, 28, 26, True, 1, True)>
    <InlineData("StaTempJudge", 24, 28, 26, False, 1, True)>
    <InlineData("StaTempJudge", 27, 28, 26, False, 1, False)>
    <InlineData("StaTempJudge", 75, 72, 74, True, -1, False)>
    <InlineData("StaTempJudge", 73, 72, 74, True, -1, True)>
    <InlineData("StaTempJudge", 76, 72, 74, False, -1, True)>
    <InlineData("EndTempJudge", 72, 76, 74, True, 1, True)>
    <InlineData("EndTempJudge", 75, 76, 74, True, 1, False)>
    <InlineData("EndTempJudge", 75, 76, 74, False, 1, True)>
    <InlineData("EndTempJudge", 28, 24, 26, True, -1, True)>
    <InlineData("EndTempJudge", 25, 24, 26, False, -1, True)>
    <InlineData("EndTempJudge", 27, 28, 26, False, -1, False)>
    Public Sub Judges_StartAndEndOnTheTargetOrItsCrossing(ByVal judge As String, ByVal old As Single, ByVal now As Single, _
                                                          ByVal target As Single, ByVal inRange As Boolean, ByVal slope As Integer, ByVal met As Boolean)
        ' The judges are private module functions, called with old, now, target, inRange and slope
        ' in that order. For example, (24, 28, 26, False, 1) is met because the rising pair passes
        ' 26.
        Dim result As Object = CallPrivate(GetType(mdlRateOfChange), judge, old, now, target, inRange, slope)
        Assert.Equal(met, CBool(result))
    End Sub

    <Fact>
    Public Sub AutoPattern_StepOfTenOrMoreTakesOneFreePattern_SmallerStepsNone()
        LoadedForm1()
        ' Auto mode is set and the ranges and check flags cleared, so earlier tests leave nothing
        ' behind.
        g_RCType = enmPtnNo.Auto
        InitRCData(g_RCData)
        g_cInitData.ClearChkFlg()
        Try
            ' A step from 20 to 29 is 9 degrees, below 10, so no line is taken.
            CheckRCSetDataAuto(29, 20)
            Assert.DoesNotContain(g_RCData, Function(d) d.blnChkFlg)

            CheckRCSetDataAuto(80, 20)
            Assert.Equal({True, False, False, False, False}, g_RCData.Select(Function(d) d.blnChkFlg).ToArray)
            Assert.Equal(0, g_RCData(0).intPtnNo)
            ' The 60-degree step from 20 to 80 is stored as 26 and 74, 10 % inside each set value.
            Assert.Equal({26.0F, 74.0F}, {g_cInitData.StartTemp(0, 0), g_cInitData.EndTemp(0, 0)})

            ' Once pattern 0 is done, the next step goes to pattern 1 on the next free line.
            g_cInitData.ChkFlg(0, 0) = True
            g_RCData(0).blnCompFlg = True
            CheckRCSetDataAuto(20, 80)
            Assert.Equal({False, True}, {g_RCData(0).blnChkFlg, g_RCData(1).blnChkFlg})
            Assert.Equal(1, g_RCData(1).intPtnNo)
            Assert.Equal({74.0F, 26.0F}, {g_cInitData.StartTemp(0, 1), g_cInitData.EndTemp(0, 1)})
        Finally
            g_RCType = enmPtnNo.None
            InitRCData(g_RCData)
            g_cInitData.ClearChkFlg()
        End Try
    End Sub

    <Fact>
    Public Sub SetPattern_TakesUsedRowsMatchingTheStep_ButOnlyOneOfTwoAlikeRows()
        LoadedForm1()
        ' g_cInitData is swapped so the pattern 2 rows written here never reach other tests.
        Dim saved As InitData = g_cInitData
        g_cInitData = New InitData
        g_RCType = enmPtnNo.Ptn2
        InitRCData(g_RCData)
        Try
            ' Rows 0, 1 and 2 are used with 20→80, 20→80 and 30→80; row 4 is 20→80 but unused.
            ' CalcRateChgValue fills the 10 %-inside temperatures: 26/74, or 35/75 for row 2.
            For Each row As Integer In {0, 1, 2, 4}
                g_cInitData.UseFlg(2, row) = row <> 4
                g_cInitData.StartTempSP(2, row) = If(row = 2, 30, 20)
                g_cInitData.EndTempSP(2, row) = 80
                CalcRateChgValue(g_cInitData.StartTempSP(2, row), 80, g_cInitData.StartTemp(2, row), g_cInitData.EndTemp(2, row))
            Next
            g_cInitData.ChkKind(2, 1) = 0
            ' CheckRCSetData(80, 20), the same argument order as the auto call, is the 20→80 step
            ' that rows 0 and 1 match.
            CheckRCSetData(80, 20)
            ' Row 0 is taken; row 1 is the same range of the same kind, row 2 another step, row 4 unused.
            Assert.Equal({True, False, False, False, False}, g_RCData.Select(Function(d) d.blnChkFlg).ToArray)
            Assert.Equal(0, g_RCData(0).intPtnNo)

            g_cInitData.ChkKind(2, 1) = 1
            ' Row 1 now has the extreme kind with its own range of 30 to 70, so it is no longer
            ' alike and takes the second line.
            g_cInitData.StartTemp(2, 1) = 30 : g_cInitData.EndTemp(2, 1) = 70
            InitRCData(g_RCData)
            CheckRCSetData(80, 20)
            Assert.Equal({0, 1}, {g_RCData(0).intPtnNo, g_RCData(1).intPtnNo})
            Assert.True(g_RCData(1).blnChkFlg)
        Finally
            g_RCType = enmPtnNo.None
            InitRCData(g_RCData)
            g_cInitData = saved
        End Try
    End Sub

    <Fact>
    Public Sub PatternsFromTheIni_EqualSetPointsAreSwitchedOff_RateRowsRecomputed_StartTimeClamped()
        Dim ini As String = ResetIni()
        Try
            ' Pattern 4 gets an out-of-range start time and a non-numeric data kind. Its row 1 is
            ' used with spaces and lower case and has stale temperatures. Row 2 has equal set
            ' values, and row 3 has equal extremes.
            File.AppendAllText(ini, String.Join(vbCrLf, {"", "[RCPtn4]", "StartTime=150", "DataKind=x", _
                "[RCPtn4-1]", "UseFlg= on ", "TempSPStart=40", "TempSPEnd=-10", "ChkKind=0", "TempStart=1", "TempEnd=2", _
                "[RCPtn4-2]", "UseFlg=ON", "TempSPStart=25", "TempSPEnd=25", _
                "[RCPtn4-3]", "UseFlg=ON", "TempSPStart=0", "TempSPEnd=50", "ChkKind=1", "TempStart=7", "TempEnd=7", ""}))
            Dim data As New InitData
            ' A start time of 150 is clamped to 99.
            Assert.Equal(99, data.RCStartTime(4))
            ' The unreadable DataKind falls back to column 6.
            Assert.Equal(6, data.DataKindCol(4))
            Assert.True(data.UseFlg(4, 0))
            ' Kind 0 recomputes the temperatures from 40 and -10: 10 % of the 50-degree span is 5,
            ' so the file's 1 and 2 are replaced by 35 and -5.
            Assert.Equal({35.0F, -5.0F}, {data.StartTemp(4, 0), data.EndTemp(4, 0)})
            Assert.False(data.UseFlg(4, 1))
            ' Row 3 has extremes 7 and 7, so it is switched off like row 2.
            Assert.False(data.UseFlg(4, 2))
        Finally
            ResetIni()
        End Try
    End Sub

End Class
