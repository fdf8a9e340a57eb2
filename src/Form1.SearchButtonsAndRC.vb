' Connects the form's search buttons, memo box and right-click R/C menu to grid searches and graph
' redraws, and provides the helpers that draw R/C boxes and status colour bands. Memo text lives
' in two places: the g_arListMemo list of "date,comment" entries and column 30 of DataGridView1,
' and SetGridRowComment updates both. R/C menu clicks set g_RCType through ChangeDispRCPtn, which
' then resizes the layout in ChangeDispGraph and redraws through GraphMove. GetStateInf is written
' to be called for row indexes 0, 1, 2 and so on in order, since it reads the previous point and
' closes ranges at the first and last rows; DrawStateInf then paints the ranges it collected. The
' search and memo handlers swallow every exception, so a failed parse or a missing current row
' does nothing.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "全データ検索画面"
#Region "全データ検索画面からの実行"
    ''' <summary>
    ''' Returns True only when at least one grid row's column 3 date equals strSearchDate. The list
    ''' is matched by text prefix, but the grid is matched by parsed DateTime down to the second,
    ''' and every matching row is changed, not only the first. The list is updated before any
    ''' parsing happens. If strSearchDate or a row's column 3 value cannot be parsed, the exception
    ''' reaches the caller with the list already changed.
    ''' </summary>
    Public Function SetGridRowComment(ByVal strSearchDate As String, ByVal strComment As String) As Boolean
        Dim intCnt As Integer
        Dim bolUpdate As Boolean = False
        Dim bolFindMemoList As Boolean = False
        ' Only the first entry that begins with the date is replaced. If none matches, a new
        ' entry is appended.
        For intCnt = 0 To g_arListMemo.Count - 1
            ' IndexOf returning 0 means the entry's text begins with the date text. For example,
            ' an entry "D,old" becomes "D,new" when D is passed with the comment "new".
            If g_arListMemo(intCnt).ToString().IndexOf(strSearchDate) = 0 Then
                g_arListMemo(intCnt) = strSearchDate + "," + strComment
                bolFindMemoList = True
                Exit For
            End If
        Next

        'Listに存在しない場合は、Listに追加する
        If Not bolFindMemoList Then
            g_arListMemo.Add(strSearchDate + "," + strComment)
        End If
        Dim searchDate As DateTime
        'メモ欄の編集箇所（全データ検索で編集した場合、ステータス編集でメモが消えてしまう不具合の対処）
        For intCnt = 0 To DataGridView1.Rows.Count - 1
            ' This throws FormatException when strSearchDate is not a date. It is re-parsed on
            ' every pass, but the value never changes inside the loop.
            searchDate = System.DateTime.Parse(strSearchDate)
            If System.DateTime.Parse(DataGridView1.Rows.Item(intCnt).Cells(3).Value) = searchDate Then
                DataGridView1.Rows.Item(intCnt).Cells(30).Value = strComment
                bolUpdate = True
            End If
        Next

        Return bolUpdate
    End Function

    Private Sub cmd_AlarmBef_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_AlarmBef_L.Click
        Try
            ' The previous-row buttons start one row above the current row and pass 1 as the last
            ' argument, while the next-row buttons start one row below and pass 0. Column 4 is
            ' searched for the text returned for STAT_ALARM. If there is no current row,
            ' CurrentRow is Nothing and the resulting exception is swallowed.
            SearchGridRowList(rm.getString("STAT_ALARM"), 4, DataGridView1.CurrentRow.Index - 1, 1)
        Catch err As Exception
        End Try
    End Sub

    Private Sub cmd_AlarmNext_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_AlarmNext_L.Click
        Try
            SearchGridRowList(rm.getString("STAT_ALARM"), 4, DataGridView1.CurrentRow.Index + 1, 0)
        Catch err As Exception
        End Try
    End Sub

    Private Sub cmd_ComBef_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ComBef_L.Click
        Try
            ' An empty search text is passed against column 30, the same column SetGridRowComment
            ' writes memo text into.
            SearchGridRowList("", 30, DataGridView1.CurrentRow.Index - 1, 1)
        Catch err As Exception
        End Try
    End Sub

    Private Sub cmd_ComNext_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ComNext_L.Click
        Try
            SearchGridRowList("", 30, DataGridView1.CurrentRow.Index + 1, 0)
        Catch err As Exception
        End Try
    End Sub

    Private Sub cmd_Search_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Search_L.Click
        Try
            ' Combines the date picker and the time picker into one "date time" string to the
            ' second, then searches column 3 forward from row 0. In a custom format, "/" is
            ' replaced by the current culture's date separator.
            Dim sDate As String = dtp_SearchDate_D.Value.ToString("yyyy/MM/dd") + " " + dtp_SearchDate_T.Value.ToString("HH:mm:ss")
            SearchGridRowList(sDate, 3, 0, 0)
        Catch err As Exception
        End Try
    End Sub
#End Region

#Region "コントロールパネルからの実行"
    Private Sub cmd_DataBef_G_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_DataBef_G.Click
        Try
            Dim datSearch As DateTime
            Dim strCallNewNowLine As String
            ' With no selected time shown in the label, the time under the graph cursor's X
            ' position is used instead. Label text that does not parse throws, and the click is
            ' ignored.
            If lab_DateTime.Text.Trim = "" Then
                datSearch = GetNowData(g_pGraNow.X)
            Else
                datSearch = DateTime.Parse(lab_DateTime.Text)
            End If

            strCallNewNowLine = ""
            ' strCallNewNowLine goes in empty, and it reaches SetDataLabel only when the search
            ' reports success. Column 3 with direction 1 steps to the previous data row, while the
            ' Next handler passes 0.
            If SearchGridRowGraph(datSearch, strCallNewNowLine, 3, 1) Then
                SetDataLabel(strCallNewNowLine)
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub cmd_DataNext_G_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_DataNext_G.Click
        Try
            Dim datSearch As DateTime
            Dim strCallNewNowLine As String
            If lab_DateTime.Text.Trim() = "" Then
                datSearch = GetNowData(g_pGraNow.X)
            Else
                datSearch = DateTime.Parse(lab_DateTime.Text)
            End If
            strCallNewNowLine = ""
            If SearchGridRowGraph(datSearch, strCallNewNowLine, 3, 0) Then
                Call SetDataLabel(strCallNewNowLine)
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub cmd_ComBef_G_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ComBef_G.Click
        Try
            Dim datSearch As DateTime
            Dim strCallNewNowLine As String
            If lab_DateTime.Text.Trim() = "" Then
                datSearch = GetNowData(g_pGraNow.X)
            Else
                datSearch = DateTime.Parse(lab_DateTime.Text)
            End If
            strCallNewNowLine = ""
            ' The same flow as the data buttons, but it searches column 30, the memo column,
            ' instead of column 3.
            If SearchGridRowGraph(datSearch, strCallNewNowLine, 30, 1) Then
                SetDataLabel(strCallNewNowLine)
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub cmd_ComNext_G_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ComNext_G.Click
        Try
            Dim datSearch As DateTime
            Dim strCallNewNowLine As String
            If lab_DateTime.Text.Trim() = "" Then
                datSearch = GetNowData(g_pGraNow.X)
            Else
                datSearch = DateTime.Parse(lab_DateTime.Text)
            End If
            strCallNewNowLine = ""
            If SearchGridRowGraph(datSearch, strCallNewNowLine, 30, 0) Then
                Call SetDataLabel(strCallNewNowLine)
            End If
        Catch err As Exception
        End Try
    End Sub
#End Region
#End Region

    Private Sub pic_State_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_State.MouseUp
        '長時間停止ラベルのR/Cグラフに対する位置がずれる不具合の対処（縦の範囲40付近を選択すると、R/Cグラフの線上に移動し、R/C表示ができるようにする）
        g_pGraNow.X = e.X + 50
        ' The +50 mirrors the 50-pixel left offset that DrawStateInf subtracts when painting
        ' status bands. Y is fixed at 30, so only the horizontal position of the click matters.
        g_pGraNow.Y = 30
        GraphMove("", g_RCDispKind)
    End Sub

    Private Sub txt_Memo_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Memo.Validated
        Try
            ' Modified is set only by user edits, so moving focus in and out without typing leaves
            ' the memo untouched.
            If txt_Memo.Modified Then
                Dim datSelect As DateTime
                If lab_DateTime.Text.Trim() = "" Then
                    datSelect = GetNowData(g_pGraNow.X)
                Else
                    datSelect = DateTime.Parse(lab_DateTime.Text)
                End If

                ' The formatted text is parsed again by DateTime.Parse inside SetGridRowComment,
                ' so DateFormatString must give text that Parse accepts in the current culture.
                ' The Boolean result is ignored.
                SetGridRowComment(datSelect.ToString(g_cInitData.DateFormatString + " HH:mm:ss"), txt_Memo.Text.Trim()) 'R/Cスタートタイムと被っているため、DBにないのは、秒までの粒度なため一致しないため。
                ' This line is reached only if SetGridRowComment did not throw. After a failure
                ' Modified stays True, so the next validation tries again.
                txt_Memo.Modified = False
            End If
        Catch err As Exception
        End Try
    End Sub

#Region "右クリックR/C表示"


    Private Sub TSM_Disp_ClearRC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Disp_ClearRC.Click

        ' Clearing is skipped when no pattern is active. Passing None unchecks every pattern item.
        If g_RCType <> enmPtnNo.None Then
            ChangeDispRCPtn(TSM_Disp_ClearRC, enmPtnNo.None)
        End If
    End Sub

    Private Sub TSM_Disp_RC_PtnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Disp_RC_PtnNone.Click
        ' The PtnNone item selects the Auto pattern, not None.
        ChangeDispRCPtn(TSM_Disp_RC_PtnNone, enmPtnNo.Auto)
    End Sub

    Private Sub TSM_Disp_RC_Ptn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Disp_RC_Ptn1.Click
        ChangeDispRCPtn(TSM_Disp_RC_Ptn1, enmPtnNo.Ptn1)
    End Sub

    Private Sub TSM_Disp_RC_Ptn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Disp_RC_Ptn2.Click
        ChangeDispRCPtn(TSM_Disp_RC_Ptn2, enmPtnNo.Ptn2)
    End Sub

    Private Sub TSM_Disp_RC_Ptn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Disp_RC_Ptn3.Click
        ChangeDispRCPtn(TSM_Disp_RC_Ptn3, enmPtnNo.Ptn3)
    End Sub

    Private Sub TSM_Disp_RC_Ptn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Disp_RC_Ptn4.Click
        ChangeDispRCPtn(TSM_Disp_RC_Ptn4, enmPtnNo.Ptn4)
    End Sub

    Private Sub TSM_Disp_RC_Ptn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Disp_RC_Ptn5.Click
        ChangeDispRCPtn(TSM_Disp_RC_Ptn5, enmPtnNo.Ptn5)
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：R/CのPtn No. を設定する
    '　引数：
    '　戻値：
    '　備考：
    '-------------------------------------------------------------------------------
    Private Sub ChangeDispRCPtn(ByVal objMenu As ToolStripMenuItem, ByVal RCType As enmPtnNo)
        Dim bolFlg As Boolean

        ' Without R/C display settings, nothing changes except the error message.
        If g_cInitData.RCDisp Is Nothing Then
            MessageBox.Show(rm.getString("RC_DISP_ERR2"), "ERROR")
            Return
        End If

        ' The item's state must be read before the items are unchecked below. Reading it
        ' afterwards would always give True, and clicking a checked item could no longer switch it
        ' off. Clicking a checked item therefore sets g_RCType to None, and clicking an unchecked
        ' one selects its pattern.
        bolFlg = Not objMenu.Checked

        TSM_Disp_RC_PtnNone.Checked = False
        TSM_Disp_RC_Ptn1.Checked = False
        TSM_Disp_RC_Ptn2.Checked = False
        TSM_Disp_RC_Ptn3.Checked = False
        TSM_Disp_RC_Ptn4.Checked = False
        TSM_Disp_RC_Ptn5.Checked = False

        ' For None, every item is left unchecked and objMenu is not touched.
        If RCType <> enmPtnNo.None Then    '無し以外
            If bolFlg = True Then
                g_RCType = RCType
            Else
                g_RCType = enmPtnNo.None
            End If
            objMenu.Checked = bolFlg
        Else                                                                   '無し
            g_RCType = enmPtnNo.None
        End If

        ' The form is repainted before the layout change and the graph redraw.
        Me.Refresh()
        ChangeDispGraph()
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：R/C表示に合わせて、画面のレイアウトを変更する
    '　引数：
    '　戻値：
    '　備考：
    '-------------------------------------------------------------------------------
    Private Sub ChangeDispGraph()

        'R/C MAXサイズで窓表示した時の不具合
        If g_RCType = enmPtnNo.None Then
            ' Maximized windows keep their size and only the graph group is stretched to the form
            ' width minus 14. Otherwise the form is forced back to the fixed 800-pixel layout.
            If Me.WindowState = FormWindowState.Maximized Then
                GrB_Graph.Width = Me.Width - 14
                pic_Graph.Width = GrB_Graph.Width - 20
            Else
                Me.Width = 800
                Me.Width = 800
                GrB_Graph.Width = 786
                pic_Graph.Width = GrB_Graph.Width - 20
            End If
            GrB_RC.Visible = False
        Else
            If Me.WindowState = FormWindowState.Maximized Then
                GrB_Graph.Width = Me.Width - 14
                ' Pins the R/C group to the right edge of the graph group with a 10-pixel margin
                ' and narrows the graph picture by the R/C group's width. For example, with an R/C
                ' group 200 wide in the 1006-pixel layout, pic_Graph becomes 1006 - 200 - 20 =
                ' 786.
                GrB_RC.Left = GrB_Graph.Right - GrB_RC.Width - 10
                pic_Graph.Width = GrB_Graph.Width - GrB_RC.Width - 20
            Else
                Me.Width = 1020
                Me.Width = 1020
                GrB_Graph.Width = 1006
                GrB_RC.Left = GrB_Graph.Right - GrB_RC.Width - 10
                pic_Graph.Width = GrB_Graph.Width - GrB_RC.Width - 20
            End If
            GrB_RC.Visible = True
        End If
        ' Redraws with the current display kind so the graph fits its new width.
        GraphMove("", g_RCDispKind)

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：R/Cデータ部のクリア処理
    '　引数：
    '　戻値：
    '　備考：
    '-------------------------------------------------------------------------------
    Private Sub ClearRCDataDisp()
        Dim intCnt As Integer

        ' Five fixed table rows, 0 to 4, so each ColRC array needs at least five entries.
        For intCnt = 0 To 4
            ColRCStartDate(intCnt).Text = "---"
            ColRCEndDate(intCnt).Text = "---"
            ColRCStartTemp(intCnt).Text = "---"
            ColRCEndTemp(intCnt).Text = "---"
            ColRCdeltaDate(intCnt).Text = "---"
            ColRCdeltaTemp(intCnt).Text = "---"
            ColRC(intCnt).Text = "---"
        Next intCnt
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：R/Cデータを描画する
    '　引数：
    '　戻値：
    '　備考：
    '-------------------------------------------------------------------------------
    Private Sub DrawRCData(ByVal G As Graphics)
        Dim intCnt As Integer
        Dim pen As Pen = New Pen(Color.Red)
        Dim iNum As Integer = 0
        Dim iWidth As Integer
        Dim iHeight As Integer
        Dim iRCNum As Long
        Dim sngRCTemp As Single
        ' Five working slots, 0 to 4, which is also the size of the table the results fill.
        Dim RCWork(4) As g_StruRCData
        Dim j, jj As Integer

        Call InitRCData(RCWork)

        'データ ソート
        For intCnt = 0 To 4
            If intCnt > 0 Then
                For j = 4 To 0 Step -1
                    If RCWork(j).StartPoint.datTime <= g_RCData(intCnt).StartPoint.datTime Then
                        For jj = 1 To j
                            RCWork(jj - 1) = RCWork(jj)
                        Next jj
                        RCWork(j) = g_RCData(intCnt)
                        Exit For
                    End If
                Next j
            Else
                RCWork(4) = g_RCData(intCnt)
            End If
        Next intCnt

        pnl_RC.AutoScrollPosition = pnl_RC.AutoScrollMinSize

        ' 文字列描画の書式
        Dim format As New StringFormat()
        Dim fon As New Font(rm.getString("FONT").ToString(), 8)

        pen.Width = 2
        pen.DashStyle = Drawing2D.DashStyle.Solid
        pen.Color = Color.Red
        For intCnt = 0 To 4
            ' Only completed entries are drawn and listed. iNum counts them, so table rows and box
            ' numbers run 1, 2, 3 without gaps even when sorted slots are skipped. Table rows past
            ' the last drawn entry keep their old text.
            If RCWork(intCnt).blnCompFlg Then
                iWidth = Math.Abs(RCWork(intCnt).StartPoint.intX - RCWork(intCnt).EndPoint.intX)
                iHeight = Math.Abs(RCWork(intCnt).StartPoint.intY - RCWork(intCnt).EndPoint.intY)

                ' A zero width or height is raised to 1 so the rectangle still shows as a line.
                If iWidth <= 0 Then iWidth = 1
                If iHeight <= 0 Then iHeight = 1

                ' Screen Y grows downward, so a start below the end means the rectangle's top is
                ' at the end point and its number sits at the top. For example, start (100,80) and
                ' end (160,50) give a 60 by 30 rectangle at (100,50). In the other case the box
                ' hangs down from the start point and the number sits at its bottom.
                If RCWork(intCnt).StartPoint.intY > RCWork(intCnt).EndPoint.intY Then
                    Dim rec = New Rectangle(RCWork(intCnt).StartPoint.intX, RCWork(intCnt).StartPoint.intY - iHeight, iWidth, iHeight)
                    format.LineAlignment = StringAlignment.Near
                    G.DrawRectangle(pen, rec)

                    format.Alignment = StringAlignment.Near
                    G.DrawString((iNum + 1).ToString(), fon, Brushes.Red, rec, format)
                Else
                    Dim rec = New Rectangle(RCWork(intCnt).StartPoint.intX, RCWork(intCnt).StartPoint.intY, iWidth, iHeight)
                    format.LineAlignment = StringAlignment.Far
                    G.DrawRectangle(pen, rec)
                    format.Alignment = StringAlignment.Near
                    G.DrawString((iNum + 1).ToString(), fon, Brushes.Red, rec, format)
                End If


                ColRCStartDate(iNum).Text = RCWork(intCnt).StartPoint.datTime.ToString(g_cInitData.DateFormatString + " HH:mm:ss")
                ColRCEndDate(iNum).Text = RCWork(intCnt).EndPoint.datTime.ToString(g_cInitData.DateFormatString + " HH:mm:ss")
                ColRCStartTemp(iNum).Text = RCWork(intCnt).StartPoint.sngTemp.ToString("#0.0") & " " & rm.getString("G_DO2")
                ColRCEndTemp(iNum).Text = RCWork(intCnt).EndPoint.sngTemp.ToString("#0.0") & " " & rm.getString("G_DO2")
                ' DateDiff gives whole minutes, and any leftover seconds round up. For example, 12
                ' min 30 s gives 12, then 750 Mod 60 = 30 makes it 13.
                iRCNum = DateDiff(DateInterval.Minute, RCWork(intCnt).StartPoint.datTime, RCWork(intCnt).EndPoint.datTime)
                If DateDiff(DateInterval.Second, RCWork(intCnt).StartPoint.datTime, RCWork(intCnt).EndPoint.datTime) Mod 60 > 0 Then
                    iRCNum += 1
                End If

                ColRCdeltaDate(iNum).Text = iRCNum.ToString & " " & rm.getString("MIN")
                ' The signed change is kept for the rate but shown as an absolute value.
                sngRCTemp = RCWork(intCnt).EndPoint.sngTemp - RCWork(intCnt).StartPoint.sngTemp
                ColRCdeltaTemp(iNum).Text = rm.getString("G_DELTA") & " " & Math.Abs(sngRCTemp).ToString("#0.0") & " " & rm.getString("G_DO2")
                ' Rate is the absolute temperature change per rounded minute; for example, a
                ' change of 6.5 over 13 minutes shows 0.5. Zero minutes shows "---" instead of
                ' dividing.
                If iRCNum > 0 Then
                    ColRC(iNum).Text = Math.Abs(sngRCTemp / iRCNum).ToString("#0.0") & " " & rm.getString("RC_TANI")
                Else
                    ColRC(iNum).Text = "---"
                End If

                'R/C編集データ更新
                If g_RCDispKind = enmRCDispKind.Auto Then
                    With g_RCEditData(iNum)
                        .blnUseFlg = True
                        .datStartTime = RCWork(intCnt).StartPoint.datTime
                        .datEndTime = RCWork(intCnt).EndPoint.datTime
                        .sngStartTemp = RCWork(intCnt).StartPoint.sngTemp
                        .sngEndTemp = RCWork(intCnt).EndPoint.sngTemp
                    End With
                End If
                iNum += 1
            End If
        Next intCnt
        ' Only the objects created here are disposed. The Brushes.Red instance is shared and is
        ' left alone.
        pen.Dispose()
        format.Dispose()
        fon.Dispose()
    End Sub

    Private Sub TSM_Init_RC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Init_RC.Click
        ' After OK, a redraw in Auto mode happens only when a pattern is active. With no pattern,
        ' the new settings wait until one is chosen.
        If g_cInitData.RCDisp Is Nothing Then
            MessageBox.Show(rm.getString("RC_DISP_ERR1"), "ERROR")
        Else
            Dim use_dlg As New frmRCDispSet()
            use_dlg.ShowDialog(Me)
            If use_dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                If g_RCType <> enmPtnNo.None Then
                    Me.Refresh()
                    GraphMove("", enmRCDispKind.Auto)
                End If
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：R/C設定 - R/C編集該当箇所を指定します。
    '　引数：
    '　戻値：
    '　備考：
    Private Sub cmd_RCEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_RCEdit.Click
        Dim use_dlg As New frmRCEdit()
        use_dlg.ShowDialog(Me)
        If use_dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            ' Redraws in Edit mode so the ranges chosen in the dialog are shown.
            GraphMove("", enmRCDispKind.Edit)
        End If
    End Sub

    Private Sub cmd_RCEditClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_RCEditClear.Click
        ' Confirmation is asked only when edited ranges are on screen. The default button is
        ' Cancel, and Cancel keeps the edits.
        If g_RCDispKind = enmRCDispKind.Edit Then
            If MessageBox.Show(CStr(rm.getString("T_EDIT_CLEAR")), CStr(rm.getString("TAITL")),
               MessageBoxButtons.OKCancel, MessageBoxIcon.Question,
               MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        Me.Refresh()
        GraphMove("", enmRCDispKind.Auto)
    End Sub

#End Region

    ''' <summary>
    ''' Builds, for each status index, a list of X ranges where that status runs. StaPointCnt(s)
    ''' counts used slots in StaPoints(s). A status text ending in a space marks a boundary and
    ''' starts a new range even when the status has not changed. Row 0 does not grow the array, so
    ''' each StaPoints(s) must already hold at least one element.
    ''' </summary>
    Private Sub GetStateInf(ByRef StaPoints()() As g_StruStaPointInf, ByVal iState As Integer, ByVal iStateOld As Integer, ByVal dView As DataView, ByVal I As Integer, ByVal Points() As Point, ByRef StaPointCnt() As Integer)
        Dim K As Integer, KK As Integer, bolChange As Boolean = False

        ' K is the next free slot of the current status, and KK is the last used slot of the
        ' previous status, both read before any count is increased. At row 0, KK can be -1, but it
        ' is not used there.
        K = StaPointCnt(iState)
        KK = StaPointCnt(iStateOld) - 1
        If I = 0 Then   '最初のデータ
            StaPointCnt(iState) += 1
            ' At the first row, a space-marked status starts at the point's X. Otherwise the range
            ' starts at 0, the left edge.
            If dView(I).Item(g_sColName(DataCol.Sta)).ToString().EndsWith(" ") Then
                StaPoints(iState)(K).intStartX = Points(I).X
            Else
                StaPoints(iState)(K).intStartX = 0
            End If
            bolChange = True
        Else
            If iState <> iStateOld Then '前と異なるステータス 
                If StaPoints(iState).Length <= K Then   '配列サイズチェック
                    ' ReDim sets the upper bound, so the array grows by iStateTblSize + 1
                    ' elements. For example, Length 10 with a table size of 10 becomes 21
                    ' elements.
                    ReDim Preserve StaPoints(iState)(StaPoints(iState).Length + iStateTblSize)
                End If
                StaPointCnt(iState) += 1
                ' On a status change, a space-marked row closes the previous range at the previous
                ' point. Otherwise the previous range ends at this point, so the two bands touch.
                If dView(I).Item(g_sColName(DataCol.Sta)).ToString().EndsWith(" ") Then
                    StaPoints(iStateOld)(KK).intEndX = Points(I - 1).X
                Else
                    StaPoints(iStateOld)(KK).intEndX = Points(I).X
                End If

                StaPoints(iState)(K).intStartX = Points(I).X '今回のステータス開始位置

                bolChange = True
            Else
                ' Same status but space-marked: the open range K-1 ends at the previous point and
                ' a new range K opens here.
                If dView(I).Item(g_sColName(DataCol.Sta)).ToString().EndsWith(" ") Then
                    If StaPoints(iState).Length <= K Then   '配列サイズチェック
                        ReDim Preserve StaPoints(iState)(StaPoints(iState).Length + iStateTblSize)
                    End If
                    StaPointCnt(iState) += 1
                    StaPoints(iState)(K).intStartX = Points(I).X
                    StaPoints(iState)(K - 1).intEndX = Points(I - 1).X
                    bolChange = True
                End If
            End If
        End If

        ' The last row closes whichever range is open: slot K if this row opened it, otherwise
        ' slot K-1, provided a slot exists.
        If I = dView.Count - 1 Then '最後のデータ
            If bolChange Then
                StaPoints(iState)(K).intEndX = Points(I).X
            Else
                If K > 0 Then
                    StaPoints(iState)(K - 1).intEndX = Points(I).X
                End If
            End If
        End If
    End Sub

#Region "グラフへの塗りつぶし"
    ''' <summary>
    ''' Paints every collected range for status indexes 0 to 4 as a 20-pixel-high band from Y 0. X
    ''' is shifted left by 50, and the width includes both end pixels. For example, 120 to 180 draws
    ''' at X 70 with width 61.
    ''' </summary>
    Private Sub DrawStateInf(ByVal StaPoints()() As g_StruStaPointInf, ByVal G_Sta As Graphics, ByVal StaPointCnt() As Integer)
        Const StaPointHight As Single = 20.0F   '状態色帯の幅
        Dim StaPointLeft As Single = 50.0F   '状態ブラシ開始座標
        Dim br As Brush
        Dim K As Integer, i As Integer

        For i = 0 To 4
            For K = 0 To StaPointCnt(i) - 1
                Select Case i
                    Case enmDataSta.StaRun
                        br = Brushes.Blue
                    Case enmDataSta.StaEco
                        br = Brushes.Green
                    Case enmDataSta.StaWarning
                        br = Brushes.Pink
                    Case enmDataSta.StaAlarm
                        br = Brushes.Red
                    Case enmDataSta.StaStop
                        br = Brushes.Yellow
                    Case Else
                        br = Brushes.Blue
                End Select
                G_Sta.FillRectangle(br, StaPoints(i)(K).intStartX - StaPointLeft, 0, StaPoints(i)(K).intEndX - StaPoints(i)(K).intStartX + 1, StaPointHight)

            Next
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Meant to be called repeatedly with the same Max and Min. If Max starts very low and Min very
    ''' high, the first number sets both bounds.
    ''' </summary>
    Public Sub MaxMinJudge(ByVal str As String, ByRef Max As Double, ByRef Min As Double)
        Dim int As Double
        ' Text that is not a number leaves both bounds unchanged. With Max 10 and Min 3, "12.5"
        ' gives Max 12.5 and "2" gives Min 2.
        If Double.TryParse(str, int) Then
            If int > Max Then Max = int
            If int < Min Then Min = int
        End If
    End Sub

    Private Sub cmd_Camera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Camera.Click
        dispCameraImage()
    End Sub
    ''' <summary>
    ''' Reuses the single default Form5 window. An empty path from getCameraImage hides the picture,
    ''' shows Label1 and gives a generic title; otherwise the title is the image file name. Activate
    ''' brings the window to the front if it is already open.
    ''' </summary>
    Private Sub dispCameraImage()
        With My.Forms.Form5
            .PictureBox1.ImageLocation = getCameraImage(lab_DateTime.Text)
            .PictureBox1.Visible = .PictureBox1.ImageLocation <> ""
            .Label1.Visible = .PictureBox1.ImageLocation = ""

            .ToolTip1.SetToolTip(.PictureBox1, .PictureBox1.ImageLocation)
            If .PictureBox1.ImageLocation <> "" Then
                .Text = IO.Path.GetFileName(.PictureBox1.ImageLocation)
            Else
                .Text = "P-Viewer：" & rm.getString("CAMERA_IMAGE")
            End If
            .Show()
            .Activate()
        End With
    End Sub
End Class
