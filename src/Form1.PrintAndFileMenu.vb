' Prints the RC measurement screen as a multi-page job and handles several commands of the main
' form's menu. The print handler is a state machine driven by PrintMode and the shared counters
' g_iPrintPage and g_iPrintLine. The first list page prints the header fields and the RC table.
' MemoPrint then fills the rest of that page, and each later list page, with memo rows, resuming
' at g_iPrintLine. Once the memos run out, the next page prints the graph image and ends the job.
' The menu handlers open Form3, Form4 and the version dialog, and save memos only when the memo
' text or a grid row has changed.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call prints one page, and the page it prints depends on PrintMode and g_iPrintPage,
    ''' which this handler advances. A job therefore has to start with PrintMode at PRINT_LIST and
    ''' with g_iPrintPage and g_iPrintLine at zero.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Try
            Dim line_height As Single '１行の高さ
            Dim len As Integer
            Dim objFont As New System.Drawing.Font(rm.getString("FONT").ToString, 8) '標準フォント
            Dim top As Single = e.MarginBounds.Top
            Dim left As Single = e.MarginBounds.Left
            Dim right As Single = e.MarginBounds.Right
            Dim bottom As Single = e.MarginBounds.Bottom
            ' Identity order, so printed column ii shows label ii; WriteTblPrintHeader and
            ' MakeVerticalSkip both index their label arrays through it.
            Dim ColParamOrder() As Integer = {0, 1, 2, 3, 4, 5, 6, 7}
            ' Ten slots: MakeVerticalSkip fills 0 to 8, the left edges of the eight columns plus
            ' the right edge of the last one.
            Dim iPos(ColParamOrder.Length + 1) As Integer
            Dim s As String
            Dim pBlack As New Pen(System.Drawing.Color.Black, 0.25!)

            Dim sText As String = ""

            Select Case Me.PrintMode
                Case enmPrintMode.PRINT_LIST

                    If g_iPrintPage = 0 Then

                        ' Column positions are computed only on the first page, because the RC
                        ' table is printed only there.
                        MakeVerticalSkip(e, e.MarginBounds.Left, iPos, objFont, ColParamOrder)

                        '1.タイトル
                        sText = rm.getString("TAITL") 'RC測定管理

                        ' Centres the title by subtracting half its measured width from the middle
                        ' of the margins. With margins 100 to 750 and a 120-wide title, len is 60
                        ' and x is 425 - 60 = 365. The y position is halfway into the top margin.
                        len = e.Graphics.MeasureString(sText, objFont, 1024).Width \ 2

                        e.Graphics.DrawString(sText, objFont, Brushes.Black, (e.MarginBounds.Left + e.MarginBounds.Right) \ 2 - len, e.MarginBounds.Top \ 2)

                        '2.印刷日付
                        'この印刷日で出力される値は文字コードによって結果が異なる可能性があるので注意が必要です。
                        sText = Now.ToString(g_cInitData.DateFormatString)

                        ' The date is right-aligned by starting it one full text width left of the
                        ' right margin.
                        len = e.Graphics.MeasureString(sText, objFont, 1024).Width
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Right - len, e.MarginBounds.Top \ 2)

                        '3.ファイル名
                        sText = rm.getString("FILE_NAME") & ":  " & System.IO.Path.GetFileName(g_strFullName).Trim
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Left, top)

                        ' Header lines are stacked 16 units apart, starting from MarginBounds.Top.
                        top = top + 16
                        sText = lab_Type_H.Text & ":  " & txt_Type.Text & "    "
                        sText = sText & lab_ChbName_H.Text & ":  " & txt_ChbName.Text & "    "
                        sText = sText & lab_Sampling_H.Text & ":  " & txt_Sampling.Text & "    "
                        sText = sText & lab_LogCnt_H.Text & ":  " & txt_LogCnt.Text
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Left, top)

                        top = top + 16
                        sText = lab_StartTime_H.Text & ":  " & txt_StartTime.Text & "    "
                        sText = sText & lab_EndTime_H.Text & ":  " & txt_EndTime.Text
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Left, top)

                        top = top + 16
                        sText = lab_FileMemo_H.Text & ":  " & txt_FileMemo.Text
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Left, top)

                        top = top + 16
                        top = top + 16
                        sText = lab_DateTime_H.Text & "  " & lab_DateTime.Text & "    "
                        sText = sText & lab_State_H.Text & "  " & lab_State.Text
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Left, top)

                        top = top + 16
                        sText = lab_Mlti1_H.Text & "  " & lab_Mlti1.Text & "    "
                        sText = sText & lab_Mlti2_H.Text & "  " & lab_Mlti2.Text & "    "
                        sText = sText & lab_Mlti3_H.Text & "  " & lab_Mlti3.Text & "    "
                        sText = sText & lab_Mlti4_H.Text & "  " & lab_Mlti4.Text & "    "
                        sText = sText & lab_Mlti5_H.Text & "  " & lab_Mlti5.Text
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Left, top)

                        top = top + 16
                        sText = lab_Mlti6_H.Text & "  " & lab_Mlti6.Text & "    "
                        sText = sText & lab_Mlti7_H.Text & "  " & lab_Mlti7.Text & "    "
                        sText = sText & lab_Mlti8_H.Text & "  " & lab_Mlti8.Text & "    "
                        sText = sText & lab_Mlti9_H.Text & "  " & lab_Mlti9.Text & "    "
                        sText = sText & lab_Mlti10_H.Text & "  " & lab_Mlti10.Text
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Left, top)
                        ' An extra 16-unit gap follows the second multi-value line only when its
                        ' text is not blank after trimming.
                        If sText.Trim <> "" Then top = top + 16

                        top = top + 16
                        ' The RC table is skipped entirely when g_RCType is 6.
                        If g_RCType <> 6 Then
                            'RC測定量データ

                            Dim iCnt As Integer = 0
                            Dim iCntPos As Integer = 0
                            ' ilineCnt drops the text 2 units below the row's upper rule; iCntPos
                            ' is a horizontal text offset, here 0.
                            Dim ilineCnt As Integer = 2

                            For ii = 0 To 4

                                ' A slot whose start date shows "---" is skipped. Rows are
                                ' numbered by iCnt, so numbering stays consecutive: if only slots
                                ' 0 and 3 are filled, they print as 1 and 2.
                                If ColRCStartDate(ii).Text <> "---" Then

                                    If iCnt = 0 Then
                                        ' The header is drawn once, before the first printed row.
                                        ' Through its ByRef parameter it moves top down by 18: the
                                        ' 16-unit row plus the 2-unit double rule.
                                        WriteTblPrintHeader(e, ColParamOrder, iPos, 16, top, pBlack)
                                    End If

                                    e.Graphics.DrawString(CStr(iCnt + 1), objFont, Brushes.Black, iPos(0) + iCntPos, top + ilineCnt) 'index
                                    e.Graphics.DrawLine(pBlack, iPos(0), top, iPos(0), top + 16)
                                    e.Graphics.DrawString(ColRCStartDate(ii).Text, objFont, Brushes.Black, iPos(1) + iCntPos, top + ilineCnt) '開始時Date
                                    e.Graphics.DrawLine(pBlack, iPos(1), top, iPos(1), top + 16)
                                    e.Graphics.DrawString(ColRCEndDate(ii).Text, objFont, Brushes.Black, iPos(2) + iCntPos, top + ilineCnt) '終了時Date
                                    e.Graphics.DrawLine(pBlack, iPos(2), top, iPos(2), top + 16)
                                    e.Graphics.DrawString(ColRCStartTemp(ii).Text, objFont, Brushes.Black, iPos(3) + iCntPos, top + ilineCnt) '開始時温度
                                    e.Graphics.DrawLine(pBlack, iPos(3), top, iPos(3), top + 16)
                                    e.Graphics.DrawString(ColRCEndTemp(ii).Text, objFont, Brushes.Black, iPos(4) + iCntPos, top + ilineCnt) '終了時温度
                                    e.Graphics.DrawLine(pBlack, iPos(4), top, iPos(4), top + 16)
                                    e.Graphics.DrawString(ColRCdeltaDate(ii).Text, objFont, Brushes.Black, iPos(5) + iCntPos, top + ilineCnt) '経過時間
                                    e.Graphics.DrawLine(pBlack, iPos(5), top, iPos(5), top + 16)
                                    e.Graphics.DrawString(ColRCdeltaTemp(ii).Text, objFont, Brushes.Black, iPos(6) + iCntPos, top + ilineCnt) '温度差
                                    e.Graphics.DrawLine(pBlack, iPos(6), top, iPos(6), top + 16)
                                    e.Graphics.DrawString(ColRC(ii).Text, objFont, Brushes.Black, iPos(7) + iCntPos, top + ilineCnt) 'RC量
                                    e.Graphics.DrawLine(pBlack, iPos(7), top, iPos(7), top + 16)
                                    ' iPos(8) closes the right side of the last column.
                                    e.Graphics.DrawLine(pBlack, iPos(8), top, iPos(8), top + 16)

                                    iCnt += 1

                                    top = top + 16
                                    ' The row's bottom rule is drawn after top advances, so it
                                    ' also serves as the upper rule of the next row.
                                    e.Graphics.DrawLine(pBlack, iPos(0), top, iPos(8), top)

                                End If

                            Next

                            If iCnt > 0 Then top = top + 16

                        End If

                        ' MemoPrint returns True when the page filled up and memo rows remain, so
                        ' the next page is another list page. False switches the next page to the
                        ' graph. HasMorePages is set True either way because the graph page still
                        ' follows.
                        If MemoPrint(e, top) Then
                            Me.PrintMode = enmPrintMode.PRINT_LIST
                        Else
                            Me.PrintMode = enmPrintMode.PRINT_GRAPH
                            e.PageSettings.Landscape = True
                        End If

                        e.HasMorePages = True
                        g_iPrintPage += 1


                    Else

                        '1.タイトル
                        sText = rm.getString("TAITL") 'RC測定管理

                        len = e.Graphics.MeasureString(sText, objFont, 1024).Width \ 2

                        e.Graphics.DrawString(sText, objFont, Brushes.Black, (e.MarginBounds.Left + e.MarginBounds.Right) \ 2 - len, e.MarginBounds.Top \ 2)

                        '2.印刷日付
                        'この印刷日で出力される値は文字コードによって結果が異なる可能性があるので注意が必要です。
                        sText = Now.ToString(g_cInitData.DateFormatString)

                        len = e.Graphics.MeasureString(sText, objFont, 1024).Width
                        e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Right - len, e.MarginBounds.Top \ 2)

                        ' Continuation list pages carry only the title, the date and memo rows,
                        ' starting at the top margin.
                        If MemoPrint(e, e.MarginBounds.Top) Then
                            Me.PrintMode = enmPrintMode.PRINT_LIST
                        Else
                            Me.PrintMode = enmPrintMode.PRINT_GRAPH
                            e.PageSettings.Landscape = True 'グラフは横印刷
                        End If

                        e.HasMorePages = True
                        g_iPrintPage += 1

                    End If

                Case enmPrintMode.PRINT_GRAPH

                    '1.タイトル
                    sText = rm.getString("TAITL") 'RC測定管理
                    len = e.Graphics.MeasureString(sText, objFont, 1024).Width \ 2
                    e.Graphics.DrawString(sText, objFont, Brushes.Black, (e.MarginBounds.Left + e.MarginBounds.Right) \ 2 - len, e.MarginBounds.Top \ 2)

                    '2.印刷日付
                    'この印刷日で出力される値は文字コードによって結果が異なる可能性があるので注意が必要です。
                    sText = Now.ToString(g_cInitData.DateFormatString)
                    len = e.Graphics.MeasureString(sText, objFont, 1024).Width
                    e.Graphics.DrawString(sText, objFont, Brushes.Black, e.MarginBounds.Right - len, e.MarginBounds.Top \ 2)

                    ' top still equals MarginBounds.Top here, so the image is scaled to fit the
                    ' whole margin box, keeping its aspect ratio by taking the smaller factor.
                    ' With a 1000x700 box and an 800x400 image, the factors are 1.25 and 1.75, so
                    ' the image prints at 1000x500.
                    Dim dWidthScale As Double = (right - left) / pic_Graph.BackgroundImage.Width
                    Dim dHeightScale As Double = (bottom - top) / pic_Graph.BackgroundImage.Height

                    Dim dScale As Double
                    dScale = IIf(dWidthScale < dHeightScale, dWidthScale, dHeightScale)
                    e.Graphics.DrawImage(pic_Graph.BackgroundImage, left, top, CInt(pic_Graph.BackgroundImage.Width * dScale), CInt(pic_Graph.BackgroundImage.Height * dScale))

                    g_iPrintPage += 1
                    ' The graph page is always the last page of the job.
                    e.HasMorePages = False

            End Select

            ' The page number is drawn after g_iPrintPage is incremented, so the first page shows
            ' 1. It sits 16 units above the middle of the bottom margin: with page height 1100 and
            ' bottom 1000, y is 1050 - 16 = 1034.
            e.Graphics.DrawString(g_iPrintPage, objFont, Brushes.Black, (left + right) \ 2, (e.PageBounds.Height + bottom) \ 2 - 16)
            objFont.Dispose()
            pBlack.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub

    ''' <summary>
    ''' Prints memo rows from the position given by lngTop, continuing from row g_iPrintLine. It
    ''' returns True only when the page ran out while rows remain, and False when the last row was
    ''' printed or no rows were left to print.
    ''' </summary>
    Private Function MemoPrint(ByVal clsPrint As System.Drawing.Printing.PrintPageEventArgs, ByVal lngTop As Long) As Boolean
        Dim blnRet As Boolean
        Try
            blnRet = False

            Dim dtvData As DataView
            ' Selects the rows whose time column lies within g_dGraHour hours of g_dGraFrom and
            ' whose memo column is not empty, sorted by time. The dates go into the filter as #
            ' literals in the configured date format.
            dtvData = New DataView(g_dSetOrg.Tables("Test"), g_sColName(3) & ">= #" & g_dGraFrom.ToString(g_cInitData.DateFormatString & " HH:mm:ss") & "# and " & g_sColName(3) & "<= #" & g_dGraFrom.AddHours(g_dGraHour).ToString(g_cInitData.DateFormatString & " HH:mm:ss") & "# and " & g_sColName(30) & " <> '' ", g_sColName(3), DataViewRowState.CurrentRows)

            ' g_iPrintLine is the cursor shared across pages. When it already covers every
            ' matching row, nothing is drawn and False is returned.
            If dtvData.Count > g_iPrintLine Then

                Dim penWriteLine As New Pen(System.Drawing.Color.Black, 0.2!)
                Dim objFont As New System.Drawing.Font(rm.getString("FONT").ToString, 8)
                Dim brWriteBrush As Brush = Brushes.Black

                Dim iLineHeight_Data As Long = 20
                Dim lngLeft As Long = clsPrint.MarginBounds.Left
                Dim lngRight As Long = clsPrint.MarginBounds.Left + clsPrint.MarginBounds.Width
                ' Leaves a 10-unit gap between the preceding content and the memo table.
                lngTop += 10

                clsPrint.Graphics.DrawLine(penWriteLine, lngLeft, lngTop, lngRight, lngTop)
                clsPrint.Graphics.DrawLine(penWriteLine, lngLeft, lngTop + iLineHeight_Data, lngRight, lngTop + iLineHeight_Data)
                ' A second rule 2 units below the header row forms the double line under the
                ' header.
                clsPrint.Graphics.DrawLine(penWriteLine, lngLeft, lngTop + iLineHeight_Data + 2, lngRight, lngTop + iLineHeight_Data + 2)

                clsPrint.Graphics.DrawLine(penWriteLine, lngLeft, lngTop, lngLeft, lngTop + iLineHeight_Data + 2)
                ' The divider at 117 separates the time column from the memo column; their labels
                ' start at 5 and 122.
                clsPrint.Graphics.DrawLine(penWriteLine, lngLeft + 117, lngTop, lngLeft + 117, lngTop + iLineHeight_Data)
                clsPrint.Graphics.DrawLine(penWriteLine, lngRight, lngTop, lngRight, lngTop + iLineHeight_Data + 2)
                clsPrint.Graphics.DrawString(rm.getString("G_DAY"), objFont, brWriteBrush, lngLeft + 5, lngTop + 3) '期間
                clsPrint.Graphics.DrawString(rm.getString("MEMO"), objFont, brWriteBrush, lngLeft + 122, lngTop + 3) 'メモ

                lngTop += iLineHeight_Data + 2

                blnRet = True

                ' A row is started whenever its top is not below the bottom margin, so the last
                ' row on a page can extend up to 20 units past that margin.
                Do Until clsPrint.MarginBounds.Top + clsPrint.MarginBounds.Height < lngTop
                    Dim sMemo As String = ""
                    Dim sLine() As String

                    ' The row is read by column position, 30 for the memo and 3 for the time.
                    sMemo = dtvData.Item(g_iPrintLine).Item(30).ToString.Trim

                    clsPrint.Graphics.DrawLine(penWriteLine, lngLeft, lngTop, lngRight, lngTop)
                    clsPrint.Graphics.DrawLine(penWriteLine, lngLeft, lngTop + iLineHeight_Data, lngRight, lngTop + iLineHeight_Data)

                    clsPrint.Graphics.DrawLine(penWriteLine, lngLeft, lngTop, lngLeft, lngTop + iLineHeight_Data)
                    clsPrint.Graphics.DrawLine(penWriteLine, lngLeft + 117, lngTop, lngLeft + 117, lngTop + iLineHeight_Data)
                    clsPrint.Graphics.DrawLine(penWriteLine, lngRight, lngTop, lngRight, lngTop + iLineHeight_Data)
                    clsPrint.Graphics.DrawString(CDate(dtvData.Item(g_iPrintLine).Item(3)).ToString(g_cInitData.DateFormatString & " HH:mm:ss"), objFont, brWriteBrush, lngLeft + 5, lngTop + 3) '取り込み日付
                    clsPrint.Graphics.DrawString(sMemo, objFont, brWriteBrush, lngLeft + 120, lngTop + 3) 'メモ

                    g_iPrintLine += 1

                    ' Reaching the end of the view ends the loop with False. Otherwise blnRet
                    ' stays True and the next row is tried.
                    If dtvData.Count <= g_iPrintLine Then
                        blnRet = False
                        Exit Do
                    End If

                    lngTop += iLineHeight_Data

                Loop

                dtvData.Dispose()
                penWriteLine.Dispose()
                objFont.Dispose()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

        Return blnRet

    End Function

    ''' <summary>
    ''' Fills Val with cumulative column x positions starting at WritePos. Each column's width is
    ''' that of a sample value or label plus 5, so the columns fit their widest expected content.
    ''' </summary>
    Private Sub MakeVerticalSkip(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal WritePos As Integer, ByRef Val() As Integer, ByVal objFont As System.Drawing.Font, ByVal ColParamOrder() As Integer)

        Dim ii As Integer
        Dim ijizen As Integer
        Dim ColParam(8) As String

        ColParam(0) = rm.GetString("RC")
        ColParam(1) = g_dStartDateTimeInfo.ToString(g_cInitData.DateFormatString + " HH:mm:ss")
        ColParam(2) = g_dEndDateTimeInfo.ToString(g_cInitData.DateFormatString + " HH:mm:ss")
        ColParam(3) = rm.getString("RC_STARTTEMP") '開始時温度
        ColParam(4) = rm.getString("RC_ENDTEMP") '終了時温度
        ColParam(5) = rm.GetString("RC_DELTADATE")
        ColParam(6) = rm.GetString("RC_DELTATEMP")
        ' "1000.0" plus the unit serves as the width sample for the RC value column.
        ColParam(7) = (1000).ToString("#0.0") & " " & rm.getString("RC_TANI")

        Val(0) = WritePos

        For ii = 0 To ColParamOrder.Length - 1
            Dim c_FontSize As SizeF = e.Graphics.MeasureString(ColParam(ColParamOrder(ii)), objFont, 1024)
            ' Each edge is the previous edge plus the measured width plus 5, rounded when stored
            ' in the Integer array. With WritePos 100 and a 20.4-wide first sample, Val(1) is 125.
            Val(ii + 1) = Val(ii) + c_FontSize.Width + 5.0!
        Next

    End Sub

    ''' <summary>
    ''' Draws the table's header row at top, with column lines at the supplied x positions, closed
    ''' by a double rule. It returns the new top through ByRef, 2 units below the rule.
    ''' </summary>
    Private Sub WriteTblPrintHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal ColParamOrder() As Integer, ByVal iVerticlePos() As Integer, ByVal c_BaseLineSkip As Integer, ByRef top As Integer, ByVal pBlackNormal As Pen)

        Dim ColumnParamEdit(ColParamOrder.Length) As String

        ColumnParamEdit(0) = rm.GetString("RC")
        ColumnParamEdit(1) = rm.GetString("RC_STARTDATE")
        ColumnParamEdit(2) = rm.GetString("RC_ENDDATE")
        ColumnParamEdit(3) = rm.GetString("RC_STARTTEMP")
        ColumnParamEdit(4) = rm.GetString("RC_ENDTEMP")
        ColumnParamEdit(5) = rm.GetString("RC_DELTADATE")
        ColumnParamEdit(6) = rm.GetString("RC_DELTATEMP")
        ColumnParamEdit(7) = rm.GetString("RC")

        Dim objFont As New System.Drawing.Font(rm.GetString("FONT").ToString, 7)

        Dim BaseHorizonPosition As Integer = 0
        Dim iPos1 As Integer = 2
        Dim iLoop As Integer
        Dim lngVertical As Integer = top

        ' Length - 2 selects index 8, the right edge of the last column; index 9 is never filled.
        e.Graphics.DrawLine(pBlackNormal, iVerticlePos(0), lngVertical, iVerticlePos(iVerticlePos.Length - 2), lngVertical)

        For iLoop = 0 To ColParamOrder.Length - 1
            e.Graphics.DrawString(ColumnParamEdit(ColParamOrder(iLoop)), objFont, Brushes.Black, iVerticlePos(iLoop) + BaseHorizonPosition, lngVertical + iPos1)
            e.Graphics.DrawLine(pBlackNormal, iVerticlePos(iLoop), lngVertical, iVerticlePos(iLoop), lngVertical + c_BaseLineSkip)
        Next

        lngVertical += c_BaseLineSkip

        e.Graphics.DrawLine(pBlackNormal, iVerticlePos(0), lngVertical, iVerticlePos(iVerticlePos.Length - 2), lngVertical)
        ' The second rule 2 units lower forms the double line separating the header from the data
        ' rows.
        lngVertical += 2
        e.Graphics.DrawLine(pBlackNormal, iVerticlePos(0), lngVertical, iVerticlePos(iVerticlePos.Length - 2), lngVertical)
        e.Graphics.DrawLine(pBlackNormal, iVerticlePos(0), top, iVerticlePos(0), lngVertical)
        e.Graphics.DrawLine(pBlackNormal, iVerticlePos(iVerticlePos.Length - 2), top, iVerticlePos(iVerticlePos.Length - 2), lngVertical)

        top = lngVertical
        objFont.Dispose()

    End Sub

    ''' <summary>
    ''' The graph and list names are redrawn only when Form3 closes with OK.
    ''' </summary>
    Private Sub TSM_Init_Line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Init_Line.Click

        Form3.ShowDialog()

        If Form3.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            Call GraphMove("", g_RCDispKind)
            Call SetListName()
        End If

    End Sub

    Private Sub TSM_FILE_Memo_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_FILE_Memo_Save.Click

        Try
            Dim dtv1 As DataView
            Dim blnEdited As Boolean = False

            ' Focus moves to the grid before the checks, so the control being edited loses focus
            ' first.
            DataGridView1.Focus()

            '修正の有無があるか確認

            If txt_FileMemo.Modified Then
                blnEdited = True
            Else
                ' Used only when the memo text is unchanged. The grid's DataSource must convert to
                ' a DataTable. Only rows in the Modified state count, so Added rows alone do not
                ' trigger a save.
                dtv1 = New DataView(DataGridView1.DataSource)
                For ii As Long = 0 To dtv1.Count - 1
                    If dtv1.Item(ii).Row.RowState = DataRowState.Modified Then
                        blnEdited = True
                        Exit For
                    End If
                Next
            End If

            ' MemoSave runs only when something changed; otherwise the command does nothing.
            If blnEdited Then MemoSave()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub

    ''' <summary>
    ''' Prepares Form4 for export. Run is enabled only for a loaded file of at least 130 bytes whose
    ''' extension is neither .HTR nor G_sCSV_Log. Every other case clears the name and file fields
    ''' and disables Run.
    ''' </summary>
    Private Sub TSM_FILE_CSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_FILE_CSV.Click

        With Form4
            .Text = rm.getString("M_CHB_EXS")
            .txt_Chb_Name.Enabled = True
            If g_strFullName <> "" Then
                .txt_File_Name.Text = g_strFullName
                ' FileShare.ReadWrite allows the file to be opened even while another handle has
                ' it open for writing.
                Dim fs As New System.IO.FileStream(.txt_File_Name.Text, System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Dim fsize As Long = CInt(fs.Length)
                Dim data(fsize) As Byte
                Dim sChb_No As Long
                Dim sChb_Seq As Long
                fs.Read(data, 0, fsize)
                fs.Close()

                '拡張子制限追加開始↓（2010.10.07）
                If fsize >= 130 AndAlso
                    String.Compare(IO.Path.GetExtension(g_strFullName), ".HTR", True) <> 0 AndAlso
                    String.Compare(IO.Path.GetExtension(g_strFullName), G_sCSV_Log, True) <> 0 Then

                    ' Reads two Int32 values at byte offsets 36 and 40, which the 130-byte minimum
                    ' guarantees exist. They are joined as four and six zero-padded digits: 12 and
                    ' 345 give "0012000345".
                    sChb_No = BitConverter.ToInt32(data, 36)    'カセット.No
                    sChb_Seq = BitConverter.ToInt32(data, 40)   'カセット.SEQ
                    .txt_Chb_Name.Text = sChb_No.ToString("0000") & sChb_Seq.ToString("000000")
                    .Cmd_Run.Enabled = True 'ボタン使用可
                ElseIf String.Compare(IO.Path.GetExtension(g_strFullName), ".HTR", True) = 0 Then
                    .txt_Chb_Name.Text = ""
                    .Cmd_Run.Enabled = False
                    .txt_File_Name.Text = ""
                ElseIf String.Compare(IO.Path.GetExtension(g_strFullName), G_sCSV_Log, True) = 0 Then
                    .txt_Chb_Name.Text = ""
                    .Cmd_Run.Enabled = False
                    .txt_File_Name.Text = ""
                Else
                    .txt_Chb_Name.Text = ""
                    .Cmd_Run.Enabled = False
                    .txt_File_Name.Text = ""
                End If
                '拡張子制限追加終了↑（2010.10.07）
            Else
                .txt_Chb_Name.Text = ""
                .Cmd_Run.Enabled = False
                .txt_File_Name.Text = ""
            End If

            ' Shown modally, whether or not the fields were filled.
            .ShowDialog()

        End With

    End Sub

    Private Sub TSM_Help_Ver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Help_Ver.Click

        FrmVersion.ShowDialog()

    End Sub

End Class
