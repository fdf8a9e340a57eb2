Imports System.Reflection

''' <summary>File > merge logs (frmMergeLog), Help > Version and File > Exit.</summary>
Public Class MergeAndMenuTests

    Private Const T0 As Integer = 536457600   ' 2024/01/01 00:00:00

    <Fact>
    Public Sub MergeMenu_PickAndDrop_WritesCombLogThatForm1Opens()
        Dim frm As Form1 = LoadedForm1()
        Dim a As String = MakeClg("merge-a.clg", 5)
        ' File b starts at 00:03, so it overlaps a's records at 00:03 and 00:04.
        Dim b As String = MakeClg("merge-b.clg", 5, t0:=T0 + 180)
        Dim out As String = Path.Combine(TestDir, "merge-out.clg")
        File.Delete(out)
        Dim log As New List(Of String)
        Dim m As frmMergeLog = Nothing
        WithDialogs(Sub(f)
                        If TypeOf f Is frmMergeLog Then
                            m = DirectCast(f, frmMergeLog)
                            ' BeginInvoke queues the clicks, so they run once frmMergeLog's own
                            ' message loop is up.
                            m.BeginInvoke(Sub()
                                              m.readFileButton1.PerformClick()
                                              Drop(m.LogTextBox2, b)
                                              m.mergeExcuteButton.PerformClick()
                                              m.closeButton.PerformClick()
                                          End Sub)
                        Else
                            ' The open dialog is given file a and the save dialog is given out.
                            ' Every message box is answered OK.
                            Answer(f, log, DialogResult.OK, m, a, out)
                        End If
                    End Sub, Sub() frm.TSM_FILE_MergeLog.PerformClick())

        ' The open dialog offers an empty name, the save dialog offers a name built from the
        ' merged start time, and then the done message appears.
        Assert.Equal({"", "20240101000000_comb", rm.GetString("M_MESSAGE")}, log)
        Drop(frm, out)
        ' File 1's records inside the overlap (00:03, 00:04) give way to file 2's.
        Assert.Equal(8, frm.DataGridView1.Rows.Count)
        Assert.Equal("23.7", frm.DataGridView1.Rows(2).Cells(6).Value)
        Assert.Equal("23.5", frm.DataGridView1.Rows(3).Cells(6).Value)
        Assert.Equal("23.9", frm.DataGridView1.Rows(7).Cells(6).Value)
    End Sub

    ''' <summary>File 1 is 00:00-00:04; file 2 starts start2 minutes later. Expected: minute:raw value.</summary>
    <Theory>
    <InlineData(3, 5, True, "0:235 1:236 2:237 3:238 4:239 5:237 6:238 7:239")>
    <InlineData(4, 5, False, "0:235 1:236 2:237 3:238 4:235 5:236 6:237 7:238 8:239")>
    <InlineData(-10, 3, False, "-10:235 -9:236 -8:237 0:235 1:236 2:237 3:238 4:239")>
    Public Sub Merge_KeepsTheChosenFileInTheOverlapAndWritesAConsistentHeader(ByVal start2 As Integer, ByVal count2 As Integer, _
                                                                           ByVal dropFile2 As Boolean, ByVal expected As String)
        LoadedForm1()
        Dim bytes() As Byte = Nothing
        ' Case 1, checked: file 1's 3:238 and 4:239 win the overlap. Case 2, unchecked: file 2's
        ' 4:235 replaces file 1's minute 4. Case 3: the files do not overlap and are joined in
        ' time order.
        Dim log As List(Of String) = MergeFiles(MakeClg("m1.clg", 5), MakeClg("m2.clg", count2, t0:=T0 + 60 * start2), dropFile2, bytes)

        Assert.Equal(rm.GetString("M_MESSAGE"), log.Last)
        Dim records As New List(Of String)
        ' Records are 12 bytes each, starting at 512.
        For pos As Integer = 512 To bytes.Length - 1 Step 12
            ' Each record's time, at offset 0, becomes minutes from T0, and its first item value
            ' is at offset 8.
            records.Add((BitConverter.ToInt32(bytes, pos) - T0) \ 60 & ":" & BitConverter.ToInt16(bytes, pos + 8))
            Assert.Equal(500S, BitConverter.ToInt16(bytes, pos + 10))
        Next
        Assert.Equal(expected, String.Join(" ", records))
        ' Header fields: file length at 0, record count at 132, first record time at 136 and last
        ' at 140. For example, 8 records give a length of 512 + 8 × 12 = 608.
        Assert.Equal(bytes.Length, BitConverter.ToInt32(bytes, 0))
        Assert.Equal(records.Count, BitConverter.ToInt32(bytes, 132))
        Assert.Equal(BitConverter.ToInt32(bytes, 512), BitConverter.ToInt32(bytes, 136))
        Assert.Equal(BitConverter.ToInt32(bytes, bytes.Length - 12), BitConverter.ToInt32(bytes, 140))
    End Sub

    ''' <summary>A file that fails LoadLog's size checks is refused when it is picked; merging stays off.</summary>
    <Theory>
    <InlineData(-1, 0, "")>
    <InlineData(0, 999, "")>
    <InlineData(132, 4, " ")>
    Public Sub LoadLog_RefusesFilesWhoseSizeDoesNotFit(ByVal offset As Integer, ByVal value As Integer, ByVal gap As String)
        LoadedForm1()
        Dim bad As String = MakeClg("bad.clg", 5)
        ' Offset -1 gives a 100-byte file, shorter than the 512-byte header. Otherwise one Int32
        ' in the header is overwritten: a length of 999 or a record count of 4 for 5 records.
        If offset < 0 Then File.WriteAllBytes(bad, New Byte(99) {}) Else Patch(bad, offset, value)
        Dim log As New List(Of String)
        Using m As New frmMergeLog
            m.Show()
            WithDialogs(Sub(f) Answer(f, log, DialogResult.OK),
                        Sub()
                            ' A good file goes into box 2 first, so box 1's file alone keeps
                            ' merging off.
                            Drop(m.LogTextBox2, MakeClg("good.clg", 3, t0:=T0 + 600))
                            Drop(m.LogTextBox1, bad)
                        End Sub)
            Assert.Equal(bad, m.LogTextBox1.Text)
            Assert.False(m.mergeExcuteButton.Enabled)
        End Using
        ' Only the count case puts a space between the file number and the error text.
        Assert.Equal({MsgStrAdjustment(rm.GetString("MLOG_LABEL1") & "1" & gap & rm.GetString("MLOG_EMESSAGE2"))}, log)
    End Sub

    ''' <summary>mergeCheck: files of another chamber or item layout, or a period inside the other, are not merged.</summary>
    <Theory>
    <InlineData(36, 13, 10, "CHB_NAME|MLOG_EMESSAGE5_E")>
    <InlineData(164, &HF0200, 10, "MLOG_LABEL4_S|1|MLOG_LABEL4_E|MLOG_EMESSAGE5_E|" & vbCrLf & "|MLOG_EMESSAGE7_7|,")>
    <InlineData(0, 0, 1, "MLOG_EMESSAGE10_1")>
    Public Sub Merge_RefusesMismatchedFilesWithTheirMessage(ByVal offset As Integer, ByVal value As Integer, ByVal start2 As Integer, ByVal keys As String)
        LoadedForm1()
        Dim file2 As String = MakeClg("m2.clg", 3, t0:=T0 + 60 * start2)
        ' The third case patches nothing. Its file 2 runs 00:01 to 00:03, inside file 1's 00:00 to
        ' 00:04.
        If offset > 0 Then Patch(file2, offset, value)
        Dim bytes() As Byte = Nothing
        Dim log As List(Of String) = MergeFiles(MakeClg("m1.clg", 5), file2, False, bytes)

        Dim expected As String = ""
        For Each key As String In keys.Split("|"c)
            ' Keys that are not resources, such as "1", the line break and ",", are used as
            ' literal text.
            expected &= If(rm.GetString(key), key)
        Next
        Assert.Equal({MsgStrAdjustment(expected)}, log)
        Assert.Null(bytes)
    End Sub

    <Fact>
    Public Sub Merge_ThatFailsPartWay_ReportsTheErrorAloneAndWritesNoFile()
        LoadedForm1()
        ' File 1's header ends at 00:10, after its last record (00:04), so none of its records lie in
        ' the overlap with file 2 (00:06 on) and the scan for one runs past its end.
        Dim file1 As String = MakeClg("m1.clg", 5)
        ' Offset 140 holds the last record time.
        Patch(file1, 140, T0 + 600)
        Dim bytes() As Byte = Nothing
        Dim log As List(Of String) = MergeFiles(file1, MakeClg("m2.clg", 10, t0:=T0 + 360), False, bytes)

        ' The offered save name, then the error alone.
        Assert.Equal(2, log.Count)
        Assert.NotEqual(rm.GetString("M_MESSAGE"), log(1))
        Assert.Null(bytes)
    End Sub

    <Fact>
    Public Sub HelpVersion_ShowsTheVersionTextsAndOkCloses()
        Dim frm As Form1 = LoadedForm1()
        Dim shown As String = Nothing
        Dim dlg As Form = Nothing
        WithDialogs(Sub(f)
                        dlg = f
                        shown = AllText(f)
                        ' Only FrmVersion is expected, so any other dialog makes the DirectCast
                        ' throw.
                        DirectCast(f, FrmVersion).cmd_Ok.PerformClick()
                    End Sub, Sub() frm.TSM_Help_Ver.PerformClick())

        For Each key As String In {"VER_1", "VER_2", "VER_3"}
            Assert.Contains(rm.GetString(key), shown)
        Next
        Assert.Contains("Version " & GetType(Form1).Assembly.GetName.Version.ToString, shown)
        Assert.False(dlg.Visible)
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, "2000/01/01 00:00:00,hello")>
    <InlineData(DialogResult.No, Nothing)>
    Public Sub FileExit_AsksToSaveAnEditedMemoThenCloses(ByVal reply As DialogResult, ByVal saved As String)
        LoadedForm1()
        Dim file As String = MakeClg("exit.clg", 3)
        Dim memo As String = MemoFile(file)
        Dim log As New List(Of String)
        ' A separate Form1 is created so that File > Exit disposing it can be checked.
        Dim frm As New Form1
        frm.Show()
        Drop(frm, file)
        frm.txt_FileMemo.Text = "hello"
        frm.txt_FileMemo.Modified = True
        WithDialogs(Sub(f) Answer(f, log, reply), Sub() frm.TSM_FILE_End.PerformClick())

        Assert.Equal({MsgStrAdjustment(rm.GetString("M_SAVE_OFF"))}, log)
        Assert.True(frm.IsDisposed)
        ' MakeClg writes no memo file, so after "No" none exists. After "Yes" it holds only the
        ' file memo line.
        Assert.Equal(saved, If(IO.File.Exists(memo), IO.File.ReadAllText(memo).Trim, Nothing))
    End Sub

    ''' <summary>Drops files on the two boxes, picks the overlap side and clicks Merge, saving to merge-out.clg.</summary>
    Private Function MergeFiles(ByVal file1 As String, ByVal file2 As String, ByVal dropFile2 As Boolean, ByRef bytes() As Byte) As List(Of String)
        Dim out As String = Path.Combine(TestDir, "merge-out.clg")
        File.Delete(out)
        Dim log As New List(Of String)
        Using m As New frmMergeLog
            m.Show()
            ' Passing m lets Answer tell the save dialog from the open dialog. No open name is
            ' given because both files arrive by drop.
            WithDialogs(Sub(f) Answer(f, log, DialogResult.OK, m, Nothing, out),
                        Sub()
                            Drop(m.LogTextBox1, file1)
                            Drop(m.LogTextBox2, file2)
                            ' Checked keeps file 1's records in the overlap, and unchecked keeps
                            ' file 2's (see the merge theory's cases).
                            m.overlapRadio2.Checked = dropFile2
                            m.mergeExcuteButton.PerformClick()
                        End Sub)
        End Using
        ' bytes is Nothing when the merge wrote no file, which the refusal tests assert.
        bytes = If(File.Exists(out), File.ReadAllBytes(out), Nothing)
        Return log
    End Function

    ''' <summary>
    ''' Answers Mono's message box (logs its text, clicks reply) or merge's file dialogs (logs the
    ''' offered name, enters open or save and clicks the dialog's own button).
    ''' </summary>
    Private Sub Answer(ByVal f As Form, ByVal log As List(Of String), ByVal reply As DialogResult, _
                       Optional ByVal m As frmMergeLog = Nothing, Optional ByVal open As String = Nothing, Optional ByVal save As String = Nothing)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' Mono's message box and file dialog forms are found by type name, since their types are
        ' not public.
        If f.GetType.Name = "MessageBoxForm" Then
            log.Add(CStr(GetField(f, "msgbox_text")))
            f.DialogResult = reply
        ElseIf f.GetType.Name = "DialogForm" Then
            ' The window title tells the save dialog from the open dialog.
            Dim dlg As FileDialog = If(f.Text = m.SaveFileDialog.Title, DirectCast(m.SaveFileDialog, FileDialog), m.OpenFileDialog)
            ' The name box and the open or save button are private fields of Mono's FileDialog, so
            ' they are reached through reflection.
            Dim name As ComboBox = DirectCast(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox)
            log.Add(name.Text)
            name.Text = If(dlg Is m.SaveFileDialog, save, open)
            DirectCast(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Overwrites four bytes at offset with value in BitConverter's byte order. The file length
    ''' does not change.
    ''' </summary>
    Private Sub Patch(ByVal file As String, ByVal offset As Integer, ByVal value As Integer)
        Dim buf() As Byte = IO.File.ReadAllBytes(file)
        BitConverter.GetBytes(value).CopyTo(buf, offset)
        IO.File.WriteAllBytes(file, buf)
    End Sub

End Class
