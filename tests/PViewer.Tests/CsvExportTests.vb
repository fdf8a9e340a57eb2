''' <summary>File > CSV export (Form4): the export of .clg logs to the CSV layout, and its checks.</summary>
Public Class CsvExportTests

    <Fact>
    Public Sub CsvExport_WritesTheOpenLogAndAPickedLog_AndTheCsvOpensAgain()
        ' Drop opens openLog in Form1, so the CSV dialog starts prefilled with it.
        Dim frm As Form1 = LoadedForm1()
        Dim openLog As String = MakeClg("exp_open.clg", 4)
        ' Record 2 of the other log gets a different state word, and the check on that record
        ' expects the alarm state while the other records read as running.
        Dim otherLog As String = MakeClg("exp_other.clg", 6, stateOf:=Function(k) If(k = 2, &HB0000003, &H80000003))
        ' Stale CSVs from earlier runs are removed, so the check that exp_other_2.csv is absent
        ' and the line counts reflect only this run.
        DeleteCsv("exp_open")
        DeleteCsv("exp_other")
        Drop(frm, openLog)

        Dim prefilled As String = ""
        Dim seen As New List(Of String)
        ' Each form that opens while the menu click runs is handed to this handler, which answers
        ' it.
        WithDialogs(Sub(f)
                        If TypeOf f Is Form4 Then
                            Dim dlg As Form4 = DirectCast(f, Form4)
                            ' The prefilled state is captured before any button is pressed: the
                            ' log path, the chamber name, and whether Run starts enabled.
                            prefilled = dlg.txt_File_Name.Text & "|" & dlg.txt_Chb_Name.Text & "|" & dlg.Cmd_Run.Enabled
                            ' The buttons are pressed from the dialog's own loop, so the file dialog
                            ' that cmd_Select opens is answered like any other.
                            dlg.BeginInvoke(Sub()
                                                ' The first Run exports the open log unsplit to
                                                ' exp_open.csv. Select then browses to otherLog, and
                                                ' the second Run, with RadioButton2 checked, writes
                                                ' exp_other_1.csv.
                                                dlg.Cmd_Run.PerformClick()
                                                dlg.cmd_Select.PerformClick()
                                                dlg.RadioButton2.Checked = True
                                                dlg.Cmd_Run.PerformClick()
                                                dlg.Cmd_Close.PerformClick()
                                            End Sub)
                        ElseIf f.Text = rm.GetString("E_CHB_SEL") Then
                            PickFile(f, otherLog)
                        ElseIf Not TypeOf f Is Form2 Then
                            ' Any other window except Form2 is recorded and dismissed, and the
                            ' test expects none.
                            seen.Add(f.Text)
                            f.DialogResult = DialogResult.OK
                        End If
                    End Sub, Sub() frm.TSM_FILE_CSV.PerformClick())

        Assert.Equal(openLog & "|0012000345|True", prefilled)
        Assert.Empty(seen)
        Assert.False(Application.OpenForms.OfType(Of Form2).Any(Function(f) f.Visible))
        Dim lines() As String = ReadCsv("exp_open.csv")
        ' Five header lines precede the records, so lines(5) is record 0.
        Assert.Equal(5 + 4, lines.Length)
        Assert.Equal("2024/01/01 00:00:00," & rm.GetString("STAT_RUN") & ",23.5,50.0,", lines(5))
        lines = ReadCsv("exp_other_1.csv")
        Assert.Equal(5 + 6, lines.Length)
        ' lines(7) is record 2, at 00:02:00 with 23.5 + 0.2 = 23.7.
        Assert.Equal("2024/01/01 00:02:00," & rm.GetString("STAT_ALARM") & ",23.7,50.0,", lines(7))
        Assert.False(File.Exists(Path.Combine(TestDir, "exp_other_2.csv")))

        ' The exported file opens again as a CSV log.
        WithDialogs(Sub(f) If TypeOf f Is frmCSVDataKindSelect Then DirectCast(f, frmCSVDataKindSelect).btn_OK.PerformClick(), _
                    Sub() Drop(frm, Path.Combine(TestDir, "exp_open.csv")))
        ' Dropping the CSV asked for a data kind, which was answered with OK. The four records
        ' load back, and row 3 holds 23.5 + 0.3 = 23.8 in column 6.
        Assert.Equal(4, g_dTb1.Rows.Count)
        Assert.Equal("23.8", g_dTb1.Rows(3)(6))
    End Sub

    <Fact>
    Public Sub Memos_AnotherLogTakesItsOwnAlone_TheOpenLogKeepsItsUnsavedOnes()
        Dim frm As Form1 = LoadedForm1()
        Dim logA As String = MakeClg("exp_memo_a.clg", 10)
        Dim logB As String = MakeClg("exp_memo_b.clg", 10)
        ' Memo A falls on record 5 of log A and memo B on record 3 of log B.
        IO.File.WriteAllText(MemoFile(logA), "2024/01/01 00:05:00,memo A" & vbLf)
        IO.File.WriteAllText(MemoFile(logB), "2024/01/01 00:03:00,memo B" & vbLf)
        DeleteCsv("exp_memo")
        Drop(frm, logA)
        ' A comment held in memory for the open log at 00:07, not yet saved to its memo file.
        frm.SetGridRowComment("2024/01/01 00:07:00", "unsaved")
        ' A snapshot of the open log's memo list, compared after log B is exported.
        Dim memosOfA As String() = g_arListMemo.ToArray
        Try
            ' Exporting log B must read only log B's memo file and must leave the open log's memo
            ' list untouched.
            Assert.Empty(Run(logB, Nothing))
            Dim lines() As String = ReadCsv("exp_memo_b.csv")
            Assert.EndsWith(",memo B", lines(5 + 3))
            ' Only one line mentions a memo, so neither memo A nor the unsaved comment leaks into
            ' log B's CSV.
            Assert.Equal(1, lines.Count(Function(l) l.Contains("memo")))
            Assert.Equal(memosOfA, g_arListMemo)

            ' Exporting the open log uses its memos in memory, so the unsaved 00:07 comment
            ' appears at record 7 beside memo A at record 5.
            Assert.Empty(Run(logA, Nothing))
            lines = ReadCsv("exp_memo_a.csv")
            Assert.EndsWith(",memo A", lines(5 + 5))
            Assert.EndsWith(",unsaved", lines(5 + 7))
        Finally
            ' Saving writes the open log's memos to its memo file even when an assertion fails,
            ' and the check after it proves memo B never joined them.
            frm.TSM_FILE_Memo_Save.PerformClick()
        End Try
        Assert.DoesNotContain("memo B", File.ReadAllText(MemoFile(logA)))
    End Sub

    <Fact>
    Public Sub Split30000_PartsRepeatTheHeaderAndKeepTheLastRecord()
        ' There are 30001 records one minute apart and a split part holds 30000 records, so the
        ' last record spills into a second part.
        Dim log As String = MakeClg("exp_split.clg", 30001)
        DeleteCsv("exp_split")
        Assert.Empty(Run(log, Sub(d) d.RadioButton2.Checked = True))

        Dim part1() As String = ReadCsv("exp_split_1.csv")
        Dim part2() As String = ReadCsv("exp_split_2.csv")
        Assert.Equal(5 + 30000, part1.Length)
        Assert.Equal(part1.Skip(1).Take(4), part2.Skip(1).Take(4))
        ' Record 30000 lies 30000 minutes, that is 20 days 20 hours, after 2024/01/01, and its
        ' temperature is 23.5 + 30000/10 = 3023.5.
        Assert.Equal({"2024/01/21 20:00:00," & rm.GetString("STAT_RUN") & ",3023.5,50.0,"}, part2.Skip(5))
        Assert.False(File.Exists(Path.Combine(TestDir, "exp_split_3.csv")))
    End Sub

    <Fact>
    Public Sub CommaMode_SeparatesFieldsWithSemicolonsAndWritesDecimalCommas()
        Dim log As String = MakeClg("exp_comma.clg", 2)
        DeleteCsv("exp_comma")
        ' RadioButton5 selects semicolon separators and decimal commas.
        Assert.Empty(Run(log, Sub(d) d.RadioButton5.Checked = True))

        Dim lines() As String = ReadCsv("exp_comma.csv")
        Assert.StartsWith(rm.GetString("PROCODE") & ";SAMPLE-MODEL;" & rm.GetString("CHB_NAME") & ";", lines(1))
        Assert.Equal(String.Join(";", g_sColName(3), g_sColName(4), g_cListName.GetListNameCOL(6), _
                                 g_cListName.GetListNameCOL(8), g_sColName(30)), lines(4))
        ' Record 1 has 23.5 + 0.1, which is written as 23,6.
        Assert.Equal("2024/01/01 00:01:00;" & rm.GetString("STAT_RUN") & ";23,6;50,0;", lines(6))
    End Sub

    <Fact>
    Public Sub Run_AsksBeforeOverwriting_AndRejectsALogOfWrongLength()
        Dim log As String = MakeClg("exp_twice.clg", 2)
        Dim csv As String = Path.Combine(TestDir, "exp_twice.csv")
        File.WriteAllText(csv, "old")
        ' The CSV already exists, so the only message asks about overwriting, and answering No
        ' leaves "old" in place.
        Dim seen As List(Of String) = Run(log, Nothing, DialogResult.No)
        Assert.Single(seen)
        Assert.Contains("No", seen(0))
        Assert.Equal("old", File.ReadAllText(csv))

        Dim bytes() As Byte = File.ReadAllBytes(log)
        ' Cutting 5 bytes off gives a log of the wrong length. Exporting it shows one message
        ' without a No button and writes no CSV.
        File.WriteAllBytes(log, bytes.Take(bytes.Length - 5).ToArray())
        File.Delete(csv)
        seen = Run(log, Nothing)
        Assert.Single(seen)
        ' Run captions the dialog M_CHB_EXS, and the message text is expected to start with that
        ' text.
        Assert.StartsWith(rm.GetString("M_CHB_EXS"), seen(0))
        Assert.DoesNotContain("No", seen(0))
        Assert.False(File.Exists(csv))
    End Sub

    <Fact>
    Public Sub LogOfAnotherExtension_IsKept_ItsCsvAndMemoFileAreNamedBesideIt()
        Dim log As String = MakeClg("exp_other_ext.dat", 2)
        Dim bytes() As Byte = File.ReadAllBytes(log)
        DeleteCsv("exp_other_ext")
        ' Yes answers any question, but none is expected.
        Assert.Empty(Run(log, Nothing, DialogResult.Yes))

        ' The .dat log itself must stay unchanged byte for byte.
        Assert.Equal(bytes, File.ReadAllBytes(log))
        Dim lines() As String = ReadCsv("exp_other_ext.csv")
        Assert.Equal(5 + 2, lines.Length)
        Assert.Equal(rm.GetString("MEMO") & ",", lines(3))
    End Sub

    ''' <summary>An opu_spec column gives one CSV column for each of the 16 bits of its word that the mask at 124 sets.</summary>
    <Fact>
    Public Sub OpuSpecColumns_FollowTheMaskBitsOfTheWord()
        Dim log As String = MakeClg("exp_opu.clg", 2)
        Dim buf() As Byte = File.ReadAllBytes(log)
        ' &H80000005 written at offset 124 sets mask bits 0 and 2, so two opu columns appear,
        ' numbered 1 and 3.
        BitConverter.GetBytes(&H80000005).CopyTo(buf, 124)
        buf(168) = 4
        File.WriteAllBytes(log, buf)
        DeleteCsv("exp_opu")
        Assert.Empty(Run(log, Nothing))

        Dim lines() As String = ReadCsv("exp_opu.csv")
        Dim opu As String = g_cListName.GetListNameCOL(29)
        Assert.Equal(String.Join(",", g_sColName(3), g_sColName(4), g_cListName.GetListNameCOL(6), opu & " 1", opu & " 3", g_sColName(30)), lines(4))
        ' The word is 500: bit 0 clear, bit 2 set.
        Assert.Equal("2024/01/01 00:00:00," & rm.GetString("STAT_RUN") & ",23.5,0,1,", lines(5))
    End Sub

    <Fact>
    Public Sub Browse_AFileTooShortForAChamberName_SaysSo()
        Dim empty As String = Path.Combine(TestDir, "exp_empty.clg")
        ' A zero-byte file cannot hold a chamber name, so browsing to it must give exactly one
        ' message carrying the length error.
        File.WriteAllBytes(empty, New Byte() {})
        Dim seen As New List(Of String)
        Using dlg As New Form4
            dlg.Show()
            WithDialogs(Sub(f)
                            If f.Text = rm.GetString("E_CHB_SEL") Then
                                PickFile(f, empty)
                            ElseIf Not TypeOf f Is Form2 Then
                                seen.Add(AllText(f))
                                f.DialogResult = DialogResult.OK
                            End If
                        End Sub, Sub() dlg.cmd_Select.PerformClick())
        End Using
        Assert.Single(seen)
        Assert.Contains(MsgStrAdjustment(rm.GetString("FILE_LENGTH_ERR")), seen(0))
    End Sub

    <Fact>
    Public Sub Menu_WithACsvLogOpen_OffersNoRun()
        Dim frm As Form1 = LoadedForm1()
        Dim csv As String = Path.Combine(TestDir, "exp_menu.csv")
        ' A two-line CSV log, which becomes the current file once it is dropped.
        File.WriteAllLines(csv, {"Date,PV,SV,3,4,HPV,HSV,7,State", "2024/01/01 00:00:00,23.5,25.0,0,0,50.0,55.0,0,"})
        Drop(frm, csv)
        Dim state As String = ""
        WithDialogs(Sub(f)
                        Dim dlg As Form4 = TryCast(f, Form4)
                        If dlg Is Nothing Then Return
                        state = dlg.txt_File_Name.Text & "|" & dlg.Cmd_Run.Enabled
                        dlg.Cmd_Close.PerformClick()
                    End Sub, Sub() frm.TSM_FILE_CSV.PerformClick())
        Assert.Equal(csv, g_strFullName)
        ' With a CSV log open, the dialog starts with an empty file name and Run disabled.
        Assert.Equal("|False", state)
    End Sub

    ''' <summary>
    ''' Runs the export of log in a shown Form4 (beside the loaded Form1) that setUp sets up; each message box is answered
    ''' with reply. Returns the text (caption and buttons) of each message box.
    ''' </summary>
    Private Shared Function Run(ByVal log As String, ByVal setUp As Action(Of Form4), _
                                Optional ByVal reply As DialogResult = DialogResult.OK) As List(Of String)
        ' Form4 works beside a loaded Form1, so Form1 is loaded first.
        LoadedForm1()
        Dim seen As New List(Of String)
        Using dlg As New Form4
            dlg.Text = rm.GetString("M_CHB_EXS")
            dlg.Show()
            ' Setting the path and enabling Run directly skips browsing with cmd_Select.
            dlg.txt_File_Name.Text = log
            dlg.Cmd_Run.Enabled = True
            If setUp IsNot Nothing Then setUp(dlg)
            WithDialogs(Sub(f)
                            ' Form2 windows are neither answered nor recorded.
                            If TypeOf f Is Form2 Then Return
                            seen.Add(AllText(f))
                            ' Every recorded box gets the same reply, so a test can answer an
                            ' overwrite question with No or Yes.
                            f.DialogResult = reply
                        End Sub, Sub() dlg.Cmd_Run.PerformClick())
        End Using
        Return seen
    End Function

    Private Shared Function ReadCsv(ByVal name As String) As String()
        ' Reads the file with the same language-to-encoding lookup the export uses, so localized
        ' state names compare equal.
        Return File.ReadAllLines(Path.Combine(TestDir, name), gc_HtrFile.GetEncoding(CurrentLangID))
    End Function

    ''' <summary>Types a file name into the open-file dialog (a form on Mono) and presses Open.</summary>
    Private Shared Sub PickFile(ByVal dlg As Form, ByVal file As String)
        ' Picks the first control whose type is exactly ComboBox, not a subclass, with the
        ' editable DropDown style. AcceptButton then confirms the choice.
        dlg.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso _
                                                   c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        dlg.AcceptButton.PerformClick()
    End Sub

    Private Shared Sub DeleteCsv(ByVal baseName As String)
        ' The wildcard also removes split parts such as name_1.csv, and a shared prefix such as
        ' exp_memo clears both exp_memo_a.csv and exp_memo_b.csv.
        For Each f As String In Directory.GetFiles(TestDir, baseName & "*.csv")
            File.Delete(f)
        Next
    End Sub

End Class
