''' <summary>
''' Opening a .clg (OpenLogFile, where File > Open and the drop join), the list view (scroll
''' reload, date search, alarm and memo buttons) and memos (graph cursor memo, file memo,
''' File > Memo save, the save question on leaving).
''' </summary>
Public Class ListAndMemoTests

    ''' <summary>
    ''' Record state that readRecord shows as an alarm (the STAT_ALARM row in LogReadingTests). The
    ''' alarm test gives it to records 1 and 4, where k Mod 3 = 1, and gives &amp;H80000003, shown
    ''' as run, to the other records.
    ''' </summary>
    Private Const AlarmState As Integer = &HB0000003

    ''' <summary>
    ''' Processes window messages until done returns True or 20 seconds pass. A timeout does not
    ''' throw, so it shows up in the following asserts as a wrong value. ReloadTimer only fires
    ''' while messages are processed, which is why the tests pump here instead of sleeping.
    ''' </summary>
    Private Shared Sub Pump(ByVal done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(20)
        Do Until done() OrElse Now > limit
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Reads column 3 of the current row as a Date. This needs a current row, so the list must
    ''' already hold records.
    ''' </summary>
    Private Shared Function RowTime(ByVal frm As Form1) As Date
        Return CDate(frm.DataGridView1.CurrentRow.Cells(3).Value)
    End Function

    ''' <summary>
    ''' Runs action and answers each message box it shows with the button named; a box without
    ''' that button is closed, so an unexpected question fails the test instead of hanging.
    ''' Returns what the boxes said.
    ''' </summary>
    Private Shared Function Boxes(ByVal action As Action, Optional ByVal button As String = "OK") As List(Of String)
        Dim seen As New List(Of String)
        WithDialogs(Sub(f)
                        ' Form2 is neither recorded nor closed, so only other dialogs count as
                        ' boxes.
                        If TypeOf f Is Form2 Then Return
                        seen.Add(AllText(f))
                        ' The button is matched on its exact text, so the default answers only
                        ' boxes that show "OK".
                        Dim b As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(c) c.Text = button)
                        If b Is Nothing Then f.Close() Else b.PerformClick()
                    End Sub, action)
        Return seen
    End Function

    <Fact>
    Public Sub Open_ShowsHeaderRecordsAndMemos()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg("open.clg", 5)
        ' Records fall one minute apart from 00:00, so the 00:01 memo belongs to row 1. The line
        ' dated 2000/01/01 00:00:00 is read as the file memo instead.
        IO.File.WriteAllText(MemoFile(file), "2024/01/01 00:01:00,door opened" & vbLf & "2000/01/01 00:00:00,chamber A" & vbLf)

        ' An empty list means opening asked and reported nothing.
        Assert.Empty(Boxes(Sub() CallPrivate(frm, "OpenLogFile", file)))
        Assert.Equal(rm.GetString("TAITL") & " - open.clg", frm.Text)
        ' The model text may keep NUL padding from the header, so trailing Chr(0) is trimmed
        ' before comparing.
        Assert.Equal("SAMPLE-MODEL", frm.txt_Type.Text.TrimEnd(Chr(0)))
        Assert.Equal("0012000345", frm.txt_ChbName.Text)
        Assert.Equal("60 " & rm.GetString("SEC"), frm.txt_Sampling.Text)
        Assert.Equal("5", frm.txt_LogCnt.Text)
        Assert.Equal("2024/01/01 00:00:00", frm.txt_StartTime.Text)
        ' Five records one minute apart end four minutes after the start.
        Assert.Equal("2024/01/01 00:04:00", frm.txt_EndTime.Text)
        Assert.Equal("chamber A", frm.txt_FileMemo.Text)
        Assert.False(frm.txt_FileMemo.ReadOnly)
        Assert.Equal(5, frm.DataGridView1.Rows.Count)
        Assert.Equal("door opened", frm.DataGridView1.Rows(1).Cells(30).Value)
        ' Record k holds raw value 235 + k, so row 1 holds 236, which is listed as "23.6".
        Assert.Equal("23.6", frm.DataGridView1.Rows(1).Cells(6).Value)
    End Sub

    <Fact>
    Public Sub ListColumns_TimeInTheDateFormatInFull_PressureInTheLogsUnit()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg("kpa.clg", 3)
        ' The header is patched in memory and written back before opening, so the list is built
        ' from the changed descriptor.
        Dim bytes() As Byte = IO.File.ReadAllBytes(file)
        ' Item 2 becomes an external pressure in kPa (descriptor byte 4 = 20).
        Call New Byte() {3, 2, 0, 0, 20, 2, 1, 0}.CopyTo(bytes, 168)
        IO.File.WriteAllBytes(file, bytes)
        CallPrivate(frm, "OpenLogFile", file)

        Dim time As DataGridViewColumn = frm.DataGridView1.Columns(3)
        Assert.Equal("2024/01/01 00:00:00", frm.DataGridView1.Rows(0).Cells(3).FormattedValue)
        ' The column is at least as wide as its widest cell needs, so the full date and time are
        ' never cut off.
        Assert.True(time.Width >= time.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True))
        ' Column 28 takes its header from the changed item's kind and unit, not from a fixed name.
        Assert.Equal(rm.GetString("COL20k"), frm.DataGridView1.Columns(28).HeaderText)
    End Sub

    <Fact>
    Public Sub Open_EmptyFile_SaysSoAndLeavesTheListEmpty()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = Path.Combine(TestDir, "empty.clg")
        ' A zero-byte file has no header at all.
        IO.File.WriteAllBytes(file, New Byte() {})

        Dim seen As List(Of String) = Boxes(Sub() CallPrivate(frm, "OpenLogFile", file))

        ' Exactly one box is expected: the length error, and no follow-up question.
        Assert.Equal(1, seen.Count)
        Assert.Contains(rm.GetString("FILE_LENGTH_ERR"), seen(0))
        Assert.Equal(0, frm.DataGridView1.Rows.Count)
        ' The form stays as it was with nothing open: graph off, file memo locked and no file name
        ' in the title.
        Assert.False(frm.cmd_Graph.Enabled)
        Assert.True(frm.txt_FileMemo.ReadOnly)
        Assert.Equal(rm.GetString("TAITL"), frm.Text)
    End Sub

    <Fact>
    Public Sub MemoFile_UndatedTopLineIsTheFileMemo_JunkSkipped_NothingWrittenWithoutEdits()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg("junk.clg", 3)
        ' The memo holds an undated first line, a junk line and the same dated memo twice.
        Dim memo As String = "old style memo" & vbLf & "x" & vbLf & "2024/01/01 00:02:00,hot" & vbLf & "2024/01/01 00:02:00,hot" & vbLf
        IO.File.WriteAllText(MemoFile(file), memo)
        CallPrivate(frm, "OpenLogFile", file)

        Assert.Equal("old style memo", frm.txt_FileMemo.Text)
        ' Only one copy of the duplicate is kept, and neither the undated line nor the junk line
        ' reaches the memo list.
        Assert.Equal(New String() {"2024/01/01 00:02:00,hot"}, g_arListMemo.ToArray)
        Assert.Equal("hot", frm.DataGridView1.Rows(2).Cells(30).Value)
        ' Nothing was edited, so saving writes nothing, and the file keeps its junk and duplicate
        ' lines byte for byte.
        frm.TSM_FILE_Memo_Save.PerformClick()
        Assert.Equal(memo, IO.File.ReadAllText(MemoFile(file)))
    End Sub

    <Fact>
    Public Sub ListScroll_ReloadsTheNextBlockAtTheEndAndThePreviousAtTheTop()
        Dim frm As Form1 = LoadedForm1()
        CallPrivate(frm, "OpenLogFile", MakeClg("scroll.clg", 8000))
        Dim grid As DataGridView = frm.DataGridView1
        ' Only a block of 3600 rows of the 8000 records is loaded into the grid.
        Assert.Equal(3600, grid.Rows.Count)

        ' Scrolling down until row 3575 is the first shown (24 rows in view) loads the block
        ' around it: records 1775 to 5374, with that record current.
        grid.CurrentCell = grid.Rows(100).Cells(3)
        ' Moving from row 100 straight to row 3598 scrolls the list near its end, which starts the
        ' reload.
        grid.CurrentCell = grid.Rows(3598).Cells(3)
        ' The reload has finished once g_currentRecord has left 0 and ReloadTimer has stopped.
        Pump(Function() g_currentRecord <> 0 AndAlso Not frm.ReloadTimer.Enabled)
        ' The block starts half a block before the row that was first shown: 3575 - 3600 / 2 =
        ' 1775. It ends at 1775 + 3599 = 5374.
        Assert.Equal(1775L, g_currentRecord)
        Assert.Equal(New Date(2024, 1, 1).AddMinutes(1775), CDate(grid.Rows(0).Cells(3).Value))
        ' Row times run one minute per record, so record 3575 is minute 3575 after 2024/01/01
        ' 00:00.
        Assert.Equal(New Date(2024, 1, 1).AddMinutes(3575), RowTime(frm))

        ' Scrolling back to its top reloads from record 0 and keeps record 1775 current.
        grid.CurrentCell = grid.Rows(1000).Cells(3)
        grid.CurrentCell = grid.Rows(0).Cells(3)
        ' This waits for g_currentRecord to return to 0, which shows that the block was reloaded
        ' from the start.
        Pump(Function() g_currentRecord = 0 AndAlso Not frm.ReloadTimer.Enabled)
        Assert.Equal(0L, g_currentRecord)
        ' Record 1775 sits at row 1775 of the new block and stays the current row.
        Assert.Equal(New Date(2024, 1, 1).AddMinutes(1775), RowTime(frm))
    End Sub

    <Fact>
    Public Sub DateSearch_GoesToTheNextRecordBeyondTheBlock_AndIgnoresATimeAfterTheEnd()
        Dim frm As Form1 = LoadedForm1()
        CallPrivate(frm, "OpenLogFile", MakeClg("search.clg", 8000))
        ' Date and time come from two pickers. 12:00:30 falls between records, so the search picks
        ' the next one, at 12:01.
        frm.dtp_SearchDate_D.Value = New Date(2024, 1, 5)
        frm.dtp_SearchDate_T.Value = New Date(2024, 1, 5, 12, 0, 30)
        frm.cmd_Search_L.PerformClick()
        ' 12:01 on January 5 is record 4 × 1440 + 721 = 6481, which lies outside the first block
        ' of 3600, so the search must reload.
        Assert.Equal(New Date(2024, 1, 5, 12, 1, 0), RowTime(frm))

        ' The last of 8000 records is minute 7999, which is January 6 at 13:19. 23:00 is after it,
        ' so the cursor stays where it was.
        frm.dtp_SearchDate_D.Value = New Date(2024, 1, 6)
        frm.dtp_SearchDate_T.Value = New Date(2024, 1, 6, 23, 0, 0)
        frm.cmd_Search_L.PerformClick()
        Assert.Equal(New Date(2024, 1, 5, 12, 1, 0), RowTime(frm))
        Assert.False(P_Viewer.My.MyProject.Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub CsvLog_ScrolledToItsEndAndSearchedPastIt_KeepsItsOwnRows()
        Dim frm As Form1 = LoadedForm1()
        Dim last As New Date(2024, 1, 4, 11, 19, 0)
        ' A .clg opened first leaves its record and item counts set.
        CallPrivate(frm, "OpenLogFile", MakeClg("before_csv.clg", 5000))
        Dim csv As String = Path.Combine(TestDir, "long.csv")
        ' One header line, then 5000 rows one minute apart. Row 4999 is 3 × 1440 + 679 minutes in,
        ' which is the 11:19 on January 4 held in last.
        IO.File.WriteAllLines(csv, {"Date,PV,SV,3,4,HPV,HSV,7,State"}.Concat(Enumerable.Range(0, 5000).Select( _
            Function(k) New Date(2024, 1, 1).AddMinutes(k).ToString("yyyy/MM/dd HH:mm:ss") & ",23.5,25.0,0,0,50.0,55.0,0,")))
        Dim grid As DataGridView = frm.DataGridView1
        ' The whole sequence runs inside Boxes, so any message box during it makes the list
        ' non-empty.
        Assert.Empty(Boxes(Sub()
                               CallPrivate(frm, "OpenLogFile", csv)
                               grid.CurrentCell = grid.Rows(100).Cells(3)
                               grid.CurrentCell = grid.Rows(4999).Cells(3)
                               Pump(Function() Not frm.ReloadTimer.Enabled)
                               frm.dtp_SearchDate_D.Value = last.Date
                               ' The search time is an hour after the last row.
                               frm.dtp_SearchDate_T.Value = last.AddHours(1)
                               frm.cmd_Search_L.PerformClick()
                           End Sub))
        ' All 5000 CSV rows stay in g_dTb1, more than a .clg block holds, so no reload replaced
        ' them using the earlier log's counts.
        Assert.Equal(5000, g_dTb1.Rows.Count)
        Assert.Equal({New Date(2024, 1, 1), last}, {g_dTb1.Rows(0)(3), g_dTb1.Rows(4999)(3)})
        Assert.Equal(last, RowTime(frm))
        Assert.False(P_Viewer.My.MyProject.Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub AlarmButtons_StepBetweenAlarmRows_AndStayAtTheFirst()
        Dim frm As Form1 = LoadedForm1()
        ' The third argument is passed as 60, like the one-minute spacing of the other logs. The
        ' state function makes rows 1 and 4 alarms.
        CallPrivate(frm, "OpenLogFile", MakeClg("alarm.clg", 6, 60, Function(k) If(k Mod 3 = 1, AlarmState, &H80000003)))
        frm.cmd_AlarmNext_L.PerformClick()
        Assert.Equal(1, frm.DataGridView1.CurrentRow.Index)
        frm.cmd_AlarmNext_L.PerformClick()
        Assert.Equal(4, frm.DataGridView1.CurrentRow.Index)
        frm.cmd_AlarmBef_L.PerformClick()
        Assert.Equal(1, frm.DataGridView1.CurrentRow.Index)
        ' No alarm row lies before row 1, so stepping back again leaves the cursor there.
        frm.cmd_AlarmBef_L.PerformClick()
        Assert.Equal(1, frm.DataGridView1.CurrentRow.Index)
    End Sub

    <Fact>
    Public Sub MemoButtons_FindMemosOutsideTheLoadedBlock()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg("memos.clg", 8000)
        ' "middle" is at minute 2 × 1440 + 720 = 3600, just past rows 0 to 3599 of the loaded
        ' block.
        IO.File.WriteAllText(MemoFile(file), "2024/01/01 00:10:00,early" & vbLf & "2024/01/03 12:00:00,middle" & vbLf)
        CallPrivate(frm, "OpenLogFile", file)
        frm.cmd_ComNext_L.PerformClick()
        Assert.Equal("early", frm.DataGridView1.CurrentRow.Cells(30).Value)
        frm.cmd_ComNext_L.PerformClick()
        Assert.Equal("middle", frm.DataGridView1.CurrentRow.Cells(30).Value)
        Assert.Equal(New Date(2024, 1, 3, 12, 0, 0), RowTime(frm))
        frm.cmd_ComBef_L.PerformClick()
        Assert.Equal("early", frm.DataGridView1.CurrentRow.Cells(30).Value)
    End Sub

    ''' <summary>A 5000-record log with memos at records 100, 120 and 4500.</summary>
    Private Shared Function MemoLog(ByVal name As String) As String
        Dim file As String = MakeClg(name, 5000)
        IO.File.WriteAllText(MemoFile(file), "2024/01/01 01:40:00,a" & vbLf & "2024/01/01 02:00:00,b" & vbLf & "2024/01/04 03:00:00,c" & vbLf)
        Return file
    End Function

    <Fact>
    Public Sub MemoButtons_FromAScrolledList_StepToTheNextAndPreviousMemo()
        Dim frm As Form1 = LoadedForm1()
        CallPrivate(frm, "OpenLogFile", MemoLog("scrolled.clg"))
        Application.DoEvents()
        ' Row 100, memo a, is shown at the top and made current. The next memo must then be b at
        ' row 120, not a again.
        frm.DataGridView1.FirstDisplayedScrollingRowIndex = 100
        frm.DataGridView1.CurrentCell = frm.DataGridView1.Rows(100).Cells(3)
        frm.cmd_ComNext_L.PerformClick()
        ' Each memo step may start a reload, so the test waits for ReloadTimer to stop before
        ' reading the row.
        Pump(Function() Not frm.ReloadTimer.Enabled)
        Assert.Equal(New Date(2024, 1, 1, 2, 0, 0), RowTime(frm))
        frm.cmd_ComBef_L.PerformClick()
        Pump(Function() Not frm.ReloadTimer.Enabled)
        Assert.Equal(New Date(2024, 1, 1, 1, 40, 0), RowTime(frm))
    End Sub

    <Fact>
    Public Sub MemoSearch_ThenOpeningALog_PaintsTheNewLogWithoutError()
        Dim frm As Form1 = LoadedForm1()
        CallPrivate(frm, "OpenLogFile", MemoLog("search1.clg"))
        ' Two steps from the start move through memo a to memo b.
        frm.cmd_ComNext_L.PerformClick()
        frm.cmd_ComNext_L.PerformClick()
        Application.DoEvents()
        Dim errors As New List(Of Exception)
        ' Exceptions thrown while painting go to Application.ThreadException rather than to the
        ' test, so they are collected here.
        Dim record As Threading.ThreadExceptionEventHandler = Sub(o, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, record
        Try
            CallPrivate(frm, "OpenLogFile", MakeClg("search2.clg", 7))
            ' Refresh paints right away, so a paint error from the memo search state shows up
            ' before the handler is removed.
            frm.Refresh()
        Finally
            ' Removing the handler in Finally keeps it from collecting errors in later tests.
            RemoveHandler Application.ThreadException, record
        End Try
        Assert.Empty(errors)
        Assert.Equal(7, frm.DataGridView1.Rows.Count)
    End Sub

    ''' <summary>A log picked through All Files may have another extension; its memos go beside it, not into it.</summary>
    <Theory>
    <InlineData("memo.clg")>
    <InlineData("memo.dat")>
    Public Sub Memos_EditedAtTheCursorAndInTheFileMemo_SavedAndReopened(ByVal name As String)
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg(name, 5)
        IO.File.WriteAllText(MemoFile(file), "2024/01/01 00:01:00,door opened" & vbLf)
        CallPrivate(frm, "OpenLogFile", file)

        ' The graph cursor memo: one replaces a memo, one is new.
        For Each edit As String() In {New String() {"2024/01/01 00:01:00", "window shut"}, New String() {"2024/01/01 00:03:00", "sample in"}}
            ' The cursor time is taken from lab_DateTime, so it decides which record the memo
            ' belongs to.
            frm.lab_DateTime.Text = edit(0)
            frm.txt_Memo.Text = edit(1)
            ' Setting Text from code leaves Modified False, so it is set afterwards for the edit
            ' to count.
            frm.txt_Memo.Modified = True
            CallPrivate(frm, "txt_Memo_Validated", frm.txt_Memo, EventArgs.Empty)
        Next
        frm.txt_FileMemo.Text = "chamber B"
        frm.txt_FileMemo.Modified = True
        frm.TSM_FILE_Memo_Save.PerformClick()

        ' Record memos are written in time order, and the file memo is written last under the
        ' 2000/01/01 00:00:00 date.
        Assert.Equal(New String() {"2024/01/01 00:01:00,window shut", "2024/01/01 00:03:00,sample in", "2000/01/01 00:00:00,chamber B"}, _
                     IO.File.ReadAllLines(MemoFile(file)))
        ' Once saved, dropping the log to open it again asks nothing.
        Assert.Empty(Boxes(Sub() Drop(frm, file)))
        ' Rows 1 and 3 are minutes 1 and 3, where the two edits were made.
        Assert.Equal("window shut", frm.DataGridView1.Rows(1).Cells(30).Value)
        Assert.Equal("sample in", frm.DataGridView1.Rows(3).Cells(30).Value)
        Assert.Equal("chamber B", frm.txt_FileMemo.Text)
    End Sub

    <Fact>
    Public Sub Leaving_WithAnUnsavedMemo_Asks_NoKeepsTheFile_YesSavesIt()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg("leave.clg", 3)
        ' The memo file holds only a file memo.
        IO.File.WriteAllText(MemoFile(file), "2000/01/01 00:00:00,kept" & vbLf)
        CallPrivate(frm, "OpenLogFile", file)
        frm.txt_FileMemo.Text = "dropped"
        frm.txt_FileMemo.Modified = True

        ' Opening the same log again with an unsaved edit asks to save. "No" leaves the file
        ' alone, and the reopened log shows "kept".
        Dim seen As List(Of String) = Boxes(Sub() Drop(frm, file), "No")
        Assert.Equal(1, seen.Count)
        Assert.Contains(rm.GetString("M_SAVE_OFF"), seen(0))
        Assert.Equal("kept", frm.txt_FileMemo.Text)

        frm.txt_FileMemo.Text = "left unsaved"
        frm.txt_FileMemo.Modified = True
        ' Exiting asks once, and "Yes" writes the edited file memo before the form closes.
        Assert.Equal(1, Boxes(Sub() frm.TSM_FILE_End.PerformClick(), "Yes").Count)
        Assert.Equal("2000/01/01 00:00:00,left unsaved", IO.File.ReadAllText(MemoFile(file)).Trim)
    End Sub

End Class
