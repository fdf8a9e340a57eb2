' Handles three jobs for the main form: saving per-file memos, rebuilding the localized column
' schema when the language changes, and finding rows in the list or positions on the graph by time
' or memo. A language change runs MemoUpdateCheck, which may call MemoSave. It then rebuilds the
' Test and Graph tables through gDataTableSetString and resets the form in ClearFileDisp.
' ClearFileDisp sets DataGridView1.DataSource to Nothing, and MemoUpdateCheck later reads that as
' "nothing loaded". A memo search in SearchGridRowList that finds no grid row falls back to the
' timestamps in g_arListMemo, then searches again on column 3.
Imports P_Viewer.INIReader
Imports P_Viewer.Form2
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "使用変数宣言"
#End Region

#Region "メモデータを更新"
    ''' <summary>
    ''' Returns False only when there are unsaved changes and the user declines to save. In every
    ''' other case, including a failed save attempt caught below, it returns True, so callers can
    ''' treat True as "safe to discard the current data".
    ''' </summary>
    Private Function MemoUpdateCheck() As Boolean
        MemoUpdateCheck = True
        Try
            Dim bUpdated As Boolean
            bUpdated = False
            ' DataSource is set to Nothing when no data is loaded (see SetLanguageInf). In that case
            ' nothing is checked and the result is True.
            If DataGridView1.DataSource Is Nothing Then Exit Try
            ' A change counts if the file memo box was edited or any bound row is in the Modified
            ' state; MemoSave calls AcceptChanges, which clears that state, so saved rows are not
            ' counted again.
            If txt_FileMemo.Modified Then
                bUpdated = True
            Else
                Dim dvReader As New DataView(DataGridView1.DataSource)
                Dim iRow As Long
                For iRow = 0 To dvReader.Count - 1
                    If dvReader(iRow).Row.RowState = DataRowState.Modified Then
                        bUpdated = True
                        Exit For
                    End If
                Next
            End If
            If bUpdated Then
                ' The default button is No, so pressing Enter declines; declining leaves both the
                ' text box and the rows marked as modified.
                If MessageBox.Show(MsgStrAdjustment(rm.getString("M_SAVE_OFF")), rm.getString("TAITL"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                    MemoUpdateCheck = False
                    Exit Try
                End If
                MemoSave()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Function
    ''' <summary>
    ''' Recreates each memo file as empty, then writes into the last computed file the sorted
    ''' timestamped lines from g_arListMemo, followed by the file memo line. Only an IOException is
    ''' caught, and it is reported as an access error.
    ''' </summary>
    Private Sub MemoSave()
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim strMemoFileName As String = ""
            Dim strMemoFileName_bak As String = ""
            Dim dvData As DataView
            Dim i As Long
            dvData = New DataView(DataGridView1.DataSource)
            For i = 0 To dvData.Count - 1
                ' Only consecutive rows with the same log file are skipped, so each run of rows
                ' from one log recreates its memo file once.
                strMemoFileName_bak = strMemoFileName
                ' Column 31 holds the log file path. The memo file sits next to it with "m" before
                ' the extension, e.g. "a001.clg" becomes "a001m.clg", so it never names the log
                ' itself. Only the file name is lowercased first; the folder is kept as given.
                strMemoFileName = IO.Path.Combine(IO.Path.GetDirectoryName(dvData(i).Item(31)), IO.Path.GetFileNameWithoutExtension(dvData(i).Item(31)).ToLower & "m" & IO.Path.GetExtension(dvData(i).Item(31)).ToLower)

                '一致するか確認
                If strMemoFileName_bak = strMemoFileName Then
                    Continue For
                End If

                'ファイルが存在する場合削除
                If IO.File.Exists(strMemoFileName) Then
                    IO.File.Delete(strMemoFileName)
                End If

                'ファイル作成
                IO.File.CreateText(strMemoFileName).Close()
            Next

            'メモデータ
            g_strFileMemo = txt_FileMemo.Text.Trim
            ' Cleared here so MemoUpdateCheck no longer counts the file memo as unsaved.
            txt_FileMemo.Modified = False
            For i = 0 To dvData.Count - 1
                If dvData(i).Item(30).ToString.Trim <> "" Then
                    ' Each line is the row's column 3 time, formatted with the configured date
                    ' format plus " HH:mm:ss", then a comma and the trimmed column 30 memo; rows
                    ' with a blank memo add nothing.
                    Dim line As String = CDate(dvData(i).Item(3)).ToString(g_cInitData.DateFormatString + " HH:mm:ss") & "," & dvData(i).Item(30).ToString.Trim
                    ' Duplicates are matched on the whole line text, and lines already held in
                    ' g_arListMemo are kept and written again.
                    If g_arListMemo.Contains(line) = False Then g_arListMemo.Add(line)
                End If
            Next
            'ソート
            g_arListMemo.Sort()

            Dim sw As System.IO.StreamWriter
            ' strMemoFileName still holds the name from the last row, so every line goes into that
            ' one file.
            sw = New System.IO.StreamWriter(strMemoFileName)
            '書き込み
            For i = 0 To g_arListMemo.Count - 1
                sw.WriteLine(g_arListMemo(i))
            Next
            If txt_FileMemo.Text.Length <> 0 Then
                ' The file-level memo is stored as one more line whose timestamp comes from a
                ' fixed tick constant rather than from any row.
                sw.WriteLine(New Date(630822816000000000).ToString(g_cInitData.DateFormatString + " HH:mm:ss") & "," & txt_FileMemo.Text.Trim)
            End If
            sw.Close()
            ' 保存済みの行は未保存の変更として数えない（終了・再読込で再度保存を尋ねない）
            dvData.Table.AcceptChanges()
        Catch ex As IO.IOException
            MessageBox.Show(MsgStrAdjustment(rm.getString("M_ACC_ERR")), rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
#End Region


#Region "データ項目移動用班"
    ''' <summary>
    ''' Fills g_sColName with localized names and rebuilds both tables with identical schemas:
    ''' column 0 String, columns 1 and 2 Int32, column 3 DateTime, and columns 4 to 31 String.
    ''' Column names change with the language, so the other code reaches columns by index, for
    ''' example 3 for the record time, 30 for the memo and 31 for the log path.
    ''' </summary>
    Public Sub gDataTableSetString()
        g_sColName(0) = rm.getString("COL0")
        g_sColName(1) = rm.getString("COL1")
        g_sColName(2) = rm.getString("COL2")
        g_sColName(3) = rm.getString("COL3")
        g_sColName(4) = rm.getString("COL4")
        g_sColName(5) = rm.getString("COL5")
        g_sColName(6) = rm.getString("COL6")
        g_sColName(7) = rm.getString("COL7")
        g_sColName(8) = rm.getString("COL8")
        ' The resource keys are not in index order: indexes 9 and 10 take COL28 and COL29, index
        ' 17 takes COL10_5, and indexes 22 to 31 use a separate mapping.
        g_sColName(9) = rm.getString("COL28")
        g_sColName(10) = rm.getString("COL29")
        g_sColName(11) = rm.getString("COL9")
        g_sColName(12) = rm.getString("COL10")
        g_sColName(13) = rm.getString("COL11")
        g_sColName(14) = rm.getString("COL12")
        g_sColName(15) = rm.getString("COL13")
        g_sColName(16) = rm.getString("COL14")
        g_sColName(17) = rm.getString("COL10_5")
        g_sColName(18) = rm.getString("COL15")
        g_sColName(19) = rm.getString("COL16")
        g_sColName(20) = rm.getString("COL17")
        g_sColName(21) = rm.getString("COL18")
        g_sColName(22) = rm.getString("COL27")
        g_sColName(27) = rm.getString("COL19")
        g_sColName(28) = rm.getString("COL20")
        g_sColName(29) = rm.getString("TIME_SIGNAL")
        g_sColName(30) = rm.getString("COL21")
        g_sColName(31) = rm.getString("COL22")
        g_sColName(23) = rm.getString("COL23")
        g_sColName(24) = rm.getString("COL24")
        g_sColName(25) = rm.getString("COL25")
        g_sColName(26) = rm.getString("COL26")
        ' Clearing first lets repeated calls after a language change replace the old tables
        ' instead of adding more tables under the same names.
        g_dSetOrg.Tables.Clear()
        g_dTb1 = g_dSetOrg.Tables.Add("Test")
        g_dTb1.Columns.Add(g_sColName(0), System.Type.GetType("System.String"))
        g_dTb1.Columns.Add(g_sColName(1), System.Type.GetType("System.Int32"))
        g_dTb1.Columns.Add(g_sColName(2), System.Type.GetType("System.Int32"))
        g_dTb1.Columns.Add(g_sColName(3), System.Type.GetType("System.DateTime"))

        g_dTb2 = g_dSetOrg.Tables.Add("Graph")
        g_dTb2.Columns.Add(g_sColName(0), System.Type.GetType("System.String"))
        g_dTb2.Columns.Add(g_sColName(1), System.Type.GetType("System.Int32"))
        g_dTb2.Columns.Add(g_sColName(2), System.Type.GetType("System.Int32"))
        g_dTb2.Columns.Add(g_sColName(3), System.Type.GetType("System.DateTime"))
        ' The loop yields 32 columns in each table, so column positions match g_sColName indexes 0
        ' to 31.
        For i As Integer = 4 To 31
            g_dTb1.Columns.Add(g_sColName(i), System.Type.GetType("System.String"))
            g_dTb2.Columns.Add(g_sColName(i), System.Type.GetType("System.String"))
        Next
        g_cResxMng.INIT()

    End Sub
#End Region

#Region "日本語・英語変更"
    ''' <summary>
    ''' Switches only after OK; the default button is Cancel. Afterwards the menu item for the
    ''' language now in use is disabled.
    ''' </summary>
    Private Sub JapaneseJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JapaneseJToolStripMenuItem.Click
        If (MessageBox.Show(rm.getString("T_LANGUAGE_CHG"), rm.getString("TAITL"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel) Then
            Exit Sub
        End If
        SetLanguageInf(LANG_JPN)
        JapaneseJToolStripMenuItem.Enabled = False
        EnglishEToolStripMenuItem.Enabled = True

    End Sub

    Private Sub EnglishEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishEToolStripMenuItem.Click
        If (MessageBox.Show(rm.getString("T_LANGUAGE_CHG"), rm.getString("TAITL"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel) Then
            Exit Sub
        End If
        SetLanguageInf(LANG_ENG)
        JapaneseJToolStripMenuItem.Enabled = True
        EnglishEToolStripMenuItem.Enabled = False
    End Sub

    Private Sub SetLanguageInf(ByVal Lang As Integer)
        '前データが更新されている可能性がある。
        Call MemoUpdateCheck()
        ' The language is stored and applied before the tables and form strings are rebuilt, so
        ' the rebuild uses the new language's resource strings.
        g_cInitData.Lang = Lang
        Call g_cInitData.SaveInit_Lang()
        Call g_cInitData.SetLanguage()
        Call gDataTableSetString()
        Call Me.Init_SetString()
        Call ClearFileDisp()
        gc_HtrFile.DictInit()
    End Sub

    ''' <summary>
    ''' Brings the list back to its first column while its rows are there, before they are dropped:
    ''' Mono counts hidden columns as scrolled past and would paint the next file's columns from the
    ''' old one on.
    ''' </summary>
    Private Sub ListToFirstColumn()
        ' With no current row, for example in an empty grid, there is nothing to scroll back.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The column is made visible first because DataGridView rejects a hidden cell as
        ' CurrentCell.
        DataGridView1.Columns(0).Visible = True
        DataGridView1.CurrentCell = DataGridView1.CurrentRow.Cells(0)
    End Sub

    'ファイル未選択の状態にする
    Private Sub ClearFileDisp()
        'フォームの情報を初期状態にする
        txt_Type.Text = ""
        txt_ChbName.Text = ""
        txt_Sampling.Text = ""
        txt_LogCnt.Text = ""
        txt_StartTime.Text = ""
        txt_EndTime.Text = ""
        txt_FileMemo.Text = ""
        ' Assigning Text marks the box as modified, so the flag is reset or MemoUpdateCheck would
        ' ask to save an empty memo.
        txt_FileMemo.Modified = False
        Me.DataGridView1.ColumnHeadersVisible = True


        'データーを消去する
        ListToFirstColumn()
        g_dTb1.Clear()
        g_dTb2.Clear()
        ' Only flags 5 to 28 are reset; the other entries of g_bColFlg keep their values.
        For i As Integer = 5 To 28
            g_bColFlg(i) = False
        Next
        ' A Nothing DataSource is the "no file loaded" state that MemoUpdateCheck checks for.
        Me.DataGridView1.DataSource = Nothing

        'カレントデータも初期化
        Dim sDateFrom As String = DateAdd(DateInterval.Second, 00, DateSerial(2007, 1, 1))
        Dim sDateTo As String = DateAdd(DateInterval.Second, 00, DateSerial(2007, 1, 1))
        g_dStartDateTimeInfo = DateTime.Parse(sDateFrom)
        g_dEndDateTimeInfo = DateTime.Parse(sDateTo)
        dtp_SearchDate_D.MinDate = CDate(g_dStartDateTimeInfo.ToString("yyyy/MM/dd"))
        dtp_SearchDate_D.MaxDate = CDate(g_dEndDateTimeInfo.ToString("yyyy/MM/dd"))

        dtp_SearchDate_D.Value = CDate(g_dStartDateTimeInfo.ToString("yyyy/MM/dd"))
        dtp_SearchDate_T.Value = g_dStartDateTimeInfo

        ' Graph, list and memo editing stay disabled until a file is loaded again.
        cmd_Graph.Enabled = False
        GrB_List.Enabled = False
        txt_FileMemo.Text = ""
        txt_StartTime.Text = ""
        txt_EndTime.Text = ""
        txt_FileMemo.ReadOnly = True
        txt_FileMemo.BackColor = System.Drawing.SystemColors.Control
        TSM_FILE_Memo_Save.Enabled = False
    End Sub
#End Region

#Region "データグリッド-　検索機能（リスト用）"
    ''' <summary>
    ''' Finds the first row at or after intStart (intOrder 0) or at or before it (intOrder 1) that
    ''' matches in column intCol, then makes it the current cell and scrolls it to the top. Column 3
    ''' needs an exact time match, column 30 any non-empty memo, and other columns a case-sensitive
    ''' prefix match. If nothing matches, a time search may reload data and a memo search jumps to
    ''' the nearest memo time.
    ''' </summary>
    Public Function SearchGridRowList(ByVal strSearch As String, ByVal intCol As Integer, Optional ByVal intStart As Integer = 0, Optional ByVal intOrder As Integer = 0) As Boolean
        '----------------------------------------------------------------------------
        ' 機能    簡易検索処理
        ' 返り値  True:該当行あり / False:該当行なし
        ' 機能説明 DataGridView列方法で検索をかけ該当行をハイライトする
        '
        ' 備考     検索対象列(index) 0:機番号, 1:キャラ1, 2:キャラ2, 3:記録日時, 30:メモ
        '----------------------------------------------------------------------------
        Dim bMacCheck As Boolean = False
        Dim i As Integer
        Dim iStart, iEnd As Integer

        'Returnする場合すべて "Exit Function" を使用してください
        SearchGridRowList = False

        '検索方向制御用変数設定(0:→方向, 1:←方向)
        If (intOrder = 0) Then
            ' iStart holds the loop's last index and iEnd its step, not a start and an end.
            iStart = Me.DataGridView1.Rows.Count - 1
            iEnd = 1
        Else
            iStart = 0
            iEnd = -1
        End If

        '行単位ループ
        For i = intStart To iStart Step iEnd
            If intCol = 3 Then
                ' 時刻検索の場合は完全一致
                Dim strDateCheck As DateTime = DateTime.Parse(strSearch)
                If DateTime.Compare(DateTime.Parse(Me.DataGridView1.Rows(i).Cells(intCol).Value), strDateCheck) = 0 Then
                    bMacCheck = True

                End If
            ElseIf intCol = 30 Then
                ' メモ検索の場合は空白でなければok
                If Me.DataGridView1.Rows(i).Cells(intCol).Value.ToString <> "" Then
                    bMacCheck = True
                End If

            ElseIf Regex.IsMatch(Me.DataGridView1.Rows(i).Cells(intCol).Value.ToString, "^" & Regex.Escape(strSearch)) Then
                ' 文字検索は前方一致
                bMacCheck = True
            End If

            If bMacCheck = True Then

                'スクロールフラグFalse
                bScroll = False

                '先頭にフォーカスを移動（描画を更新する為)
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(0).Cells(intCol)

                '末尾にフォーカスを移動（描画を更新する為)
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 1).Cells(intCol)

                'セルにフォーカスを移動
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(i).Cells(intCol)

                'セルのスクロール
                Me.DataGridView1.FirstDisplayedScrollingRowIndex = i
                SearchGridRowList = True
                Exit For

            End If
        Next

        If bMacCheck = False Then
            If intCol = 3 Then
                ' 時刻検索の場合、データ未取得であればデータを取得して検索する
                If seach_Data_Reload(strSearch) Then
                    SearchGridRowList = SearchGridRowList(strSearch, 3, 0, 0)
                End If
            ElseIf intCol = 30 Then
                ' メモ検索の場合、リストの前か後を検索する
                If g_arListMemo.Count = 0 Then Exit Function
                'メモがある場合は検索
                If intOrder = 0 Then
                    ' The reference row is one row back for a forward search and one row ahead for
                    ' a backward search, taken from g_dTb1 rather than from the grid.
                    intStart = intStart - 1
                Else
                    intStart = intStart + 1
                End If
                Dim intSetTime As DateTime = g_dTb1.Rows(intStart).ItemArray(3)
                Dim alMemoSort As New ArrayList
                Dim intSetToolTime As DateTime
                For i = 0 To g_arListMemo.Count - 1
                    ' The first 19 characters are the timestamp written by MemoSave, which is a
                    ' 10-character date plus " HH:mm:ss".
                    intSetToolTime = CDate(g_arListMemo(i).Substring(0, 19))
                    ' Only memo times strictly after (forward) or strictly before (backward) the
                    ' reference time are kept. For example, with memos at 10:00, 12:00 and 14:00
                    ' and a reference time of 11:00, forward picks 12:00 and backward picks 10:00.
                    If (intOrder = 0 AndAlso DateTime.Compare(intSetTime, intSetToolTime) < 0) OrElse (intOrder = 1 AndAlso DateTime.Compare(intSetTime, intSetToolTime) > 0) Then
                        alMemoSort.Add(intSetToolTime)
                    End If
                Next

                If alMemoSort.Count <> 0 Then
                    alMemoSort.Sort()
                    Dim SearchTime As String
                    If (intOrder = 0) Then
                        SearchTime = alMemoSort(0).ToString
                    Else
                        SearchTime = alMemoSort(alMemoSort.Count - 1).ToString
                    End If
                    ' The chosen time is turned back into text and searched in column 3, which can
                    ' in turn reload data.
                    SearchGridRowList = SearchGridRowList(SearchTime, 3, 0, 0)
                End If
            End If
        End If
    End Function
#End Region

#Region "データグリッド-　検索機能（グラフ用）"
    ''' <summary>
    ''' Returns in strIntendDate the column 3 text of the first row, in grid order, strictly later
    ''' (intOrder 0) or strictly earlier (intOrder 1) than dSearchDate. For intCol 30 the row must
    ''' also have a non-empty memo. The selection is never moved, and the result is the nearest time
    ''' only if the rows are in time order.
    ''' </summary>
    Public Function SearchGridRowGraph(ByVal dSearchDate As Date, ByRef strIntendDate As String, ByVal intCol As Integer, Optional ByVal intOrder As Integer = 0) As Boolean
        '----------------------------------------------------------------------------
        ' 機能    簡易検索処理
        ' 返り値  True:該当行あり / False:該当行なし
        ' 機能説明 DataGridViewの記録日時で検索をかけ該当行の記録日時を返す
        '
        ' 備考     検索対象列(index) 0:機番号, 1:キャラ1, 2:キャラ2, 3:記録日時, 30:メモ
        '----------------------------------------------------------------------------
        Dim bMacCheck As Boolean = False
        Dim i As Integer
        Dim iStart, iEnd, iStep As Integer
        'Returnする場合すべて "Exit Function" を使用してください
        SearchGridRowGraph = False
        Dim dPrev As Date
        Dim bDatePrey As Boolean

        '検索方向制御用変数設定(0:→方向, 1:←方向)
        If (intOrder = 0) Then
            iStart = 0
            ' With an empty grid, both loop directions run zero times and the result is False.
            iEnd = Me.DataGridView1.Rows.Count - 1
            iStep = 1
        Else
            iStart = Me.DataGridView1.Rows.Count - 1
            iEnd = 0
            iStep = -1
        End If

        '行単位ループ
        For i = iStart To iEnd Step iStep
            bDatePrey = False
            dPrev = DateTime.Parse(Me.DataGridView1.Rows(i).Cells(3).Value)
            ' 検索日時より後（←方向は前）の行が対象
            If (intOrder = 0) Then
                If DateTime.Compare(dPrev, dSearchDate) > 0 Then
                    bDatePrey = True
                End If
            Else
                If DateTime.Compare(dPrev, dSearchDate) < 0 Then bDatePrey = True
            End If
            If bDatePrey = True Then
                ' メモ検索の場合は空白でなければok
                If intCol = 30 Then
                    If Me.DataGridView1.Rows(i).Cells(intCol).Value.ToString <> "" Then
                        bMacCheck = True
                    End If
                Else
                    bMacCheck = True
                End If
            End If

            If bMacCheck = True Then
                strIntendDate = Me.DataGridView1.Rows(i).Cells(3).Value.ToString
                SearchGridRowGraph = True
                Exit For
            End If
        Next
    End Function
#End Region

#Region "CSたログの時刻をデータにセット"
    ''' <summary>
    ''' Places the graph cursor at strSearchDate, scrolling the graph start g_dGraFrom when the time
    ''' falls outside the drawn width. It then syncs the start-time pickers and redraws through
    ''' GraphMove.
    ''' </summary>
    Public Sub SetDataLabel(ByVal strSearchDate As String)
        Dim fTop As Single
        Dim fBottom As Single
        Dim fLeft As Single
        Dim fRight As Single
        Dim fWidth As Single
        Dim fHeight As Single
        getGraphViewAreaValue(fTop, fBottom, fLeft, fRight, fWidth, fHeight)

        Dim lDiffToNow As Long

        ' Both times are measured in seconds from the same fixed reference point, so only their
        ' difference matters.
        lDiffToNow = DateDiff(DateInterval.Second, CDate(DateSerial(2007, 1, 1)), g_dGraFrom)
        ' Pixel offset of strSearchDate from the graph start: seconds since g_dGraFrom divided by
        ' seconds per pixel (g_dGraHour * 3600 / fWidth). With 1 hour over 720 px that is 5 s per
        ' pixel, so a time 600 s after g_dGraFrom lands at point 120. The result is rounded into
        ' an Integer.
        Dim iNewCPoint As Integer = (DateDiff(DateInterval.Second, CDate(DateSerial(2007, 1, 1)), DateTime.Parse(strSearchDate)) - lDiffToNow) / (g_dGraHour * (3600 / fWidth))
        Dim bStartChk As Boolean = False
        Dim dwButtonReturn As Windows.Forms.DialogResult
        Dim iNewCPlus As Integer
        Dim dNewStartDate As Date
        ' Scrolls by whole half-widths so the point lands in the middle half. With a width of 720
        ' px, 1 hour and a point of 1000, iNewCPlus is 640/360, rounded to 2. The start moves
        ' forward 1 hour and the point becomes 280. A point of -100 gives -1, a start 0.5 hour
        ' earlier and a point of 260.
        If iNewCPoint > fWidth OrElse iNewCPoint < 0 Then
            iNewCPlus = (iNewCPoint - (fWidth / 2)) / (fWidth / 2)
            dNewStartDate = g_dGraFrom.AddHours(g_dGraHour * 0.5 * iNewCPlus)
            iNewCPoint = iNewCPoint - ((fWidth / 2) * iNewCPlus)
            bStartChk = True
        End If
        If bStartChk Then
            ' A confirmation is needed only when a pattern is shown in Edit mode; Cancel leaves
            ' the graph, cursor and pickers unchanged.
            If g_RCType = enmPtnNo.None OrElse g_RCDispKind <> enmRCDispKind.Edit Then

            Else
                ' スクロールボタンを押すと、条件表示が消えます。よろしいですか？
                dwButtonReturn = MessageBox.Show(rm.getString("T_EDIT_CLEAR"), rm.getString("TAITL"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If (dwButtonReturn = Windows.Forms.DialogResult.Cancel) Then
                    Exit Sub
                End If
            End If

        End If

        If bStartChk Then g_dGraFrom = dNewStartDate
        g_pGraNow.X = iNewCPoint + fLeft
        g_pGraNow.Y = 0
        ' The pickers show the new start, clamped into the loaded file's time range.
        If (DateTime.Compare(g_dStartDateTimeInfo, g_dGraFrom) <= 0) AndAlso (DateTime.Compare(g_dGraFrom, g_dEndDateTimeInfo) <= 0) Then
            dtp_SetStartTime_D.Value = g_dGraFrom.ToString("yyyy/MM/dd")
            dtp_SetStartTime_T.Value = g_dGraFrom
        ElseIf (DateTime.Compare(g_dStartDateTimeInfo, g_dGraFrom) > 0) Then
            dtp_SetStartTime_D.Value = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
            dtp_SetStartTime_T.Value = g_dStartDateTimeInfo
        Else
            dtp_SetStartTime_D.Value = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
            dtp_SetStartTime_T.Value = g_dEndDateTimeInfo
        End If
        ' After a scroll, GraphMove receives 0 instead of the current display kind.
        If bStartChk = False Then
            GraphMove(strSearchDate, g_RCDispKind)
        Else
            GraphMove(strSearchDate, 0)
        End If
    End Sub
#End Region

End Class
