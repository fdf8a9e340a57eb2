' Redraws the trend graph on pic_Graph and the operating-state strip on pic_State for the window
' that starts at g_dGraFrom and spans g_dGraHour hours. Data is reloaded only when that window
' changed. The Graph table is then filtered to the window, each row's time is turned into an x
' pixel and each state text into a state code, and both go to GetStateInf and DrawStateInf for the
' strip. Each displayed column is plotted as polylines that break at missing values and at rows
' whose g_sColName(4) text ends with a space, while the same pass feeds the mdlRateOfChange checks
' that DrawRCData later draws. Legends, axis scales, time labels, navigation-button states, the
' pending memo and the cursor line follow, all driven by the form-level g_ settings shared with
' the rest of Form1.
Imports System.Timers
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "グラフ処理"
    '===========================================================================
    '   機能：グラフを書き込む
    '   引数：strDate - 日付
    '         RCDispKind - レートオブチェンジ表示種類(0:表示モード 1:編集モード)
    '   戻値：なし
    '===========================================================================
    Private Sub GraphMove(Optional ByVal strDate As String = "", _
                          Optional ByVal RCDispKind As Integer = 0)

        Dim i As Integer
        Dim k As Integer
        Dim i_Line As Integer
        Dim i_ColorCd As Integer
        Dim i_DataValue As Single, i_DataValue_OLD As Single
        ' Holds one point per DataView row. X is filled from the row time for every row and Y from
        ' the column being plotted, so the rate-of-change calls can read the previous row's X.
        ' After plotting, the array is reused for the frame, the pressure axis and the cursor
        ' line.
        Dim i_DataY() As Point
        ' Buffer for the current run of visible points of one column. i_Cnt counts the filled
        ' slots, and the run is drawn and restarted when it breaks or reaches 1000 points.
        Dim i_GraphAry(1000) As Point
        Dim i_Cnt As Integer
        Dim grTop As Single, grBottom As Single, grLeft As Single, grRight As Single
        Dim grw As Single, grh As Single
        Dim xx1 As Single, xx2 As Single, yy1 As Single, yy2 As Single
        Dim posX As Single, posY As Single
        Dim strString As String
        Dim TmpDate, tmpx As Decimal
        Dim j_Date As Date
        Dim fpCur As New Pen(Color.Black)
        ' Maps each of the ten UI slots to its physical column; g_iDspLine holds the reverse map
        ' from column to slot.
        Dim p_UIType(9) As Integer
        Dim hshAttributes As New Hashtable()
        Dim State_old As Integer
        ' One entry per state code 0 to 4, zeroed before use and handed to GetStateInf and
        ' DrawStateInf.
        Dim iState_Color(4) As Integer
        Dim bFlg As Boolean
        Dim bFlg2 As Boolean

        ' The wait cursor is restored after the Try block on both the normal and the error path.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            ' Drawing goes to a Graphics from AutoGraphicsBackgroundImage for pic_Graph, which is
            ' disposed at the end of the Try block. The picture box is hidden while drawing and
            ' shown again afterwards, also in the Catch.
            Dim grv As Graphics = AutoGraphicsBackgroundImage(pic_Graph)
            Dim dvwLogData As System.Data.DataView
            ' The font name comes from the FONT resource at 8 points, and the grid pen is light
            ' grey and dashed.
            Dim fnt As New Font(rm.getString("FONT").ToString, 8)
            Dim fpGird As New Pen(Color.LightGray)

            fpGird.DashStyle = Drawing2D.DashStyle.Dash

            Call getGraphViewAreaValue(grTop, grBottom, grLeft, grRight, grw, grh)

            '---コントロールの表示変更
            GrB_State.Width = CInt(grw + grLeft + 10)
            ' The state group box width follows the plot width plus its left margin. The buttons
            ' are chained to its right edge, each placed 1 pixel after the previous one, so they
            ' move whenever the plot area size changes.
            CHK_Exp.Left = GrB_State.Right + 5
            cmd_Undo.Left = GrB_State.Right + 5
            cmd_LeftP.Left = GrB_State.Right + 3
            cmd_Left.Left = cmd_LeftP.Right + 1
            cmd_Right.Left = cmd_Left.Right + 1
            cmd_RightP.Left = cmd_Right.Right + 1
            GrB_NowData.Width = pic_Graph.Width
            GrB_Init.Width = pic_Graph.Width

            ' Plot edges: x runs from grLeft to grLeft + grw and y from grTop to grTop + grh, as
            ' returned by getGraphViewAreaValue.
            xx1 = grLeft
            xx2 = grLeft + grw
            yy1 = grTop
            yy2 = grTop + grh

            i_Cnt = 0

            '１日は86400秒
            TmpDate = CDec(g_dGraFrom.ToOADate * 86400)

            ' Maps the localized state texts from the resource manager to state codes. The row's
            ' state text is trimmed before lookup, and a text not in the table returns Nothing
            ' from the Hashtable, which becomes code 0 in the Integer.
            hshAttributes(rm.getString("STAT_STOP")) = enmDataSta.StaStop
            hshAttributes(rm.getString("STAT_ALARM")) = enmDataSta.StaAlarm
            hshAttributes(rm.getString("STAT_WARN")) = enmDataSta.StaWarning
            hshAttributes(rm.getString("STAT_ECO")) = enmDataSta.StaEco
            hshAttributes(rm.getString("STAT_RUN")) = enmDataSta.StaRun

            ' i_ColorCd carries the previous row's state code into State_old, so the first row
            ' sees a previous code of 0.
            i_ColorCd = 0
            State_old = 0
            For i = 0 To 4
                iState_Color(i) = 0
            Next i

            pic_Graph.Visible = False
            grv.Clear(Color.White)

            Dim arr As New ArrayList

            '   Y方向の格子線
            For i = 0 To CInt(grw) Step CInt(grw / 6)
                '   Y方向に6つの線を描く
                posX = xx1 + i
                ' Vertical grid lines are grw/6 pixels apart after rounding. With grw = 600 the
                ' step is 100 and lines fall at offsets 0, 100 … 600, seven in all including both
                ' edges.
                grv.DrawLine(fpGird, posX, yy1, posX, yy2)
            Next i

            '   Ｘ方向の格子線
            For i = 0 To CInt(grh) Step CInt(grh / 10)
                '   X方向に10本の線を描く
                posY = yy1 + i
                ' Horizontal grid lines use a step of grh/10. With grh = 400 the step is 40, and
                ' 11 lines are drawn from yy1 to yy2.
                grv.DrawLine(fpGird, xx1, posY, xx2, posY)
            Next i

            ' A reload happens when either the start time or the span differs from the pair
            ' remembered at the previous load. g_dTb2 is emptied first, and GraphData_Load
            ' receives the start time in the same date-plus-HH:mm:ss format the filter below uses.
            If g_dGraFrom_old <> g_dGraFrom Or g_dGraHour_old <> g_dGraHour Then
                g_dTb2.Clear()
                GraphData_Load(g_dGraFrom.ToString(g_cInitData.DateFormatString & " HH:mm:ss"))
                '２回目以降の呼出では読み込み済みのデータは取得しない
                g_dGraFrom_old = g_dGraFrom
                g_dGraHour_old = g_dGraHour
            End If

            ' View データ
            dvwLogData = New System.Data.DataView _
                     (g_dSetOrg.Tables("Graph"), _
                      g_sColName(3) & ">= #" & _
                                       g_dGraFrom.ToString(g_cInitData.DateFormatString & " HH:mm:ss") _
                                       & "# and " & _
                                       g_sColName(3) & "<= #" & _
                                       g_dGraFrom.AddHours(g_dGraHour).ToString(g_cInitData.DateFormatString & " HH:mm:ss") & "#", _
                      g_sColName(3), DataViewRowState.CurrentRows)

            '  レートオブチェンジエディトのクリア  2015.09.06
            Call InitRCData(g_RCData)
            ' Rate-of-change results are reset before the plotting pass refills them. g_RCData,
            ' the check flags and the displayed values are cleared on every redraw, and the
            ' current mode is saved in g_RCDispKind.
            g_cInitData.ClearChkFlg()
            ClearRCDataDisp()
            g_RCDispKind = RCDispKind
            ' The edit data is reinitialized only in display mode (0). In edit mode (1) it carries
            ' over from one redraw to the next.
            If g_RCDispKind = 0 Then
                Call InitRCEditData()
            End If

            '   "運転状態"の配列ポインタをクリア
            Dim grs As Graphics = AutoGraphicsBackgroundImage(pic_State)
            ' The state strip is hidden and cleared to black before drawing; with fewer than two
            ' rows nothing else is drawn on it.
            pic_State.Visible = False
            grs.Clear(Color.Black)
            Dim p_StaGraph(4)() As g_StruStaPointInf
            ' One point array per state code 0 to 4, each with iStateTblSize + 1 slots, or 101
            ' slots when the table size is below 1.
            For i = 0 To 4
                If iStateTblSize >= 1 Then
                    '   起動停止点データ数＋１
                    ReDim p_StaGraph(i)(iStateTblSize)
                Else
                    ReDim p_StaGraph(i)(100)
                End If
            Next i

            '   データがある場合
            Dim strWork As String = ""
            ' The view holds the rows whose g_sColName(3) time lies from g_dGraFrom to g_dGraFrom
            ' plus g_dGraHour, both ends inclusive, sorted by that time. Plotting needs at least
            ' two of them; with zero or one row only the grid, frame, labels and cursor are drawn.
            If dvwLogData.Count > 1 Then
                ReDim i_DataY(dvwLogData.Count - 1)
                For i = 0 To dvwLogData.Count - 1
                    j_Date = CDate(dvwLogData(i).Item(3))

                    ' OADate counts days, so multiplying by 86400 gives seconds, matching TmpDate.
                    ' The difference is the row's offset from the window start in seconds.
                    tmpx = CDec(j_Date.ToOADate * 86400)
                    ' The offset is scaled to the plot width and stored in an integer Point.
                    ' Example: with g_dGraHour = 24 and grw = 600, a row 6 hours after the start
                    ' gives 21600 / 86400 × 600 = 150, so X = xx1 + 150.
                    i_DataY(i).X = (tmpx - TmpDate) / (g_dGraHour * 3600) * grw + xx1
                    State_old = i_ColorCd

                    strWork = CStr(dvwLogData(i).Item(4))
                    strWork = strWork.Trim()
                    i_ColorCd = hshAttributes(strWork)

                    ' GetStateInf receives both the current and the previous row's state code
                    ' together with the row index and the x positions. p_StaGraph and iState_Color
                    ' are then passed to DrawStateInf once all rows are processed.
                    Call GetStateInf(p_StaGraph, i_ColorCd, State_old, dvwLogData, i, i_DataY, iState_Color)
                Next

                Call DrawStateInf(p_StaGraph, grs, iState_Color)

                '   UI表示順にて並び替え
                For i = 0 To 31
                    ' All 32 physical columns start as not shown (-1) before the ten UI slots are
                    ' mapped onto them.
                    g_iDspLine(i) = -1
                Next i

                Dim bRFlg As Boolean = False
                Dim bRFlg2 As Boolean = False

                For i = 0 To 9

                    Dim i_RecNo As Integer
                    ' Each slot's physical column comes from g_cResxMng.iGetGL. If a column is
                    ' assigned to two slots, g_iDspLine keeps the later slot.
                    i_RecNo = g_cResxMng.iGetGL(g_cInitData(i))
                    p_UIType(i) = i_RecNo

                    g_iDspLine(i_RecNo) = i

                    ' bRFlg records whether column 5 sits on a UI slot whose display check is on.
                    If i_RecNo = 5 Then
                        If g_cInitData.Disp(i) = True Then
                            bRFlg = True
                        End If
                    End If
                Next i
                ' When column 5 has data but is not displayed, bRFlg2 requests a separate pass
                ' below. That pass reads column 5 only to feed the rate-of-change checks and does
                ' not draw it.
                If bRFlg = False Then
                    If g_bColFlg(5) = True Then
                        bRFlg2 = True
                    End If
                End If
                ' Slots are drawn from 9 down to 0. Lines drawn later paint over earlier ones, so
                ' slot 0's column ends up on top.
                For k = 9 To 0 Step -1
                    '起動停止点データのある(Physicalの５が最前列になる様に検索の後ろから行う)
                    i_Line = p_UIType(k)

                    ' A column is drawn only when it has data, is mapped to a UI slot and that
                    ' slot's display check is on. Pen style and colour come from g_cListName for
                    ' the physical column.
                    If g_bColFlg(i_Line) = True Then            '「データあり」
                        If g_iDspLine(i_Line) >= 0 Then         '「ＵＩ表示設定あり」
                            If g_cInitData.Disp(g_iDspLine(i_Line)) = True Then         '「表示チェックON」

                                fpCur.Width = 1
                                fpCur.DashStyle = g_cListName.LineStyle(i_Line)
                                fpCur.Color = g_cListName.LineColor(i_Line)

                                ' The point buffer is emptied and resized to 1001 slots for each
                                ' column, so runs never carry over between columns.
                                Array.Clear(i_GraphAry, 0, i_GraphAry.Length)
                                ReDim i_GraphAry(1000)
                                i_Cnt = 0

                                For i = 0 To dvwLogData.Count - 1

                                    ' i_DataValue_OLD keeps the previous row's value. At row 0 it
                                    ' still holds the last value of the previously processed
                                    ' column, which the checks below only use when i > 0.
                                    i_DataValue_OLD = i_DataValue
                                    ' DBNull, "---" and "OFF" become the sentinel -1000, which is
                                    ' kept out of the point buffer so the line breaks there. Any
                                    ' other value must convert to Single; if it does not, the
                                    ' exception ends the redraw in the Catch.
                                    If IsDBNull(dvwLogData(i).Item(i_Line)) Then
                                        i_DataValue = CType(-1000, Single)
                                    ElseIf dvwLogData(i).Item(i_Line) = "---" Or dvwLogData(i).Item(i_Line) = "OFF" Then
                                        i_DataValue = CType(-1000, Single)
                                    Else
                                        i_DataValue = CType(dvwLogData(i).Item(i_Line), Single)
                                    End If
                                    ' Columns 7–8 and 23–26 use the humidity range, 27–28 the
                                    ' pressure range, and all others the temperature range.
                                    ' Example: with a range of 0 to 100 and grh = 400, a value of
                                    ' 25 gives Y = yy2 − 100, a quarter of the height above the
                                    ' bottom edge.
                                    Select Case i_Line
                                        Case 7 To 8, 23 To 26
                                            i_DataY(i).Y = yy2 - (i_DataValue - g_dGraHumiMin) / (g_dGraHumiMax - g_dGraHumiMin) * grh

                                            If i_DataValue = CType(-1000, Single) Then
                                            Else
                                                If i_Cnt = i_GraphAry.Length Then
                                                    ReDim Preserve i_GraphAry(i_GraphAry.Length + 1000)
                                                End If
                                                i_GraphAry(i_Cnt).Y = i_DataY(i).Y
                                                i_GraphAry(i_Cnt).X = i_DataY(i).X
                                                i_Cnt += 1
                                            End If
                                        Case 27 To 28
                                            i_DataY(i).Y = yy2 - (i_DataValue - g_dGraPresMin) / (g_dGraPresMax - g_dGraPresMin) * grh

                                            If i_DataValue = CType(-1000, Single) Then
                                            Else
                                                If i_Cnt = i_GraphAry.Length Then
                                                    ReDim Preserve i_GraphAry(i_GraphAry.Length + 1000)
                                                End If
                                                i_GraphAry(i_Cnt).Y = i_DataY(i).Y
                                                i_GraphAry(i_Cnt).X = i_DataY(i).X
                                                i_Cnt += 1
                                            End If
                                        Case Else
                                            i_DataY(i).Y = yy2 - (i_DataValue - g_dGraTempMin) / (g_dGraTempMax - g_dGraTempMin) * grh

                                            If i_DataValue = CType(-1000, Single) Then
                                            Else
                                                If i_Cnt = i_GraphAry.Length Then
                                                    ReDim Preserve i_GraphAry(i_GraphAry.Length + 1000)
                                                End If
                                                i_GraphAry(i_Cnt).Y = i_DataY(i).Y
                                                i_GraphAry(i_Cnt).X = i_DataY(i).X
                                                i_Cnt += 1
                                            End If
                                    End Select

                                    '2015.10.16 レートオブチェンジデータセットを優先的に行う
                                    '　データの中に改行がある場合は、１データ毎に改行部までレート設定を行う。
                                    If dvwLogData(i).Item(g_sColName(4)).ToString.EndsWith(" ") And i <> 0 Then
                                        ' A row whose g_sColName(4) text ends with a space marks a
                                        ' break. The rate-of-change state is cleared there, and in
                                        ' edit mode only CheckRCDataEdit runs, for the
                                        ' rate-of-change column. Row 0 is excluded because the
                                        ' previous row's X is read.
                                        Call ClearRCData()
                                        If g_RCType <> 6 Then     '2015.11.20 ヒートポンプ時は除外する
                                            If RCDispKind = 1 Then        '追加データタイプの場合は、以降のライン処理を優先する
                                                If i_Line = g_cInitData.DataKindCol(g_RCType) Then
                                                    If g_bColFlg(g_cInitData.DataKindCol(g_RCType)) = True Then         '「データあり」
                                                        If g_iDspLine(g_cInitData.DataKindCol(g_RCType)) >= 0 Then         '「ＵＩ表示設定あり」
                                                            If g_cInitData.Disp(g_iDspLine(g_cInitData.DataKindCol(g_RCType))) = True Then         '「表示チェックON」
                                                                Call mdlRateOfChange.CheckRCDataEdit(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Else
                                        If g_RCType <> 6 Then     '2015.11.20 ヒートポンプ時は除外する
                                            ' Rate-of-change steps run only while the column
                                            ' DataKindCol(g_RCType) has data, a UI slot and its
                                            ' display check on. Those conditions do not depend on
                                            ' the column currently being drawn.
                                            If g_bColFlg(g_cInitData.DataKindCol(g_RCType)) = True Then         '「データあり」
                                                If g_iDspLine(g_cInitData.DataKindCol(g_RCType)) >= 0 Then         '「ＵＩ表示設定あり」
                                                    If g_cInitData.Disp(g_iDspLine(g_cInitData.DataKindCol(g_RCType))) = True Then         '「表示チェックON」
                                                        ' In display mode the rate-of-change data is fed
                                                        ' only from column 5, whatever column
                                                        ' DataKindCol(g_RCType) names. i > 0 is needed
                                                        ' because the previous row's X, i_DataY(i − 1).X, is
                                                        ' passed along.
                                                        If RCDispKind = 0 AndAlso i_Line = 5 AndAlso i > 0 Then
                                                            '2015.11.23 レートオブチェンジのタイプにより処理を分ける
                                                            If g_RCType = 0 Then
                                                                '起動から終了の場合
                                                                '値が異なる場合のみ設定データに入れる
                                                                If i_DataValue <> i_DataValue_OLD AndAlso i_DataValue <> CType(-1000, Single) AndAlso i_DataValue_OLD <> CType(-1000, Single) Then
                                                                    ' For type 0, a step is recorded only when the value
                                                                    ' changed and neither side is the -1000 sentinel.
                                                                    ' CheckRCData then runs for every row from 1 on.
                                                                    Call mdlRateOfChange.CheckRCSetDataAuto(i_DataValue, i_DataValue_OLD)
                                                                End If
                                                                Call mdlRateOfChange.CheckRCData(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                                            ElseIf g_dStartDateTimeInfo.AddHours(g_cInitData.RCStartTime(g_RCType)) <= dvwLogData(i).Item(3) Then
                                                                '開始から指定時後以降の場合
                                                                '値が異なる場合のみ設定データに入れる
                                                                If i_DataValue <> i_DataValue_OLD Then
                                                                    ' For the other types, rows before
                                                                    ' g_dStartDateTimeInfo plus RCStartTime(g_RCType)
                                                                    ' hours are ignored. After that point any change is
                                                                    ' recorded, without the sentinel test used for type
                                                                    ' 0, before CheckRCData runs.
                                                                    Call mdlRateOfChange.CheckRCSetData(i_DataValue, i_DataValue_OLD)
                                                                End If
                                                                Call mdlRateOfChange.CheckRCData(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                                            End If
                                                        ElseIf RCDispKind = 1 AndAlso i_Line = g_cInitData.DataKindCol(g_RCType) AndAlso i > 0 Then
                                                            '値を取得してレートオブチェンジの範囲内かチェックする。
                                                            Call mdlRateOfChange.CheckRCDataEdit(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If

                                    ' bFlg closes a run at the first missing value after a present
                                    ' one. It needs at least two buffered points and a row with no
                                    ' space marker; a marked row is handled by the second branch
                                    ' instead.
                                    If i <> 0 AndAlso i_DataValue = CType(-1000, Single) AndAlso i_DataValue_OLD <> CType(-1000, Single) AndAlso i_Cnt > 1 Then
                                        bFlg = Not dvwLogData(i).Item(g_sColName(4)).ToString.EndsWith(" ")
                                    Else
                                        bFlg = False
                                    End If
                                    ' bFlg2 flushes whatever is left at the last row when that row
                                    ' has a value.
                                    If i = dvwLogData.Count - 1 AndAlso i_DataValue <> CType(-1000, Single) Then
                                        bFlg2 = i_Cnt > 1
                                    Else
                                        bFlg2 = False
                                    End If

                                    ' The buffer is trimmed to exactly i_Cnt points before
                                    ' drawing. Otherwise DrawLines would also draw the unused
                                    ' (0,0) slots.
                                    If bFlg Or bFlg2 Then
                                        If i_Cnt <= 1 Then
                                            i_Cnt = 2
                                        End If
                                        ReDim Preserve i_GraphAry(i_Cnt - 1)

                                        ' line().length - 1を超える場合は分割する
                                        If i_GraphAry.Length > 65535 Then

                                            Dim p_Line(65535) As Point

                                            Dim i_StartLine As Integer = 0
                                            Dim i_LineCount As Integer = 0

                                            Do Until i_StartLine >= i_GraphAry.Length

                                                If (i_GraphAry.Length - i_StartLine) > 65535 Then
                                                    i_LineCount = 65535
                                                Else
                                                    i_LineCount = (i_GraphAry.Length - i_StartLine) - 1
                                                End If

                                                ReDim p_Line(i_LineCount)

                                                For ii As Integer = 0 To i_LineCount
                                                    p_Line(ii) = i_GraphAry(i_StartLine)
                                                    i_StartLine = i_StartLine + 1
                                                Next ii

                                                grv.DrawLines(fpCur, p_Line)

                                            Loop

                                        Else
                                            grv.DrawLines(fpCur, i_GraphAry)
                                        End If

                                        '    時間の配列クリア
                                        Array.Clear(i_GraphAry, 0, i_GraphAry.Length)
                                        ' After drawing, the buffer restarts empty, so no segment
                                        ' joins the closed run to the next visible point.
                                        ReDim i_GraphAry(1000)

                                        i_Cnt = 0
                                    ElseIf dvwLogData(i).Item(g_sColName(4)).ToString.EndsWith(" ") AndAlso i_Cnt > 1 Then
                                        ' For a space-marked row, the run is drawn without its
                                        ' last buffered point, which then starts the next run, so
                                        ' no segment leads into that point. Example: i_Cnt = 5
                                        ' draws points 0–3 and restarts with point 4. With i_Cnt =
                                        ' 2 the count is raised to 3, and both points are drawn.
                                        Dim wrkPoint As Point
                                        wrkPoint = i_GraphAry(i_Cnt - 1)

                                        If i_Cnt <= 2 Then
                                            i_Cnt = 3
                                        End If

                                        ReDim Preserve i_GraphAry(i_Cnt - 2)
                                        grv.DrawLines(fpCur, i_GraphAry)

                                        '    時間の配列クリア
                                        Array.Clear(i_GraphAry, 0, i_GraphAry.Length)
                                        ReDim i_GraphAry(1000)
                                        i_GraphAry(0) = wrkPoint
                                        i_Cnt = 1
                                    ElseIf i_Cnt = 1000 Then
                                        ' At 1000 buffered points the run is drawn and the buffer
                                        ' restarts with its last point. The line continues
                                        ' unbroken across the flush, and the buffer stays within
                                        ' its 1001 slots.
                                        Dim wrkPoint As Point
                                        wrkPoint = i_GraphAry(i_Cnt - 1)
                                        If i_Cnt <= 1 Then
                                            i_Cnt = 2
                                        End If
                                        ReDim Preserve i_GraphAry(i_Cnt - 1)
                                        grv.DrawLines(fpCur, i_GraphAry)

                                        '    時間の配列クリア
                                        Array.Clear(i_GraphAry, 0, i_GraphAry.Length)
                                        ReDim i_GraphAry(1000)
                                        i_GraphAry(0) = wrkPoint
                                        i_Cnt = 1
                                    End If

                                Next

                            End If
                        End If
                    End If

                Next k
                ' Repeats the value parsing and rate-of-change feed of the loop above for column 5
                ' only, using the temperature scale, and draws nothing.
                If bRFlg2 = True Then
                    i_Line = 5
                    For i = 0 To dvwLogData.Count - 1

                        i_DataValue_OLD = i_DataValue
                        If IsDBNull(dvwLogData(i).Item(i_Line)) Then
                            i_DataValue = CType(-1000, Single)
                        ElseIf dvwLogData(i).Item(i_Line) = "---" Or dvwLogData(i).Item(i_Line) = "OFF" Then
                            i_DataValue = CType(-1000, Single)
                        Else
                            i_DataValue = CType(dvwLogData(i).Item(i_Line), Single)
                        End If
                        i_DataY(i).Y = yy2 - (i_DataValue - g_dGraTempMin) / (g_dGraTempMax - g_dGraTempMin) * grh

                        If dvwLogData(i).Item(g_sColName(4)).ToString.EndsWith(" ") And i <> 0 Then
                            Call ClearRCData()
                            If g_RCType <> 6 Then     '2015.11.20 ヒートポンプ時は除外する
                                If RCDispKind = 1 Then        '追加データタイプの場合は、以降のライン処理を優先する
                                    If i_Line = g_cInitData.DataKindCol(g_RCType) Then
                                        If g_bColFlg(g_cInitData.DataKindCol(g_RCType)) = True Then         '「データあり」
                                            If g_iDspLine(g_cInitData.DataKindCol(g_RCType)) >= 0 Then         '「ＵＩ表示設定あり」
                                                If g_cInitData.Disp(g_iDspLine(g_cInitData.DataKindCol(g_RCType))) = True Then         '「表示チェックON」
                                                    Call mdlRateOfChange.CheckRCDataEdit(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            If g_RCType <> 6 Then     '2015.11.20 ヒートポンプ時は除外する
                                If g_bColFlg(g_cInitData.DataKindCol(g_RCType)) = True Then         '「データあり」
                                    If g_iDspLine(g_cInitData.DataKindCol(g_RCType)) >= 0 Then         '「ＵＩ表示設定あり」
                                        If g_cInitData.Disp(g_iDspLine(g_cInitData.DataKindCol(g_RCType))) = True Then         '「表示チェックON」
                                            If RCDispKind = 0 AndAlso i_Line = 5 AndAlso i > 0 Then
                                                If g_RCType = 0 Then
                                                    '起動から終了の場合
                                                    '値が異なる場合のみ設定データに入れる
                                                    If i_DataValue <> i_DataValue_OLD AndAlso i_DataValue <> CType(-1000, Single) AndAlso i_DataValue_OLD <> CType(-1000, Single) Then
                                                        Call mdlRateOfChange.CheckRCSetDataAuto(i_DataValue, i_DataValue_OLD)
                                                    End If
                                                    Call mdlRateOfChange.CheckRCData(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                                ElseIf g_dStartDateTimeInfo.AddHours(g_cInitData.RCStartTime(g_RCType)) <= dvwLogData(i).Item(3) Then
                                                    '開始から指定時後以降の場合
                                                    '値が異なる場合のみ設定データに入れる
                                                    If i_DataValue <> i_DataValue_OLD Then
                                                        Call mdlRateOfChange.CheckRCSetData(i_DataValue, i_DataValue_OLD)
                                                    End If
                                                    Call mdlRateOfChange.CheckRCData(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                                End If
                                            ElseIf RCDispKind = 1 AndAlso i_Line = g_cInitData.DataKindCol(g_RCType) AndAlso i > 0 Then
                                                Call mdlRateOfChange.CheckRCDataEdit(dvwLogData, i, i_DataY(i).X, i_DataY(i - 1).X)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Next

                End If

                ' i_Line only decides when DrawRCData is called. In display mode it is called
                ' twice, at i_Line 9 and at i_Line 5. In edit mode it is called once, when i_Line
                ' equals the rate-of-change column.
                For i_Line = 28 To 5 Step -1

                    If g_RCType <> 6 Then     '2015.11.20 ヒートポンプ時は除外する
                        If g_bColFlg(g_cInitData.DataKindCol(g_RCType)) = True Then         '「データあり」
                            If g_iDspLine(g_cInitData.DataKindCol(g_RCType)) >= 0 Then         '「ＵＩ表示設定あり」
                                If g_cInitData.Disp(g_iDspLine(g_cInitData.DataKindCol(g_RCType))) = True Then         '「表示チェックON」
                                    If (RCDispKind = 0 AndAlso i_Line = 5) OrElse (RCDispKind = 0 AndAlso i_Line = 9) OrElse (RCDispKind = 1 AndAlso i_Line = g_cInitData.DataKindCol(g_RCType)) Then
                                        Call DrawRCData(grv)    '実データにレートオブチェンジの内容があればラインを書く
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next i_Line

            End If

            ' The view is released here; the table it filtered stays in the data set. Next, the
            ' margins around the plot are painted white, which hides any part of a line that ran
            ' outside the plot because its value lay outside the axis range.
            dvwLogData.Dispose()

            '//////////////////////////////////////////////////////////////////////////////
            '   凡例（グラフの外枠）

            With pic_Graph
                ' TOPの白塗りつぶし
                grv.FillRectangle(Brushes.White, 0, 0, .Width, yy1)
                ' BOTTOMの白塗りつぶし
                grv.FillRectangle(Brushes.White, 0, yy2, .Width, .Height)
                ' LEFTの白塗りつぶし 
                grv.FillRectangle(Brushes.White, 0, 0, xx1, .Height)
                ' RIGHTの白塗りつぶし
                grv.FillRectangle(Brushes.White, xx2, 0, .Width, .Height)
            End With

            ' The frame is an open polyline from top-left down to bottom-left, across to
            ' bottom-right and up to top-right, so the top edge itself is not stroked.
            ReDim i_DataY(3)
            i_DataY(0).X = xx1
            i_DataY(0).Y = yy1

            i_DataY(1).X = xx1
            i_DataY(1).Y = yy2

            i_DataY(2).X = xx2
            i_DataY(2).Y = yy2

            i_DataY(3).X = xx2
            i_DataY(3).Y = yy1

            grv.DrawLines(Pens.Black, i_DataY)

            ' 圧力の外枠
            If g_bColFlg(27) = True OrElse g_bColFlg(28) = True Then
                ' The pressure axis is an L shape that runs from 30 to 50 pixels right of the plot
                ' along the bottom and then up to the top. Its scale labels are drawn at xx2 + 50
                ' below.
                ReDim i_DataY(2)
                i_DataY(0).X = xx2 + 30
                i_DataY(0).Y = yy2

                i_DataY(1).X = xx2 + 50
                i_DataY(1).Y = yy2

                i_DataY(2).X = xx2 + 50
                i_DataY(2).Y = yy1

                grv.DrawLines(Pens.Black, i_DataY)
            End If

            '   凡例（データ名称）
            posX = 30
            ' Legend entries are laid out five per row, 140 pixels apart (85 + 35 + 20), starting
            ' at x = 30, with rows 12 pixels apart. The sixth shown entry therefore starts the
            ' second row at (30, 12).
            posY = 0
            Dim q As Integer
            q = 0

            For i = 5 To 28

                ' Columns 5 to 28 appear in the legend under the same three conditions used for
                ' plotting, in physical column order rather than slot order.
                If g_bColFlg(i) = True AndAlso g_iDspLine(i) >= 0 Then         '「データあり」かつＵＩ表示設定あり

                    If g_cInitData.Disp(g_iDspLine(i)) = True Then         '「表示チェックON」 

                        Dim fbColor As New SolidBrush(g_cListName.LineColor(i))

                        grv.DrawString(g_cListName.GetListNameGL(i), fnt, _
                            fbColor, _
                            posX, posY)

                        fpCur.Width = 1

                        fpCur.DashStyle = g_cListName.LineStyle(i)
                        fpCur.Color = g_cListName.LineColor(i)

                        Dim ff As New StringFormat
                        ' The sample line starts right after the measured name text, 7 pixels
                        ' below its top, and is 35 pixels long. It uses the same pen style and
                        ' colour as the plotted line.
                        Dim fsz As SizeF = grv.MeasureString(g_cListName.GetListNameGL(i), fnt, 749, ff)
                        grv.DrawLine(fpCur, _
                            posX + fsz.Width, posY + 7, posX + fsz.Width + 35, posY + 7)
                        ff.Dispose()
                        fbColor.Dispose()

                        q += 1
                        If q >= 5 Then
                            posX = 30
                            posY = posY + 12
                            q = 0
                        Else
                            posX = posX + 85 + 35 + 20
                        End If
                    End If
                End If
            Next i

            ' The temperature-side captions go at the left. The humidity captions go at the right
            ' edge only when column 7 or 8 has data, and the pressure captions go further right
            ' when column 27 or 28 has data.
            grv.DrawString(rm.getString("G_TEMP"), fnt, Brushes.Black, 10, yy1 + 10)
            grv.DrawString(rm.getString("G_DO"), fnt, Brushes.Black, 10, yy1 + 25)
            If g_bColFlg(7) = True OrElse g_bColFlg(8) = True Then
                grv.DrawString(rm.getString("G_HUMI"), fnt, Brushes.Black, xx2 + 10, yy1 + 10)
                grv.DrawString(rm.getString("G_PRH"), fnt, Brushes.Black, xx2 + 10, yy1 + 25)
            End If

            If g_bColFlg(27) = True OrElse g_bColFlg(28) = True Then
                grv.DrawString(rm.getString("G_PRES2"), fnt, Brushes.Black, xx2 + 60, yy1 + 10)
                grv.DrawString(rm.getString(strPrsTxt_BARE), fnt, Brushes.Black, xx2 + 60, yy1 + 25)
            End If

            '//////////////////////////////////////////////////////////////////////////////
            '   y軸目盛

            For i = 0 To 100 Step 20

                ' Six scale labels run from the top (i = 0) to the bottom (i = 100) in 20 % steps,
                ' each shifted 7 pixels up. The value is min + (max − min) × (100 − i) / 100; with
                ' a 0 to 50 range, i = 20 gives 40.0 at yy1 + 0.2 × grh − 7.
                posY = yy1 + grh * (i / 100) - 7

                Dim dbValue As Double
                dbValue = g_dGraTempMin + (g_dGraTempMax - g_dGraTempMin) * ((100 - i) / 100)
                strString = dbValue.ToString("#0.0")
                grv.DrawString(strString, _
                         fnt, Brushes.Black, _
                           20, posY)

                ' The humidity scale uses the same steps at the right edge and appears only when
                ' column 7 or 8 has data.
                If g_bColFlg(7) = True OrElse g_bColFlg(8) = True Then
                    dbValue = g_dGraHumiMin + (g_dGraHumiMax - g_dGraHumiMin) * ((100 - i) / 100)
                    strString = dbValue.ToString("#0.0")
                    grv.DrawString(strString, _
                             fnt, Brushes.Black, _
                               xx2, posY)
                End If

                If g_bColFlg(27) = True OrElse g_bColFlg(28) = True Then

                    ' Pressure labels use three decimals for MPa, none for hPa and one for kPa.
                    If PaType = "MPa" Then
                        dbValue = g_dGraPresMin + (g_dGraPresMax - g_dGraPresMin) * ((100 - i) / 100)
                        strString = dbValue.ToString("#0.000")
                    ElseIf PaType = "hPa" Then
                        dbValue = g_dGraPresMin + (g_dGraPresMax - g_dGraPresMin) * ((100 - i) / 100)
                        strString = dbValue.ToString("#0")
                    ElseIf PaType = "kPa" Then
                        dbValue = g_dGraPresMin + (g_dGraPresMax - g_dGraPresMin) * ((100 - i) / 100)
                        strString = dbValue.ToString("#0.0")
                    End If

                    grv.DrawString(strString, _
                        fnt, Brushes.Black, _
                           xx2 + 50, posY)

                End If
            Next

            '   x軸目盛
            Dim hg_Date0 As Date
            Dim hg_Date6 As Date
            Dim strDt As String = ""
            For i = 0 To 6

                ' Seven time labels sit at grw/6 spacing, shifted 25 pixels left, with the date on
                ' one line and the time below it. Example: g_dGraHour = 24 puts them 4 hours
                ' apart, from the start to the start plus 24 hours.
                posX = xx1 + (i * (grw / 6)) - 25

                ' 7 ヵ所分表示
                strString = g_dGraFrom.AddHours(g_dGraHour / 6 * i).ToString(g_cInitData.DateFormatString)
                strDt = strString
                grv.DrawString(strString, _
                    fnt, Brushes.Black, _
                        posX, yy2 + 10)
                strString = g_dGraFrom.AddHours(g_dGraHour / 6 * i).ToString("    HH:mm")
                grv.DrawString(strString, _
                    fnt, Brushes.Black, _
                        posX, yy2 + 22)
                ' Date and time text are joined and parsed back so the first and last label times
                ' can be compared with the data's start and end. Seconds are not part of the
                ' parsed value.
                strDt = strDt & strString
                If i = 0 Then
                    hg_Date0 = DateTime.Parse(strDt)
                End If
                If i = 6 Then
                    hg_Date6 = DateTime.Parse(strDt)
                End If

            Next i

            ' グラフ移動ボタンの表示
            If hg_Date0 <= g_dStartDateTimeInfo Then
                ' The left buttons are disabled when the first label is at or before
                ' g_dStartDateTimeInfo. The right buttons are disabled when the last label is at
                ' or after g_dEndDateTimeInfo.
                cmd_LeftP.Enabled = False
                cmd_Left.Enabled = False
            Else
                cmd_LeftP.Enabled = True
                cmd_Left.Enabled = True
            End If
            If hg_Date6 >= g_dEndDateTimeInfo Then
                cmd_Right.Enabled = False
                cmd_RightP.Enabled = False
            Else
                cmd_Right.Enabled = True
                cmd_RightP.Enabled = True
            End If

            ' Undoボタンが有効の時：移動ボタンの無効化
            If cmd_Undo.Enabled = True Then
                cmd_LeftP.Enabled = False
                cmd_Left.Enabled = False
                cmd_Right.Enabled = False
                cmd_RightP.Enabled = False
            End If

            ' コメントの保存
            If txt_Memo.Modified() Then

                'データリストからキーになる日付を引き当てる
                Dim tmpDt As Date
                ' The memo is saved before the cursor position is updated below, so it is stored
                ' against the row the cursor was on before this redraw. The key time comes from
                ' lab_DateTime, or from GetNowData at the cursor x when that label is blank.
                If lab_DateTime.Text.Trim = "" Then
                    tmpDt = GetNowData(g_pGraNow.X)
                Else
                    tmpDt = DateTime.Parse(lab_DateTime.Text)
                End If

                SetGridRowComment(tmpDt.ToString(g_cInitData.DateFormatString & " HH:mm:ss"), txt_Memo.Text.Trim)

                ' Clearing Modified keeps the same memo from being saved again on the next redraw.
                txt_Memo.Modified = False

            End If

            ' 現在カーソル(静止位置）
            ReDim i_DataY(1)

            '   縦線
            i_DataY(0).X = g_pGraNow.X
            i_DataY(0).Y = yy1

            i_DataY(1).X = g_pGraNow.X
            i_DataY(1).Y = yy2

            ' DspX holds the cursor x as read before GetNowData is called.
            Dim DspX As Single = g_pGraNow.X

            ' A non-empty strDate must be text that DateTime.Parse accepts; GetNowData then
            ' receives that time instead of the cursor x.
            If strDate <> "" Then
                GetNowData(DateTime.Parse(strDate))
            Else
                GetNowData(DspX)
            End If

            ' The x is rounded half up to whole pixels: 123.5 becomes 124 and 123.4 becomes 123.
            Dim nowx As Integer = CInt(Fix(DspX + 0.5))

            i_DataY(0).X = nowx
            i_DataY(0).Y = yy1

            i_DataY(1).X = nowx
            i_DataY(1).Y = yy2

            grv.DrawLines(Pens.Black, i_DataY)
            ' Graphics, font and pens are disposed only on this path, and both pictures are shown
            ' again only after all drawing is done.
            grv.Dispose()
            grs.Dispose()
            fnt.Dispose()
            fpGird.Dispose()
            fpCur.Dispose()

            pic_Graph.Visible = True
            pic_State.Visible = True

        Catch ex As Exception
            ' Any exception aborts the rest of the redraw and is shown in a message box, and both
            ' pictures are made visible again.
            MessageBox.Show(ex.Message, "ERROR")
            pic_Graph.Visible = True
            pic_State.Visible = True
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

#End Region


End Class
