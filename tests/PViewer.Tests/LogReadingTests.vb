''' <summary>Reading .clg records (readRecord) and the pressure unit rules.</summary>
Public Class LogReadingTests

    <Fact>
    Public Sub ReadRecord_DecodesTimeStateValuesMemoAndAdvances()
        Dim frm As Form1 = LoadedForm1()
        ' Item settings are indexed by item number, so entry 0 is unused. Entries 1 and 2 describe
        ' the two items.
        g_itemNo = 2
        g_bteKind = New Byte() {0, 6, 8}
        g_h_mag = New Integer() {0, 2, 2}
        g_strFullName = "/tmp/a.clg"
        g_arListMemo.Clear()
        g_arListMemo.Add("2024/01/01 00:01:00,door open")
        Dim states() As Integer = {&H3, &HB0000003, &HA0000001, &H88000003, &H80000003}
        ' A 512-byte header, then 12 bytes per record: time, state, and a 16-bit raw value for
        ' each of the two items.
        Dim buf(512 + 12 * states.Length) As Byte
        For k As Integer = 0 To states.Length - 1
            ' 536457600 is 2024/01/01 00:00:00 (T0 in MergeAndMenuTests), and each record is one
            ' minute later.
            BitConverter.GetBytes(536457600 + 60 * k).CopyTo(buf, 512 + 12 * k)
            BitConverter.GetBytes(states(k)).CopyTo(buf, 516 + 12 * k)
            ' Item 1 falls 235, 225, 215, 205, 195, so the temperature range ends as 19.5 to 23.5.
            BitConverter.GetBytes(CShort(235 - 10 * k)).CopyTo(buf, 520 + 12 * k)
            BitConverter.GetBytes(CShort(500)).CopyTo(buf, 522 + 12 * k)
        Next
        Dim tbl As DataTable = g_dTb1.Clone()
        ' The same array is passed on every call, so readRecord's updates show up in args. The
        ' position moves 12 bytes per record, and args(2) and args(3) narrow from -99 and 999.
        Dim args() As Object = {buf, CLng(512), -99.0, 999.0, -0.1, 0.5, tbl}
        For k As Integer = 0 To states.Length - 1
            CallPrivate(frm, "readRecord", args)
        Next

        Assert.Equal(CLng(512 + 12 * 5), args(1))
        Assert.Equal(New Date(2024, 1, 1, 0, 1, 0), tbl.Rows(1)(3))
        Dim stateKeys() As String = {"STAT_STOP", "STAT_ALARM", "STAT_WARN", "STAT_ECO", "STAT_RUN"}
        For k As Integer = 0 To 4
            Assert.Equal(rm.GetString(stateKeys(k)), tbl.Rows(k)(4))
        Next
        Assert.Equal("23.5", tbl.Rows(0)(6))
        Assert.Equal("50.0", tbl.Rows(0)(8))
        ' The third record's state (&HA0000001) shows item 2 as "---" even though its raw value is
        ' 500.
        Assert.Equal("---", tbl.Rows(2)(8))
        Assert.Equal("door open", tbl.Rows(1)(30))
        Assert.Equal(DBNull.Value, tbl.Rows(0)(30))
        Assert.Equal("/tmp/a.clg", tbl.Rows(0)(31))
        Assert.Equal(DataRowState.Unchanged, tbl.Rows(0).RowState)
        ' Humidity (50.0) stays out of the temperature range.
        Assert.Equal(23.5, CDbl(args(2)), 3)
        Assert.Equal(19.5, CDbl(args(3)), 3)
    End Sub

    <Fact>
    Public Sub OpenedLog_TakesItsModelNameFromTheMasterFile_WhoseEntriesMayLackFields()
        Dim frm As Form1 = LoadedForm1()
        If frm.cmd_List.Enabled Then frm.cmd_List.PerformClick()
        ResetIni()
        ' The second entry has only two fields, which tests reading an entry that lacks its third
        ' field.
        File.WriteAllText(Path.Combine(Application.StartupPath, "INIT", "P-Viewer_ProductCodeInfo.INI"), _
                          "[ProductCodeInfo]" & vbLf & "1=ABCD,200,TypeX" & vbLf & "2=ABCE,5" & vbLf)
        Dim saved As InitData = g_cInitData
        Try
            g_cInitData = New InitData
            Dim file As String = MakeClg("model.clg", 3)
            ' Product code &H00ABCDC8: model ABCD and user number 200 (a low byte of 128 or more).
            Using log As New FileStream(file, FileMode.Open)
                log.Position = 32
                ' The product code is written as four bytes at header offset 32.
                log.Write(BitConverter.GetBytes(&HABCDC8), 0, 4)
            End Using
            CallPrivate(frm, "OpenLogFile", file)
            Assert.Equal("TypeXJ", frm.txt_Type.Text)
        Finally
            ' Restoring the global and the INI in Finally keeps the changed master file from
            ' leaking into other tests.
            g_cInitData = saved
            ResetIni()
        End Try
    End Sub

    <Fact>
    Public Sub PresUnitSelect_FirstKnownUnitWins()
        Dim frm As New Form1
        PaType = Nothing
        frm.PresUnitSelect(0)
        Assert.Null(PaType)
        frm.PresUnitSelect(4)
        frm.PresUnitSelect(3)
        Assert.Equal("hPa", PaType)
        frm.PresUnitViewSetting()
        ' Both limits are stored as given: maximum 2026 and minimum -99.
        frm.PresMaxMinSetting(2026, -99)
        Assert.Equal(-99.0, g_dGraPresMin)
        Assert.Equal(2026.0, g_dGraPresMax)
        frm.Dispose()
    End Sub

End Class
