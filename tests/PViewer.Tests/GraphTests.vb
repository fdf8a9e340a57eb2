Imports System.Drawing

''' <summary>
''' The graph view: cmd_Graph/cmd_List, the cursor, zoom and undo, the scroll buttons, cmd_Init with
''' the range boxes, the record and memo search buttons and the status band.
''' </summary>
Public Class GraphTests

    ''' <summary>
    ''' The time of the first record of every log these tests build, and the base for the cursor
    ''' times and expected starts.
    ''' </summary>
    Private Shared ReadOnly T0 As New Date(2024, 1, 1)

    ''' <summary>
    ''' Opens a 120-record log (one a minute from 2024/01/01 00:00, records 40 to 49 stopped,
    ''' temperature 23.5 + k/10) with memos at 00:10 and 01:30, shows it as a graph, runs body and
    ''' goes back to the list. Message boxes that open meanwhile are closed; their text is returned.
    ''' </summary>
    Private Shared Function InGraph(ByVal body As Action(Of Form1)) As String
        Dim frm As Form1 = LoadedForm1()
        ' 120 records at 60-second steps, with state word &H3 for records 40 to 49 and &H80000003
        ' for the others.
        Dim file As String = MakeClg("graph.clg", 120, 60, Function(k) If(k >= 40 AndAlso k < 50, &H3, &H80000003))
        ' The memo file name inserts m before .clg, so graph.clg gives graphm.clg.
        IO.File.WriteAllText(file.Replace(".clg", "m.clg"), "2024/01/01 00:10:00,door" & vbCrLf & "2024/01/01 01:30:00,check" & vbCrLf)
        Dim shown As String = ""
        ' Every window raised meanwhile is appended to shown and closed, so a test that expects ""
        ' proves that none opened.
        WithDialogs(Sub(f)
                        shown &= AllText(f)
                        f.Close()
                    End Sub, _
                    Sub()
                        ' A graph left visible by an earlier failed test is closed first, so
                        ' OpenLogFile runs from the list view.
                        If frm.GrB_Graph.Visible Then frm.cmd_List.PerformClick()
                        CallPrivate(frm, "OpenLogFile", file)
                        frm.cmd_Graph.PerformClick()
                        Try
                            body(frm)
                        Finally
                            ' Returning to the list in Finally restores the view from before any
                            ' zoom, so the next test starts from the whole span.
                            If frm.GrB_Graph.Visible Then frm.cmd_List.PerformClick()
                        End Try
                    End Sub)
        Return shown
    End Function

    Private Shared Sub ClickGraph(ByVal frm As Form1, ByVal handler As String, ByVal x As Integer, ByVal y As Integer)
        ' A single left-button click at plot coordinates, sent straight to the private handler.
        CallPrivate(frm, handler, frm.pic_Graph, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>X of a time in the plot: 50 px margin, 616 px for the span.</summary>
    Private Shared Function XOf(ByVal t As Date) As Integer
        ' For example, with a 3-hour span from T0, 00:30 gives 50 + 0.5 / 3 × 616 ≈ 152.7, which
        ' rounds to 153.
        Return CInt(50 + (t - g_dGraFrom).TotalHours / g_dGraHour * 616)
    End Function

    ''' <summary>Types text into a range box's edit field as a user does, then leaves the box.</summary>
    Private Shared Sub Typed(ByVal frm As Form1, ByVal box As NumericUpDown, ByVal text As String)
        ' Writing the inner TextBox rather than Value makes the box take the same leave handling
        ' as typing.
        box.Controls.OfType(Of TextBox).First.Text = text
        CallPrivate(frm, "unp_Leave", box, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub GraphButton_DrawsTheLogWithItsStatusBandAndCursor_ListButtonGoesBack()
        ' As at a start, before any range has been applied.
        g_dGraHumiMin = 0
        g_dGraHumiMax = 0
        Assert.Equal("", InGraph(Sub(frm)
                                     Assert.True(frm.GrB_Graph.Visible)
                                     Assert.False(frm.GrB_List.Visible)
                                     ' The default span is 3 hours from the first record.
                                     Assert.Equal(T0, g_dGraFrom)
                                     Assert.Equal(3.0, g_dGraHour)
                                     Assert.Equal("2024/01/01 00:00:00", frm.lab_DateTime.Text)
                                     ' The cursor starts on record 0, whose temperature is 23.5.
                                     Assert.Equal("23.5℃", frm.lab_Mlti1.Text)
                                     ' The humidity axis comes from its range boxes.
                                     Assert.Equal(CDbl(frm.nup_Graph_Humi_Min.Value), g_dGraHumiMin)
                                     Assert.Equal(CDbl(frm.nup_Graph_Humi_Max.Value), g_dGraHumiMax)
                                     Dim band As Bitmap = DirectCast(frm.pic_State.BackgroundImage, Bitmap)
                                     ' Band pixels count from the plot's left edge, hence the −50.
                                     ' At 00:20 a record runs (blue), 00:45 falls in records 40 to
                                     ' 49 (yellow), and 02:30 is past the last record at 01:59
                                     ' (black).
                                     Assert.Equal(Color.Blue.ToArgb, band.GetPixel(XOf(T0.AddMinutes(20)) - 50, 10).ToArgb)
                                     Assert.Equal(Color.Yellow.ToArgb, band.GetPixel(XOf(T0.AddMinutes(45)) - 50, 10).ToArgb)
                                     Assert.Equal(Color.Black.ToArgb, band.GetPixel(XOf(T0.AddMinutes(150)) - 50, 10).ToArgb)

                                     ClickGraph(frm, "pic_Graph_MouseUp", XOf(T0.AddMinutes(30)), 100)
                                     frm.cmd_List.PerformClick()
                                     Assert.True(frm.GrB_List.Visible)
                                     ' The cursor set on the graph carries over, so the list's
                                     ' current row is the 00:30 record.
                                     Assert.Equal(T0.AddMinutes(30), frm.DataGridView1.CurrentRow.Cells(3).Value)
                                 End Sub))
    End Sub

    <Fact>
    Public Sub ClickingThePlotOrTheStatusBand_MovesTheCursor_OutsideThePlotIsIgnored()
        Assert.Equal("", InGraph(Sub(frm)
                                     ClickGraph(frm, "pic_Graph_MouseUp", XOf(T0.AddMinutes(30)), 100)
                                     Assert.Equal("2024/01/01 00:30:00", frm.lab_DateTime.Text)
                                     ' Record 30 has 23.5 + 30/10 = 26.5.
                                     Assert.Equal("26.5℃", frm.lab_Mlti1.Text)
                                     Assert.Equal("50.0%rh", frm.lab_Mlti2.Text)

                                     ' x = 20 lies in the 50 px margin left of the plot, so the
                                     ' cursor stays at 00:30.
                                     ClickGraph(frm, "pic_Graph_MouseUp", 20, 100)
                                     Assert.Equal("2024/01/01 00:30:00", frm.lab_DateTime.Text)

                                     ' The band starts at the plot's left edge, 50 px into the graph.
                                     CallPrivate(frm, "pic_State_MouseUp", frm.pic_State, New MouseEventArgs(MouseButtons.Left, 1, XOf(T0.AddMinutes(45)) - 50, 10, 0))
                                     Assert.Equal("2024/01/01 00:45:00", frm.lab_DateTime.Text)
                                     Assert.Equal(rm.GetString("STAT_STOP"), frm.lab_State.Text)

                                     ' More than the match window (16 s in 3 hours) from any record: no row's state or values.
                                     ClickGraph(frm, "pic_Graph_MouseUp", XOf(T0.AddSeconds(1830)), 100)
                                     ' 00:30:30 lies 30 s from both neighbouring records. The
                                     ' shown time is checked only to the minute because XOf rounds
                                     ' to a whole pixel.
                                     Assert.StartsWith("2024/01/01 00:30:", frm.lab_DateTime.Text)
                                     Assert.Equal({"", ""}, {frm.lab_State.Text, frm.lab_Mlti1.Text})
                                 End Sub))
    End Sub

    <Fact>
    Public Sub ThinnedGraph_ReadsOnlyTheRecordsOfItsSpan()
        Dim frm As Form1 = LoadedForm1()
        ' 3000 records a minute apart: 1441 lie in a 24-hour span, so every second one is read.
        CallPrivate(frm, "OpenLogFile", MakeClg("graph_long.clg", 3000))
        frm.cmd_Graph.PerformClick()
        Try
            ' Index 4 of the period list gives the 24-hour span asserted below.
            frm.cmb_Graph_Days.SelectedIndex = 4
            frm.dtp_SetStartTime_T.Value = T0
            frm.cmd_Init.PerformClick()
            Dim times As List(Of Date) = g_dTb2.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(3))).ToList
            ' Every second record from 0 to 1440 is read, giving 1440 / 2 + 1 = 721 rows with both
            ' ends included.
            Assert.Equal(721, times.Count)
            Assert.Equal(T0, times.Min)
            Assert.Equal(T0.AddDays(1), times.Max)
        Finally
            frm.cmd_List.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub ZoomByDragging_ThenUndoOrList_RestoresTheWholeView()
        Assert.Equal("", InGraph(Sub(frm)
                                     ' The six axis limits, read again after undo and after
                                     ' leaving the graph.
                                     Dim ranges = Function() New Double() {g_dGraTempMin, g_dGraTempMax, g_dGraHumiMin, g_dGraHumiMax, g_dGraPresMin, g_dGraPresMax}
                                     Dim before() As Double = ranges()
                                     Dim zoom = Sub()
                                                    ' CHK_Exp makes the next drag a zoom, and the zoom
                                                    ' clears it again.
                                                    frm.CHK_Exp.Checked = True
                                                    ' The drag runs from x 150 to 400, which is plot
                                                    ' pixels 100 to 350, and from y 50 to 200.
                                                    ClickGraph(frm, "pic_Graph_MouseDown", 150, 50)
                                                    ClickGraph(frm, "pic_Graph_MouseUp", 400, 200)
                                                End Sub
                                     zoom()
                                     ' 100 of 616 px of 3 h in, cut to the minute; 250 px of 3 h, to 30 s.
                                     Assert.Equal(T0.AddMinutes(29), g_dGraFrom, TimeSpan.FromSeconds(1))
                                     ' 100 / 616 × 180 min ≈ 29.2 min is cut to 29. 250 / 616 ×
                                     ' 10800 s ≈ 4383 s is cut to a multiple of 30 s, giving 4380.
                                     Assert.Equal(4380.0, g_dGraHour * 3600, 6)
                                     ' The zoomed temperature axis still spans at least 10.
                                     Assert.True(g_dGraTempMax - g_dGraTempMin >= 10)
                                     Assert.False(frm.CHK_Exp.Checked)
                                     ' While zoomed, the range group and scrolling right are
                                     ' disabled and Undo is enabled.
                                     Assert.False(frm.GrB_Init.Enabled)
                                     Assert.True(frm.cmd_Undo.Enabled)
                                     Assert.False(frm.cmd_Right.Enabled)

                                     ' One undo returns to the whole span with every axis limit as
                                     ' before.
                                     frm.cmd_Undo.PerformClick()
                                     Assert.Equal(T0, g_dGraFrom)
                                     Assert.Equal(3.0, g_dGraHour)
                                     Assert.Equal(before, ranges())
                                     Assert.False(frm.cmd_Undo.Enabled)
                                     Assert.True(frm.GrB_Init.Enabled)

                                     ' Leaving the graph while zoomed restores the view before the first zoom too.
                                     zoom()
                                     frm.cmd_List.PerformClick()
                                     Assert.Equal(before, ranges())
                                     Assert.Equal(3.0, g_dGraHour)
                                 End Sub))
    End Sub

    <Fact>
    Public Sub ScrollButtons_MoveByAHalfOrAWholeSpan_AndStopAtTheEndsOfTheLog()
        Assert.Equal("", InGraph(Sub(frm)
                                     ' Index 0 gives a 1-hour span, so cmd_Right moves by 30 min
                                     ' and cmd_RightP by 60 min.
                                     frm.cmb_Graph_Days.SelectedIndex = 0
                                     frm.cmd_Init.PerformClick()
                                     ' Scrolling left is disabled at the log's first record.
                                     Assert.False(frm.cmd_Left.Enabled)
                                     Assert.True(frm.cmd_Right.Enabled)

                                     frm.cmd_Right.PerformClick()
                                     Assert.Equal(T0.AddMinutes(30), g_dGraFrom)
                                     Assert.Equal(T0.AddMinutes(30), frm.dtp_SetStartTime_T.Value)
                                     frm.cmd_RightP.PerformClick()
                                     ' 30 + 60 = 90 min, giving a span that ends at 02:30.
                                     Assert.Equal(T0.AddMinutes(90), g_dGraFrom)
                                     ' 02:30 is past the last record (01:59).
                                     Assert.False(frm.cmd_Right.Enabled)
                                     Assert.False(frm.cmd_RightP.Enabled)

                                     ' LeftP takes 90 back to 30 and Left takes 30 back to 0, the
                                     ' log start, where scrolling left stops.
                                     frm.cmd_LeftP.PerformClick()
                                     frm.cmd_Left.PerformClick()
                                     Assert.Equal(T0, g_dGraFrom)
                                     Assert.False(frm.cmd_LeftP.Enabled)
                                 End Sub))
    End Sub

    <Fact>
    Public Sub InitButton_AppliesStartPeriodAndRanges_AStartPastTheLogShowsItsEndInThePicker()
        Assert.Equal("", InGraph(Sub(frm)
                                     ' Index 2 is a 6-hour span.
                                     frm.cmb_Graph_Days.SelectedIndex = 2
                                     frm.dtp_SetStartTime_T.Value = T0.AddMinutes(20)
                                     frm.nup_Graph_Temp_Min.Value = 10
                                     frm.nup_Graph_Temp_Max.Value = 40
                                     frm.cmd_Init.PerformClick()
                                     Assert.Equal(T0.AddMinutes(20), g_dGraFrom)
                                     Assert.Equal(6.0, g_dGraHour)
                                     ' The temperature limits 10 and 40 are applied as given when
                                     ' Init runs.
                                     Assert.Equal(10.0, g_dGraTempMin)
                                     Assert.Equal(40.0, g_dGraTempMax)
                                     Assert.Equal("2024/01/01 00:20:00", frm.lab_DateTime.Text)

                                     ' A 03:00 start lies past the last record at 01:59. The graph
                                     ' still starts there, the picker shows 01:59, and scrolling
                                     ' left stays possible.
                                     frm.dtp_SetStartTime_T.Value = T0.AddHours(3)
                                     frm.cmd_Init.PerformClick()
                                     Assert.Equal(T0.AddHours(3), g_dGraFrom)
                                     Assert.Equal(T0.AddMinutes(119), frm.dtp_SetStartTime_T.Value)
                                     Assert.True(frm.cmd_Left.Enabled)
                                 End Sub))
    End Sub

    <Fact>
    Public Sub RangeBoxes_KeepTheMinimumSpanWhenLeft_FirstTypedValueAfterOpeningCounts()
        Assert.Equal("", InGraph(Sub(frm)
                                     ' Record temperatures 23.5 to 35.4 give 13 to 46.
                                     Assert.Equal(13D, frm.nup_Graph_Temp_Min.Value)
                                     Assert.Equal(46D, frm.nup_Graph_Temp_Max.Value)

                                     ' Max 20 is below min + 10 = 23, so it is raised to 23.
                                     Typed(frm, frm.nup_Graph_Temp_Max, "20")
                                     Assert.Equal(23D, frm.nup_Graph_Temp_Max.Value)
                                     ' Min 30 is above max − 10 = 13, with max now 23, so it drops
                                     ' to 13.
                                     Typed(frm, frm.nup_Graph_Temp_Min, "30")
                                     Assert.Equal(13D, frm.nup_Graph_Temp_Min.Value)
                                     ' Humidity keeps the same 10-unit gap below its max.
                                     Typed(frm, frm.nup_Graph_Humi_Min, "92")
                                     Assert.Equal(frm.nup_Graph_Humi_Max.Value - 10, frm.nup_Graph_Humi_Min.Value)

                                     ' Pressure keeps its unit's span, 1 for kPa.
                                     PaType = "kPa"
                                     ' Sets the pressure limits to 50 and 100 in kPa, and typing
                                     ' 50.5 as max then gives min + 1 = 51.
                                     frm.PresMaxMinSetting(50, 100)
                                     Typed(frm, frm.nup_Graph_Pres_Max, "50.5")
                                     Assert.Equal(51D, frm.nup_Graph_Pres_Max.Value)
                                 End Sub))
    End Sub

    <Fact>
    Public Sub RecordAndMemoButtons_StepTheCursor_PastTheWindowItMovesByHalfASpan()
        Assert.Equal("", InGraph(Sub(frm)
                                     ' At the first record there is no earlier one, so the cursor
                                     ' stays.
                                     frm.cmd_DataBef_G.PerformClick()
                                     Assert.Equal("2024/01/01 00:00:00", frm.lab_DateTime.Text)
                                     frm.cmd_DataNext_G.PerformClick()
                                     Assert.Equal("2024/01/01 00:01:00", frm.lab_DateTime.Text)
                                     ' The next memo after 00:01 is at 00:10, and its text appears
                                     ' in txt_Memo.
                                     frm.cmd_ComNext_G.PerformClick()
                                     Assert.Equal("2024/01/01 00:10:00", frm.lab_DateTime.Text)
                                     Assert.Equal("door", frm.txt_Memo.Text)
                                     ' A record step back from the memo time goes to the record
                                     ' before it, 00:09.
                                     frm.cmd_DataBef_G.PerformClick()
                                     Assert.Equal("2024/01/01 00:09:00", frm.lab_DateTime.Text)
                                     ' From 00:09 the first press returns to 00:10 and the second
                                     ' reaches 01:30.
                                     frm.cmd_ComNext_G.PerformClick()
                                     frm.cmd_ComNext_G.PerformClick()
                                     Assert.Equal("2024/01/01 01:30:00", frm.lab_DateTime.Text)
                                     Assert.Equal("check", frm.txt_Memo.Text)
                                     frm.cmd_ComBef_G.PerformClick()
                                     Assert.Equal("2024/01/01 00:10:00", frm.lab_DateTime.Text)

                                     ' With a 1-hour span from T0, stepping from 00:59 past 01:00
                                     ' moves the span on by half, so it starts at 00:30.
                                     frm.cmb_Graph_Days.SelectedIndex = 0
                                     frm.cmd_Init.PerformClick()
                                     ClickGraph(frm, "pic_Graph_MouseUp", XOf(T0.AddMinutes(59)), 100)
                                     frm.cmd_DataNext_G.PerformClick()
                                     frm.cmd_DataNext_G.PerformClick()
                                     Assert.Equal("2024/01/01 01:01:00", frm.lab_DateTime.Text)
                                     Assert.Equal(T0.AddMinutes(30), g_dGraFrom)
                                 End Sub))
    End Sub

End Class
