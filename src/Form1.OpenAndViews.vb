' Opens a log file, loads its rows into the table shown by DataGridView1, and switches the form
' between list view and graph view. TSM_FILE_Open_Click saves a pending memo, asks for a file and
' passes its path to OpenLogFile. OpenLogFile records the path and folder in shared settings,
' clears the file information boxes and calls SelectData2. SelectData2 picks a loader by
' extension, then sets the title, the date picker ranges, a graph span from the log's length and
' the list columns. DISP_Graph toggles between the views through the same shared globals, with
' InitListDisp and InitGraphDisp resetting the controls each view expects.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub TSM_FILE_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSM_FILE_Open.Click
        Dim strTitle As String = rm.getString("M_CHB_SEL") '# "ﾃﾞｰﾀﾌｧｲﾙの選択"
        Dim strFilter As String
        ' The filter offers .clg files first, then all files, with the label text taken from the
        ' resource manager.
        strFilter = rm.getString("E_CHB_LOG") & "(*" & ".clg" & ")|*" & ".clg" & "|" & "All Files(*.*)|*.*"

        Try
            'MEMO表示の場合、ファイル保存する
            MemoUpdateCheck()
            With OpenFileDialog1
                ' The name is cleared so the dialog does not propose the previous file, and it
                ' starts in the last folder used.
                .FileName = ""
                .InitialDirectory = g_cInitData.SaveDir
                .Title = strTitle
                .Filter = strFilter
                If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                    OpenLogFile(OpenFileDialog1.FileName)

                End If
            End With

        Catch ex As Exception
            ' Errors from the memo check, the dialog or the load are shown here instead of ending
            ' the handler.
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub

    'ログファイルを開く（ファイルを開く、ドロップ）
    Private Sub OpenLogFile(ByVal strFileName As String)
        'ファイル名を取得
        g_strFullName = strFileName
        Dim dirName As String = Path.GetFileName(strFileName)
        ' The save folder follows the opened file so the next dialog starts there, and the camera
        ' folder is set to that same folder.
        If (g_cInitData.SaveDir <> Path.GetDirectoryName(g_strFullName)) Then
            g_cInitData.SaveDir = Path.GetDirectoryName(g_strFullName)
        End If
        g_cInitData.CameraDir = g_cInitData.SaveDir

        'テキストを初期化
        Me.txt_Type.Text() = ""
        Me.txt_ChbName.Text() = ""
        Me.txt_Sampling.Text() = ""
        Me.txt_LogCnt.Text() = ""
        Me.txt_StartTime.Text() = ""
        Me.txt_EndTime.Text() = ""
        Me.txt_FileMemo.Text() = ""
        ' Modified is reset so the emptied memo counts as unedited text.
        Me.txt_FileMemo.Modified = False

        ' The result is not used here, because the title and the enabled controls already show
        ' whether the load succeeded.
        SelectData2()
    End Sub

    ''' <summary>
    ''' Loads g_strFullName and refreshes every view that depends on it, returning True only when a
    ''' loader reports success. The wait window stays up until the final Hide, which runs whether or
    ''' not an exception was caught.
    ''' </summary>
    Private Function SelectData2() As Boolean

        Dim ii As Integer

        Try
            ' Form2 serves only as a wait message with its bar hidden, and DoEvents lets it paint
            ' before the blocking load.
            Form2.ProgressBar1.Value = 0
            Form2.ProgressBar1.Visible = False
            Form2.Show()
            Form2.Label1.Text = rm.getString("M_READ") & vbCrLf & rm.getString("M_STOP")
            Application.DoEvents()
            DataGridView1.ColumnHeadersVisible = True

            ListToFirstColumn()
            g_dTb1.Clear()

            'ｶﾗﾑ情報の初期化
            For ii = 5 To 28
                g_bColFlg(ii) = False
            Next

            DataGridView1.DataSource = Nothing
            ' Both strings start at 1 Jan 2007, midnight. The CSV branch replaces them only on
            ' success, and DateTime.Parse below reads whatever they hold.
            Dim st_date As String = DateAdd(DateInterval.Second, 0, DateSerial(2007, 1, 1))
            Dim en_date As String = DateAdd(DateInterval.Second, 0, DateSerial(2007, 1, 1))

            ' The extension is compared with G_sCSV_Log without regard to case, and any other
            ' extension, .clg included, goes to Data_load.
            If String.Compare(Path.GetExtension(g_strFullName), G_sCSV_Log, True) = 0 Then
                Dim cCSV As New clsCSVDataLoad
                cCSV.SettingDatas = New clsCSVDataLoad.SettingData With {.Form1 = Me, .StrFileName = g_strFullName}
                ' A failed load, told by a message or by an error as Data_load does, leaves no rows,
                ' as a bad .clg does.
                Try
                    SelectData2 = cCSV.Load_CSV()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "ERROR")
                End Try
                ' On failure, rows the CSV load may have added are cleared, so the grid ends up
                ' empty.
                If SelectData2 Then st_date = cCSV.SettingDatas.strStartDateTimeInfo : en_date = cCSV.SettingDatas.strEndDateTimeInfo Else g_dTb1.Clear()
            Else
                SelectData2 = Data_load(st_date, en_date)
            End If
            If SelectData2 Then
                Me.Text = rm.getString("TAITL") & " - " & Path.GetFileName(g_strFullName).Trim()
            Else
                Me.Text = rm.getString("TAITL")
            End If

            g_dStartDateTimeInfo = DateTime.Parse(st_date)
            g_dEndDateTimeInfo = DateTime.Parse(en_date)
            '開始日付の大きいほうを取得
            If DateTime.Compare(g_dStartDateTimeInfo, dtp_SearchDate_D.MinDate) > 0 AndAlso _
                       DateTime.Compare(g_dStartDateTimeInfo, dtp_SearchDate_D.MaxDate) > 0 Then
                dtp_SearchDate_D.MaxDate = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SearchDate_D.MinDate = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")

                ' The same ordering is applied to the start-time picker: if the new end falls
                ' below its current MinDate, Min is lowered first. Otherwise Max is raised first.
                If DateTime.Compare(g_dEndDateTimeInfo.ToString("yyyy/MM/dd"), dtp_SetStartTime_D.MinDate) < 0 Then
                    dtp_SetStartTime_D.MinDate = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
                    dtp_SetStartTime_D.MaxDate = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
                Else
                    dtp_SetStartTime_D.MaxDate = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
                    dtp_SetStartTime_D.MinDate = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
                End If
            Else
                ' Here the new start is not after the current MaxDate, so setting Min first cannot
                ' pass the old Max.
                dtp_SearchDate_D.MinDate = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SearchDate_D.MaxDate = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SetStartTime_D.MinDate = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SetStartTime_D.MaxDate = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
            End If
            ' Each date box gets only the date part, while each time box gets the full start time.
            dtp_SearchDate_D.Value = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
            dtp_SearchDate_T.Value = g_dStartDateTimeInfo
            dtp_SetStartTime_D.Value = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
            dtp_SetStartTime_T.Value = g_dStartDateTimeInfo
            ' Picks the smallest span among 1, 3, 6, 12, 24, 72 and 144 hours that exceeds the
            ' log's length in whole hours, or else 288, together with the matching combo index.
            ' For example, a 30-hour log falls in 24 to 72, giving index 5 and 72 hours.
            Dim l_nCompara2 As Long = DateDiff(DateInterval.Hour, g_dStartDateTimeInfo, g_dEndDateTimeInfo)
            If l_nCompara2 < 1 Then
                cmb_Graph_Days.SelectedIndex = 0
                g_dGraHour = 1
            ElseIf 1 <= l_nCompara2 AndAlso l_nCompara2 < 3 Then
                cmb_Graph_Days.SelectedIndex = 1
                g_dGraHour = 3
            ElseIf 3 <= l_nCompara2 AndAlso l_nCompara2 < 6 Then
                cmb_Graph_Days.SelectedIndex = 2
                g_dGraHour = 6
            ElseIf 6 <= l_nCompara2 AndAlso l_nCompara2 < 12 Then
                cmb_Graph_Days.SelectedIndex = 3
                g_dGraHour = 12
            ElseIf 12 <= l_nCompara2 AndAlso l_nCompara2 < 24 Then
                cmb_Graph_Days.SelectedIndex = 4
                g_dGraHour = 24
            ElseIf 24 <= l_nCompara2 AndAlso l_nCompara2 < 72 Then
                cmb_Graph_Days.SelectedIndex = 5
                g_dGraHour = 72
            ElseIf 72 <= l_nCompara2 AndAlso l_nCompara2 < 144 Then
                cmb_Graph_Days.SelectedIndex = 6
                g_dGraHour = 144
            Else
                cmb_Graph_Days.SelectedIndex = 7
                g_dGraHour = 288
            End If

            'ファイル情報の表示
            InitListDisp()

            DataGridView1.Enabled = True
            ' The row count of the bound "Test" table decides whether the graph button, list group
            ' and memo editing are enabled.
            DataGridView1.DataSource = g_dSetOrg.Tables("Test")
            Dim myDataView As DataView = New DataView(DataGridView1.DataSource)
            If myDataView.Count > 0 Then
                cmd_Graph.Enabled = True
                GrB_List.Enabled = True
                Me.txt_FileMemo.ReadOnly = False
                Me.txt_FileMemo.BackColor = System.Drawing.SystemColors.Window
                Me.TSM_FILE_Memo_Save.Enabled = True
                InitGraphDisp(st_date)
                ' Freezing column 4 keeps it and the columns to its left in place during
                ' horizontal scrolling.
                DataGridView1.Columns(4).Frozen = True
            Else
                ' An empty result clears the memo and times and locks the memo against editing and
                ' saving.
                cmd_Graph.Enabled = False
                GrB_List.Enabled = False
                Me.txt_FileMemo.Text() = ""
                Me.txt_FileMemo.Modified = False
                Me.txt_StartTime.Text() = ""
                Me.txt_EndTime.Text() = ""
                Me.txt_FileMemo.ReadOnly = True
                Me.txt_FileMemo.BackColor = System.Drawing.SystemColors.Control
                Me.TSM_FILE_Memo_Save.Enabled = False
            End If
            SetListName()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

        ' Hide sits after the Catch, so the wait window closes even after an error.
        Form2.Hide()

    End Function

    'グラフ/リスト表示
    Private Sub DISP_Graph(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Graph.Click, cmd_List.Click
        ' Handles both buttons and acts on the current view rather than on the button clicked:
        ' from graph view it returns to the list, and otherwise it opens the graph.
        Dim tmpDatime As DateTime
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            If GrB_Graph.Visible Then
                ' Without a time label, the time comes from GetNowData at the cursor's X. It is
                ' formatted like column 3 in SetListName, so the grid search can match it.
                If lab_DateTime.Text.Trim = "" Then
                    tmpDatime = GetNowData(g_pGraNow.X)
                Else
                    tmpDatime = DateTime.Parse(lab_DateTime.Text)
                End If
                SearchGridRowList(tmpDatime.ToString(g_cInitData.DateFormatString & " HH:mm:ss"), 3, 0, 0)
                InitListDisp()
                ' When the graph is zoomed, the values saved in g_ExpData(0) are copied back into
                ' the graph globals and the cursor X.
                If g_bGraNowExp Then
                    With g_ExpData(0)
                        g_dGraTempMin = .dblTempMin
                        g_dGraTempMax = .dblTempMax
                        g_dGraHumiMin = .dblHumiMin
                        g_dGraHumiMax = .dblHumiMax
                        g_dGraPresMax = .dblPresMax
                        g_dGraPresMin = .dblPresMin
                        g_dGraHour = .dblHour
                        g_dGraFrom = .datFromDate
                        g_pGraNow.X = .intNowX
                    End With
                End If
            Else
                ' The language menu stays disabled while the graph is shown, and InitListDisp
                ' enables it again.
                LanguageLToolStripMenuItem.Enabled = False
                MemoUpdateCheck()

                Me.Refresh()
                TSM_Init.Enabled = True
                TSM_Disp.Enabled = True
                TSM_FILE_Open.Enabled = False
                TSM_FILE_Memo_Save.Enabled = False
                TSM_FILE_CSV.Enabled = False
                cmd_Graph.Enabled = False
                cmd_List.Enabled = True
                cmd_Print.Enabled = True
                cmd_Graph.Image = bmpGraphSelect
                cmd_List.Image = bmpList
                CHK_Exp.Enabled = True
                cmd_Undo.Enabled = False
                GrB_Init.Enabled = True
                GrB_Select_G.Enabled = True
                cmd_RCEdit.Enabled = True
                cmd_RCEditClear.Enabled = True
                g_pGraNow.X = 50
                g_pGraNow.Y = 0
                CHK_Exp.Checked = False
                g_bGraNowExp = False
                g_ExpCnt = 0
                cmd_Undo.Text = rm.getString("RESET_ZOOM")   '"ズーム解除"

                ' The graph start is taken from column 3 of the current row. Having no current row
                ' throws, which the Catch below reports.
                g_dGraFrom = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(3).Value
                dtp_SetStartTime_D.Value = g_dGraFrom.ToString("yyyy/MM/dd")
                dtp_SetStartTime_T.Value = g_dGraFrom

                ' ChangeDispGraph runs only after g_dGraFrom and the start pickers are set.
                ChangeDispGraph()

                GrB_Graph.Visible = True
                GrB_List.Visible = False
                ' The RC panel and the wider form appear only when an R/C pattern is selected.
                If g_RCType <> enmPtnNo.None Then
                    ' The form is widened to 1020 and the graph group to 1006, 14 narrower.
                    ' InitListDisp restores 800 and 786.
                    Me.Width = 1020
                    GrB_Graph.Width = 1006
                    GrB_RC.Visible = True
                Else
                    GrB_RC.Visible = False
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns fixed margins of 30, 60, 50 and 100 plus the drawable size. With pic_Graph at 800 by
    ''' 400, the height is 310 and the width is 650 in either branch.
    ''' </summary>
    Public Sub getGraphViewAreaValue(ByRef topMargin As Single, _
                                ByRef bottomMargin As Single, _
                                ByRef leftMargin As Single, _
                                ByRef rightMargin As Single, _
                                ByRef widthValue As Single, _
                                ByRef heightValue As Single)
        Dim colValue As Single
        topMargin = 30
        bottomMargin = 60
        leftMargin = 50
        rightMargin = 100
        heightValue = pic_Graph.Height - (topMargin + bottomMargin)
        'グラフ表示残りのサイズ
        colValue = 0
        If g_bColFlg(27) = True OrElse g_bColFlg(28) = True Then
            colValue = leftMargin * 3
        Else
            colValue = leftMargin + rightMargin
        End If
        widthValue = pic_Graph.Width - colValue
    End Sub

    'リスト表示の初期化
    Private Sub InitListDisp()
        LanguageLToolStripMenuItem.Enabled = True
        TSM_Init.Enabled = False
        TSM_Disp.Enabled = False
        GrB_Graph.Visible = False
        GrB_List.Visible = True
        ' Narrows the form back to its list width, reversing the widening DISP_Graph applies for
        ' the RC panel.
        Me.Width = 800
        GrB_Graph.Width = 786
        TSM_FILE_Open.Enabled = True
        TSM_FILE_Memo_Save.Enabled = True
        TSM_FILE_CSV.Enabled = True
        cmd_Graph.Enabled = True
        cmd_List.Enabled = False
        cmd_Print.Enabled = False
        cmd_Graph.Image = bmpGraph
        cmd_List.Image = bmpListSelect
    End Sub

    'グラフ表示の初期化（ズーム解除、次のGraphMoveでデータを読み直す）
    Private Sub InitGraphDisp(ByVal startDate As Date)
        ' Only the humidity range is reloaded from its boxes, and the temperature and pressure
        ' limits keep their current values.
        g_dGraFrom = startDate
        g_ExpCnt = 0
        CHK_Exp.Checked = False
        cmd_Undo.Enabled = False
        g_bGraNowExp = False
        g_pGraNow.X = 50
        g_pGraNow.Y = 0
        g_dGraHour_old = 0
        g_dGraHumiMin = Convert.ToDouble(nup_Graph_Humi_Min.Value)
        g_dGraHumiMax = Convert.ToDouble(nup_Graph_Humi_Max.Value)
    End Sub

    'リストの列名と表示列の設定
    Private Sub SetListName()
        For i As Integer = 5 To 28
            ' Pressure columns without a name of their own take the log's unit, which
            ' PresUnitViewSetting set in g_cResxMng.
            If i >= 27 AndAlso g_cListName.LineName(i) = "" Then
                DataGridView1.Columns(i).HeaderText = g_cResxMng.strGetCOL(i)
            Else
                DataGridView1.Columns(i).HeaderText = g_cListName.GetListNameCOL(i)
            End If
        Next
        For i As Integer = 0 To DataGridView1.Columns.Count - 1
            ' Visibility comes from g_bColFlg for every grid column, so the flag array must cover
            ' each column index.
            DataGridView1.Columns(i).Visible = g_bColFlg(i)
        Next
        ' The time in the date format of the settings, as the header boxes show it, and in full.
        DataGridView1.Columns(3).DefaultCellStyle.Format = g_cInitData.DateFormatString & " HH:mm:ss"
        ' The column is resized after the format changes so the full date and time fit.
        DataGridView1.AutoResizeColumn(3)
    End Sub
End Class
