' Shows the readout panel beside the graph and handles its navigation, zoom-undo, EXP and print
' buttons. The date overload of GetNowData finds the row of the "Graph" table in g_dSetOrg nearest
' to a time and fills up to ten name/value label pairs. The coordinate overload first turns a
' pixel X into that time using the plot area from getGraphViewAreaValue. The move buttons shift
' g_dGraFrom by fractions of the visible span g_dGraHour and redraw through GraphMove. Undo
' restores saved view limits from g_ExpData, and the EXP checkbox and undo together decide when
' navigation controls are enabled again.
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '参照ボタン　読込位置復帰 and EXPなど時間移動処理
    Private Function GetNowData(ByVal dDate As Date) As Date
        Try
            ' The input date is the default result, so an empty table or an exception hands the
            ' caller back the date it passed in.
            GetNowData = dDate

            ' Every slot is cleared first, so slots left unused by fewer enabled columns show
            ' blank rather than the previous reading.
            lab_Mlti1_H.Text = ""
            lab_Mlti1.Text = ""
            lab_Mlti2_H.Text = ""
            lab_Mlti2.Text = ""
            lab_Mlti3_H.Text = ""
            lab_Mlti3.Text = ""
            lab_Mlti4_H.Text = ""
            lab_Mlti4.Text = ""
            lab_Mlti5_H.Text = ""
            lab_Mlti5.Text = ""
            lab_Mlti6_H.Text = ""
            lab_Mlti6.Text = ""
            lab_Mlti7_H.Text = ""
            lab_Mlti7.Text = ""
            lab_Mlti8_H.Text = ""
            lab_Mlti8.Text = ""
            lab_Mlti9_H.Text = ""
            lab_Mlti9.Text = ""
            lab_Mlti10_H.Text = ""
            lab_Mlti10.Text = ""
            lab_DateTime.Text = ""
            txt_Memo.Text = ""
            lab_State.Text = ""

            ' Column 3 of each row is read as its timestamp.
            Dim wDv As New DataView(g_dSetOrg.Tables("Graph"))
            Dim idx As Integer
            Dim clrIdx As Color
            Dim MsIdx As Integer = 0
            Dim strMess As String  '///値保持用
            Dim strKenmei As String = ""
            If wDv.Count < 1 Then
                txt_Memo.Enabled = False
            Else
                Dim idx2 As Integer = -1
                ' The match window in seconds is the visible span divided by 720, plus one. For
                ' example, with g_dGraHour = 2 it is 7200 / 720 + 1 = 11 seconds, so only rows
                ' less than 11 seconds from dDate can match.
                Dim vDiff As Object = g_dGraHour * 3600 / 720 + 1
                Dim vDiff2 As Integer
                Dim dtKenmei As Date = dDate
                For idx = 0 To wDv.Count - 1
                    '検索ポイントと一致するデータ位置を取得
                    vDiff2 = Math.Abs(DateDiff(DateInterval.Second, dDate, (CType(wDv.Item(idx).Item(3), Date)), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                    ' vDiff shrinks to the best distance so far, so the loop ends on the nearest
                    ' row. The comparison is strict, so of two equally near rows the earlier one
                    ' wins.
                    If vDiff2 < vDiff Then
                        vDiff = vDiff2
                        idx2 = idx
                        dtKenmei = (CType(wDv.Item(idx).Item(3), Date))
                    End If
                Next
                ' If no row falls inside the window, idx2 stays -1 and the input date is returned
                ' unchanged.
                GetNowData = dtKenmei

                lab_DateTime.Text = dtKenmei.ToString(g_cInitData.DateFormatString & " HH:mm:ss")

                '///メモデータがあればリード
                If lab_DateTime.Text.Trim = "" Then
                    txt_Memo.Enabled = False
                Else
                    txt_Memo.Enabled = True
                End If
                ' Column 30 holds the memo and column 4 holds the state. With no row in the window
                ' they stay empty, as do the values below.
                If idx2 >= 0 Then txt_Memo.Text = wDv.Item(idx2).Item(30).ToString

                If idx2 >= 0 Then lab_State.Text = wDv.Item(idx2).Item(4).ToString '状態

                '２マルチライン目から
                For idx = 5 To 28
                    If g_bColFlg(idx) AndAlso g_iDspLine(idx) >= 0 AndAlso g_cInitData.Disp(g_iDspLine(idx)) = True Then
                        ' MsIdx numbers the shown columns 1, 2, 3 and so on, picking the label
                        ' slot. From the eleventh shown column on, no Case matches, so those
                        ' values are not displayed.
                        MsIdx = MsIdx + 1
                        '値の編集
                        If idx2 < 0 OrElse IsDBNull(wDv.Item(idx2).Item(idx)) Then
                            strMess = ""
                        ElseIf wDv.Item(idx2).Item(idx) = "" Then
                            strMess = ""
                        Else
                            ' The unit suffix depends on the column. Columns 7, 8 and 23 to 26 get
                            ' G_PRH2 unless the value is "---" or "OFF". Columns 27 and 28 get the
                            ' strPrsTxt_FRAME text unless it is "---". All others get G_DO2. For
                            ' example, "1.5" in column 24 becomes "1.5" followed by the G_PRH2
                            ' string.
                            Select Case idx
                                Case 7, 8, 23 To 26
                                    '圧力、流量、キロワット
                                    If wDv.Item(idx2).Item(idx) = "---" Then
                                        strMess = "---"
                                    ElseIf wDv.Item(idx2).Item(idx) = "OFF" Then
                                        strMess = "OFF"
                                    Else
                                        strMess = wDv.Item(idx2).Item(idx) & rm.getString("G_PRH2")
                                    End If
                                Case 27, 28
                                    '時間
                                    If wDv.Item(idx2).Item(idx) = "---" Then
                                        strMess = "---"
                                    Else
                                        strMess = wDv.Item(idx2).Item(idx) & rm.getString(strPrsTxt_FRAME)
                                    End If
                                Case Else
                                    '座標、温度、湿度
                                    If wDv.Item(idx2).Item(idx) = "---" Then
                                        strMess = "---"
                                    Else
                                        strMess = wDv.Item(idx2).Item(idx) & rm.getString("G_DO2")
                                    End If
                            End Select
                        End If
                        Dim vBox As Object = IIf(g_iDspLine(idx) >= 0, Color.Black, Color.Gray)
                        clrIdx = CType(vBox, Color)
                        ' The header text for the slot comes from the list-name lookup for this
                        ' column index.
                        strKenmei = g_cListName.GetListNameGL(idx)

                        Select Case MsIdx
                            Case 1
                                lab_Mlti1_H.Text = strKenmei
                                lab_Mlti1_H.ForeColor = clrIdx
                                lab_Mlti1.Text = strMess
                                lab_Mlti1.ForeColor = clrIdx
                            Case 2
                                lab_Mlti2_H.Text = strKenmei
                                lab_Mlti2_H.ForeColor = clrIdx
                                lab_Mlti2.Text = strMess
                                lab_Mlti2.ForeColor = clrIdx
                            Case 3
                                lab_Mlti3_H.Text = strKenmei
                                lab_Mlti3_H.ForeColor = clrIdx
                                lab_Mlti3.Text = strMess
                                lab_Mlti3.ForeColor = clrIdx
                            Case 4
                                lab_Mlti4_H.Text = strKenmei
                                lab_Mlti4_H.ForeColor = clrIdx
                                lab_Mlti4.Text = strMess
                                lab_Mlti4.ForeColor = clrIdx
                            Case 5
                                lab_Mlti5_H.Text = strKenmei
                                lab_Mlti5_H.ForeColor = clrIdx
                                lab_Mlti5.Text = strMess
                                lab_Mlti5.ForeColor = clrIdx
                            Case 6
                                lab_Mlti6_H.Text = strKenmei
                                lab_Mlti6_H.ForeColor = clrIdx
                                lab_Mlti6.Text = strMess
                                lab_Mlti6.ForeColor = clrIdx
                            Case 7
                                lab_Mlti7_H.Text = strKenmei
                                lab_Mlti7_H.ForeColor = clrIdx
                                lab_Mlti7.Text = strMess
                                lab_Mlti7.ForeColor = clrIdx
                            Case 8
                                lab_Mlti8_H.Text = strKenmei
                                lab_Mlti8_H.ForeColor = clrIdx
                                lab_Mlti8.Text = strMess
                                lab_Mlti8.ForeColor = clrIdx
                            Case 9
                                lab_Mlti9_H.Text = strKenmei
                                lab_Mlti9_H.ForeColor = clrIdx
                                lab_Mlti9.Text = strMess
                                lab_Mlti9.ForeColor = clrIdx
                            Case 10
                                lab_Mlti10_H.Text = strKenmei
                                lab_Mlti10_H.ForeColor = clrIdx
                                lab_Mlti10.Text = strMess
                                lab_Mlti10.ForeColor = clrIdx
                        End Select

                    End If '//表示ON の場合

                Next
            End If

            wDv.Dispose()

            ' Refreshes the group box so the new label texts are repainted together.
            GrB_NowData.Refresh()

        Catch ex As Exception
            ' After an error the function still returns, with whatever date GetNowData held at
            ' that moment.
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Function

    '指定座標位置のデータ取得
    Private Function GetNowData(ByRef X As Single) As Date

        Try
            Dim fTop As Single
            Dim fBottom As Single
            Dim fLeft As Single
            Dim fRight As Single
            Dim fHeight As Single
            Dim fWidth As Single
            ' The plot-area bounds come back through the ByRef arguments and are needed before X
            ' can be mapped.
            Call getGraphViewAreaValue(fTop, fBottom, fLeft, fRight, fWidth, fHeight)
            Dim dDate As Date
            'GetNowData()と同様の処理
            dDate = g_dGraFrom.AddHours((X - fLeft) / fWidth * g_dGraHour)

            ' The nearest-row date becomes the result, and this call also fills the readout
            ' labels.
            GetNowData = GetNowData(dDate)

            '位置修正
            Dim dblTempH As Double
            Dim dHour As Double
            ' Inverse of the mapping above, using dDate measured in seconds by DateDiff. The pixel
            ' it gives is written back through the ByRef X.
            dblTempH = DateDiff(DateInterval.Second, g_dGraFrom, dDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 60 / 60
            dHour = dblTempH / g_dGraHour * fWidth + fLeft
            X = CSng(dHour)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Function

    ''' <summary>
    ''' Checking the box disables the move buttons, the init and select groups and the RC edit
    ''' buttons. Unchecking re-enables them only when g_bGraNowExp is not set.
    ''' </summary>
    Private Sub CHK_Exp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CHK_Exp.CheckedChanged

        If Me.CHK_Exp.Checked = True Then
            CHK_Exp.Text = rm.getString("EXP_MODE")
            CHK_Exp.ForeColor = Drawing.Color.Red
            'オペレーションの中で 記録中止と記録開始を除く
            cmd_LeftP.Enabled = False
            cmd_Left.Enabled = False
            cmd_Right.Enabled = False
            cmd_RightP.Enabled = False

            GrB_Init.Enabled = False

            GrB_Select_G.Enabled = False

            cmd_RCEdit.Enabled = False
            cmd_RCEditClear.Enabled = False
        Else
            CHK_Exp.Text = rm.getString("EXP")
            CHK_Exp.ForeColor = Drawing.Color.Black
            '!EXP動作に入ったときの設定状態でEXPモードの時は飛ばす
            If g_bGraNowExp Then GoTo cEND
            cmd_LeftP.Enabled = True
            cmd_Left.Enabled = True
            cmd_Right.Enabled = True
            cmd_RightP.Enabled = True
            GrB_Init.Enabled = True
            GrB_Select_G.Enabled = True
            cmd_RCEdit.Enabled = True
            cmd_RCEditClear.Enabled = True

        End If
cEND:
    End Sub

    '拡大/アンドゥ ボタン
    Private Sub cmd_Undo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Undo.Click

        Try
            ' The count is decremented before indexing, so the entry restored is the one stored at
            ' the new, lower count.
            g_ExpCnt -= 1
            With g_ExpData(g_ExpCnt)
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
            ' Redraws with the restored limits and the current g_RCDispKind.
            GraphMove("", g_RCDispKind)

            CHK_Exp.Enabled = True
            ' At count 1, the next undo returns to the unzoomed state, so the button is relabelled
            ' as a zoom reset.
            If g_ExpCnt = 1 Then
                cmd_Undo.Text = rm.getString("RESET_ZOOM")
            ElseIf g_ExpCnt = 0 Then    '0になったときはUndo不可
                ' At 0 the button is disabled, which stops a further decrement to -1. Everything
                ' the EXP checkbox disabled is then turned back on and the zoom flag is cleared.
                cmd_Undo.Enabled = False
                GrB_Init.Enabled = True
                GrB_Select_G.Enabled = True
                cmd_LeftP.Enabled = True
                cmd_Left.Enabled = True
                cmd_Right.Enabled = True
                cmd_RightP.Enabled = True
                cmd_RCEdit.Enabled = True
                cmd_RCEditClear.Enabled = True
                g_bGraNowExp = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Sub

    '移動ボタン
    Private Sub cmd_Move_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_LeftP.Click, cmd_Left.Click, cmd_Right.Click, cmd_RightP.Click
        Try
            ' Confirms before moving when g_RCDispKind is 1 and g_RCType is not 6. Cancel is the
            ' default button, and choosing it leaves the view untouched.
            If g_RCType <> 6 AndAlso g_RCDispKind = 1 Then  'edit
                If MessageBox.Show(rm.getString("T_EDIT_CLEAR"), rm.getString("TAITL"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
                    Exit Sub
                End If
            End If
            ' The sender's Tag picks the step: 1 and 4 move a full span back or forward, 2 and 3
            ' move half a span. For example, with g_dGraHour = 24, tag 2 moves g_dGraFrom back 12
            ' hours. Any other tag leaves it in place but still redraws.
            Dim tag As Object = sender.tag
            If tag = 1 Then
                g_dGraFrom = g_dGraFrom.AddHours(g_dGraHour * -1)
            ElseIf tag = 2 Then
                g_dGraFrom = g_dGraFrom.AddHours(g_dGraHour * -0.5)
            ElseIf tag = 3 Then
                g_dGraFrom = g_dGraFrom.AddHours(g_dGraHour * 0.5)
            ElseIf tag = 4 Then
                g_dGraFrom = g_dGraFrom.AddHours(g_dGraHour * 1)

            End If

            '表示範囲内に収める
            '//スタートよりグラフスタートの方が未→スート
            If g_dStartDateTimeInfo <= g_dGraFrom AndAlso g_dGraFrom <= g_dEndDateTimeInfo Then
                dtp_SetStartTime_D.Value = g_dGraFrom.ToString("yyyy/MM/dd")
                dtp_SetStartTime_T.Value = g_dGraFrom
            ElseIf g_dStartDateTimeInfo > g_dGraFrom Then
                dtp_SetStartTime_D.Value = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SetStartTime_T.Value = g_dStartDateTimeInfo
            Else
                dtp_SetStartTime_D.Value = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SetStartTime_T.Value = g_dEndDateTimeInfo
            End If

            ' Redraws with display kind 0, not g_RCDispKind.
            GraphMove("", 0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Sub


    ' '▲印刷
    Private Sub cmd_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Print.Click

        Try
            ' Margins are in hundredths of an inch, with a larger top margin than the others.
            Dim MarginView As Margins = PrintDocument1.PrinterSettings.DefaultPageSettings.Margins
            MarginView.Left = 10         '// 左余白
            MarginView.Top = 20          '// 上余白
            MarginView.Right = 10        '// 右余白
            MarginView.Bottom = 10       '// 下余白
            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSomePages = False
            PrintDialog1.AllowPrintToFile = False

            If PrintDialog1.ShowDialog() = DialogResult.OK Then

                ' Sets list-print mode and zeroes the page and line counters before each job is
                ' started.
                PrintMode = enmPrintMode.PRINT_LIST
                g_iPrintPage = 0
                g_iPrintLine = 0

                PrintDocument1.Print()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub

End Class
