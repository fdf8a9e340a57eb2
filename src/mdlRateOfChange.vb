Imports P_Viewer.Module1

Public Module mdlRateOfChange

    ''' <summary>
    ''' 上昇率設定値チェック関数
    ''' </summary>
    ''' <param name="sngData"></param>
    ''' <param name="sngDataOld"></param>
    ''' <remarks></remarks>
    Public Sub CheckRCSetData(ByVal sngData As Single, ByVal sngDataOld As Single)

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Flg As Boolean

        ClearRCData()
        'マニュアル
        For k = 0 To 4
            ' A pattern qualifies only if it is enabled, not yet finished and its setpoint pair
            ' matches this change exactly. For example, old 20 and new 80 select only patterns
            ' with StartTempSP 20 and EndTempSP 80. ChkFlg becomes True when CheckRCData completes
            ' the pattern, so a finished pattern is never picked again.
            If g_cInitData.UseFlg(g_RCType, k) = True _
                And g_cInitData.ChkFlg(g_RCType, k) = False _
                And g_cInitData.StartTempSP(g_RCType, k) = sngDataOld _
                And g_cInitData.EndTempSP(g_RCType, k) = sngData Then

                Flg = False
                For i = 0 To 4
                    ' The duplicate test compares the derived StartTemp, EndTemp and ChkKind, not
                    ' the setpoints, against every slot still being checked. Two patterns with
                    ' different setpoints but equal thresholds and kind therefore share one line.
                    If g_RCData(i).blnCompFlg = False _
                        And g_RCData(i).blnChkFlg = True Then
                        j = g_RCData(i).intPtnNo
                        If g_cInitData.StartTemp(g_RCType, k) = g_cInitData.StartTemp(g_RCType, j) _
                            And g_cInitData.EndTemp(g_RCType, k) = g_cInitData.EndTemp(g_RCType, j) _
                            And g_cInitData.ChkKind(g_RCType, k) = g_cInitData.ChkKind(g_RCType, j) Then      '前のパターンと同じ

                            Flg = True
                            Exit For
                        End If
                    End If
                Next

                If Flg = False Then
                    'ラインにいれこむ
                    For i = 0 To 4
                        ' Takes the first slot that is neither complete nor checking. If all five
                        ' are busy, pattern k is not tracked at all.
                        If g_RCData(i).blnCompFlg = False _
                            And g_RCData(i).blnChkFlg = False Then
                            g_RCData(i).blnChkFlg = True
                            g_RCData(i).intPtnNo = k
                            Exit For
                        End If
                    Next
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' 上昇率設定値チェック関数
    ''' </summary>
    ''' <param name="sngData"></param>
    ''' <param name="sngDataOld"></param>
    ''' <remarks>サーモの時</remarks>
    Public Sub CheckRCSetDataAuto(ByVal sngData As Single, ByVal sngDataOld As Single)

        Dim i As Integer
        Dim k As Integer

        'フラグをクリア
        g_cInitData.ClearUseFlgAuto()
        ClearRCData()

        'オート
        For k = 0 To 4
            ' Only a change of at least 10 degrees in either direction queues a line. For example,
            ' 20 to 35 (difference 15) qualifies, but 20 to 25 does not. ChkFlg is read with
            ' g_RCType while the values below are written to row 0.
            If g_cInitData.ChkFlg(g_RCType, k) = False _
                    And Math.Abs(sngDataOld - sngData) >= 10.0F Then

                g_cInitData.StartTempSP(0, k) = sngDataOld
                g_cInitData.EndTempSP(0, k) = sngData
                ' Kind 0 is fixed here. CalcRateChgValue receives the new setpoints together with
                ' row 0's StartTemp and EndTemp entries.
                g_cInitData.ChkKind(0, k) = 0

                '開始温度、終了温度を計算    
                CalcRateChgValue(g_cInitData.StartTempSP(0, k), g_cInitData.EndTempSP(0, k), _
                                g_cInitData.StartTemp(0, k), g_cInitData.EndTemp(0, k))

                'ラインにいれこむ
                For i = 0 To 4
                    ' Places the pattern in the first free slot, as CheckRCSetData does, but
                    ' without the duplicate test.
                    If g_RCData(i).blnCompFlg = False _
                        And g_RCData(i).blnChkFlg = False Then
                        g_RCData(i).blnChkFlg = True
                        g_RCData(i).intPtnNo = k
                        Exit For
                    End If
                Next
                ' Stops after the first qualifying pattern, so one call queues at most one line.
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' EVデータの上昇率用データチェック関数
    ''' </summary>
    ''' <param name="dView"></param>
    ''' <param name="I">チェックデータの箇所</param>
    ''' <remarks></remarks>
    Public Sub CheckRCDataEdit(ByVal dView As DataView, ByVal I As Integer, _
                                            ByVal PointX As Integer, ByVal OldPointX As Integer)
        Dim i2 As Integer
        Dim j As Integer
        Dim OldData As Single
        Dim NowData As Single
        Dim bFlg As Boolean
        Dim StartTime As Decimal    'ADD 2012.9.5 V4.02
        Dim newDate As Date                 '検討 2012.10.10
        Dim newTime As Decimal
        Dim StartX As Single
        Dim StartY As Single
        Dim EndX As Single
        Dim EndY As Single
        Dim Hight As Single
        Dim Width As Single
        Dim Y As Single

        'Y軸開始座標を取得
        Form1.getGraphViewAreaValue(StartY, EndY, StartX, EndX, Width, Hight)

        ' Y is the bottom edge of the plot area, the pixel row of g_dGraTempMin. Screen Y grows
        ' downward, so temperature offsets are subtracted from it.
        Y = StartY + Hight

        ' Converts the graph's left-edge time from OLE days to seconds, for comparison with
        ' newTime when an end point's X is placed by time.
        StartTime = CDec(g_dGraFrom.ToOADate * 86400)

        '変化率ライン数分（直前条件）
        For i2 = 0 To 4
            ' Edit entry i2 drives the line in the g_RCData slot with the same index. Completed
            ' lines are skipped, so each line gets at most one end point.
            If g_RCEditData(i2).blnUseFlg = True _
                        And g_RCData(i2).blnCompFlg = False Then
                ' Column 3 holds the row time, and the data column depends on g_RCType. Nothing
                ' happens for this row unless the previous value is non-null and not "---" or
                ' "OFF".
                If IsDBNull(dView(I - 1)(g_cInitData.DataKindCol(g_RCType))) = False _
                    AndAlso dView(I - 1)(g_cInitData.DataKindCol(g_RCType)) <> "---" _
                    AndAlso dView(I - 1)(g_cInitData.DataKindCol(g_RCType)) <> "OFF" Then
                    '変化率ライン数分（直後条件）
                    If IsDBNull(dView(I)(g_cInitData.DataKindCol(g_RCType))) = False _
                        AndAlso dView(I)(g_cInitData.DataKindCol(g_RCType)) <> "---" _
                        AndAlso dView(I)(g_cInitData.DataKindCol(g_RCType)) <> "OFF" Then
                        NowData = CSng(dView(I)(g_cInitData.DataKindCol(g_RCType)))
                    Else
                        ' -1000 marks a current value that is missing or not numeric; only the
                        ' judges and the last-row test below read NowData.
                        NowData = -1000
                    End If

                    OldData = CSng(dView(I - 1)(g_cInitData.DataKindCol(g_RCType)))
                    If g_RCData(i2).blnStartFlg = False Then
                        '開始温度条件判定
                        bFlg = False
                        ' Edit kinds other than 0 and 1 leave bFlg False, so such a line never
                        ' starts.
                        Select Case g_RCEditData(i2).intEditKind
                            Case Is = 0 '時間条件
                                '時間条件と判定
                                If g_RCEditData(i2).datStartTime <= dView(I - 1)(3) _
                                    And dView(I - 1)(3) <= g_RCEditData(i2).datEndTime Then

                                    ' The window is inclusive at both ends. The first valid
                                    ' previous row whose time lies in it becomes the start.
                                    bFlg = True
                                End If
                            Case Is = 1
                                ' The slope sign comes from CInt of the end minus start
                                ' difference. A difference smaller than 0.5 in size rounds to 0
                                ' and takes the falling branch of the judge.
                                bFlg = StaTempJudge(OldData, NowData, g_RCEditData(i2).sngStartTemp, _
                                                            g_RCEditData(i2).InFlgStaTemp, _
                                                            CInt(g_RCEditData(i2).sngEndTemp - g_RCEditData(i2).sngStartTemp))
                        End Select
                        '変化率開始温度条件成立
                        If bFlg = True Then
                            g_RCData(i2).StartPoint.intX = OldPointX
                            ' Temperature is mapped linearly onto the plot height. For example,
                            ' min 0, max 100, Hight 400 and OldData 25 give Y minus 100.
                            g_RCData(i2).StartPoint.intY = Y - CInt((OldData - g_dGraTempMin) _
                                                                    / (g_dGraTempMax - g_dGraTempMin) * Hight)
                            g_RCData(i2).StartPoint.datTime = dView(I - 1)(3)
                            g_RCData(i2).StartPoint.sngTemp = OldData
                            g_RCData(i2).blnStartFlg = True
                        End If
                    Else
                        '終了温度条件判定
                        bFlg = False
                        Select Case g_RCEditData(i2).intEditKind
                            Case Is = 0 '時間条件
                                If g_RCEditData(i2).datEndTime <= dView(I - 1)(3) OrElse I = dView.Count - 1 Then
                                    '時間条件と判定
                                    If g_RCEditData(i2).datEndTime = dView(I - 1)(3) Then
                                        bFlg = True
                                    Else
                                        '時間変更で後退していた場合
                                        Dim from As Integer
                                        If I = dView.Count - 1 Then
                                            from = I
                                        Else
                                            from = I - 1
                                        End If
                                        ' The scan stops at row 1, so row 0 is never chosen as an
                                        ' end point.
                                        For j = from To 1 Step -1
                                            If IsDBNull(dView(j)(g_cInitData.DataKindCol(g_RCType))) = False _
                                                AndAlso dView(j)(g_cInitData.DataKindCol(g_RCType)) <> "---" _
                                                AndAlso dView(j)(g_cInitData.DataKindCol(g_RCType)) <> "OFF" Then

                                                ' Accepts the latest valid row whose time lies after
                                                ' the start point and no later than the end time,
                                                ' even when the end time was moved back past rows
                                                ' already seen.
                                                If dView(j)(3) > g_RCData(i2).StartPoint.datTime _
                                                    And dView(j)(3) <= g_RCEditData(i2).datEndTime Then

                                                    'ADD 2012.9.5 V4.02 start --------------------
                                                    newDate = dView(j)(3)
                                                    newTime = CDec(newDate.ToOADate * 86400)
                                                    'ADD 2012.9.5 V4.02 end ----------------------
                                                    '終了条件成立
                                                    NowData = CSng(dView(j)(g_cInitData.DataKindCol(g_RCType)))
                                                    ' X comes from time, not from a passed pixel. For
                                                    ' example, a 2-hour graph 720 pixels wide puts a row
                                                    ' 1800 s after the left edge at StartX plus 180.
                                                    g_RCData(i2).EndPoint.intX = CInt(CDec(CDec(newTime) - StartTime) / (g_dGraHour * 3600) * Width + StartX)
                                                    g_RCData(i2).EndPoint.intY = Y - CInt((NowData - g_dGraTempMin) _
                                                             / (g_dGraTempMax - g_dGraTempMin) * Hight)
                                                    g_RCData(i2).EndPoint.datTime = newDate
                                                    g_RCData(i2).EndPoint.sngTemp = NowData
                                                    ' The line completes here directly. bFlg stays
                                                    ' False, so the block after the Select does not
                                                    ' overwrite this end point.
                                                    g_RCData(i2).blnCompFlg = True
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                            Case Is = 1
                                ' EndTempJudge returns -1 on a match and 0 otherwise, so the test
                                ' is against 0.
                                bFlg = EndTempJudge(OldData, NowData, g_RCEditData(i2).sngEndTemp, _
                                                        g_RCEditData(i2).InFlgEndTemp, _
                                                        CInt(g_RCEditData(i2).sngEndTemp - g_RCEditData(i2).sngStartTemp)) <> 0
                                ' On the last row an unmet end condition can still close the line
                                ' at the current row (PointX, row I). This happens when NowData
                                ' equals the target, or when, without the In flag, it lies beyond
                                ' the target in the slope's direction.
                                If I = dView.Count - 1 AndAlso bFlg = False Then
                                    If NowData = g_RCEditData(i2).sngEndTemp _
                                        OrElse (g_RCEditData(i2).sngEndTemp - g_RCEditData(i2).sngStartTemp > 0 _
                                            AndAlso g_RCEditData(i2).InFlgEndTemp = False _
                                            AndAlso NowData > g_RCEditData(i2).sngEndTemp) _
                                        OrElse (g_RCEditData(i2).sngEndTemp - g_RCEditData(i2).sngStartTemp < 0 _
                                            AndAlso g_RCEditData(i2).InFlgEndTemp = False _
                                            AndAlso NowData < g_RCEditData(i2).sngEndTemp) Then

                                        g_RCData(i2).EndPoint.intX = PointX
                                        g_RCData(i2).EndPoint.intY = Y - CInt((NowData - g_dGraTempMin) _
                                                        / (g_dGraTempMax - g_dGraTempMin) * Hight)
                                        g_RCData(i2).EndPoint.datTime = dView(I)(3)
                                        g_RCData(i2).EndPoint.sngTemp = NowData
                                        g_RCData(i2).blnCompFlg = True

                                    End If
                                End If
                        End Select

                        ' A normal end is placed on the previous sample (OldPointX, row I-1),
                        ' matching how start points are placed.
                        If bFlg = True Then
                            '終了条件成立
                            g_RCData(i2).EndPoint.intX = OldPointX
                            g_RCData(i2).EndPoint.intY = Y - CInt((OldData - g_dGraTempMin) _
                                          / (g_dGraTempMax - g_dGraTempMin) * Hight)
                            g_RCData(i2).EndPoint.datTime = dView(I - 1)(3)
                            g_RCData(i2).EndPoint.sngTemp = OldData
                            g_RCData(i2).blnCompFlg = True

                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' データの上昇率用データチェック関数
    ''' </summary>
    ''' <param name="dView"></param>
    ''' <param name="I">チェックデータの箇所</param>
    ''' <remarks></remarks>
    Public Sub CheckRCData(ByVal dView As DataView, ByVal I As Integer, _
                                            ByVal PointX As Integer, ByVal OldPointX As Integer)

        Dim i2 As Integer
        Dim OldData As Single
        Dim NowData As Single
        Dim bFlg As Boolean
        Dim StartX As Single
        Dim StartY As Single
        Dim EndX As Single
        Dim EndY As Single
        Dim Hight As Single
        Dim Width As Single
        Dim Y As Single

        'Y軸開始座標を取得
        Form1.getGraphViewAreaValue(StartY, EndY, StartX, EndX, Width, Hight)

        Y = StartY + Hight

        '変化率ライン数分（直前条件）
        For i2 = 0 To 4
            '変化率ライン数分（直後条件）
            If g_RCData(i2).blnChkFlg = True Then
                ' The same validity rule for the previous and current values as in CheckRCDataEdit
                ' applies. Only slots marked for checking by the selection routines are processed.
                If IsDBNull(dView(I - 1)(g_cInitData.DataKindCol(g_RCType))) = False _
                    AndAlso dView(I - 1)(g_cInitData.DataKindCol(g_RCType)) <> "---" _
                    AndAlso dView(I - 1)(g_cInitData.DataKindCol(g_RCType)) <> "OFF" Then

                    If IsDBNull(dView(I)(g_cInitData.DataKindCol(g_RCType))) = False _
                        AndAlso dView(I)(g_cInitData.DataKindCol(g_RCType)) <> "---" _
                        AndAlso dView(I)(g_cInitData.DataKindCol(g_RCType)) <> "OFF" Then
                        NowData = CSng(dView(I)(g_cInitData.DataKindCol(g_RCType)))
                    Else
                        NowData = -1000
                    End If

                    OldData = CSng(dView(I - 1)(g_cInitData.DataKindCol(g_RCType)))
                    ' The threshold is the pattern's StartTemp, while the slope sign comes from
                    ' its setpoints (EndTempSP minus StartTempSP), rounded by CInt.
                    If g_RCData(i2).blnStartFlg = False Then
                        '開始温度
                        bFlg = StaTempJudge(OldData, NowData, g_cInitData.StartTemp(g_RCType, g_RCData(i2).intPtnNo), _
                                                            g_cInitData.InOutStaTemp(g_RCType, g_RCData(i2).intPtnNo), _
                                                            CInt(g_cInitData.EndTempSP(g_RCType, g_RCData(i2).intPtnNo) - g_cInitData.StartTempSP(g_RCType, g_RCData(i2).intPtnNo)))
                        '変化率開始温度条件成立
                        If bFlg = True Then
                            g_RCData(i2).StartPoint.intX = OldPointX
                            g_RCData(i2).StartPoint.intY = Y - CInt((OldData - g_dGraTempMin) _
                                                                    / (g_dGraTempMax - g_dGraTempMin) * Hight)
                            g_RCData(i2).StartPoint.datTime = dView(I - 1)(3)
                            g_RCData(i2).StartPoint.sngTemp = OldData
                            g_RCData(i2).blnStartFlg = True
                        End If
                    Else
                        '終了温度
                        If EndTempJudge(OldData, NowData, g_cInitData.EndTemp(g_RCType, g_RCData(i2).intPtnNo), _
                                                        g_cInitData.InOutEndTemp(g_RCType, g_RCData(i2).intPtnNo), _
                                                        CInt(g_cInitData.EndTempSP(g_RCType, g_RCData(i2).intPtnNo) - g_cInitData.StartTempSP(g_RCType, g_RCData(i2).intPtnNo))) <> 0 Then

                            g_RCData(i2).EndPoint.intX = OldPointX
                            g_RCData(i2).EndPoint.intY = Y - CInt((OldData - g_dGraTempMin) _
                                                        / (g_dGraTempMax - g_dGraTempMin) * Hight)
                            g_RCData(i2).EndPoint.datTime = dView(I - 1)(3)
                            g_RCData(i2).EndPoint.sngTemp = OldData
                            ' Clearing blnChkFlg stops further processing of this slot. Setting
                            ' ChkFlg keeps CheckRCSetData and CheckRCSetDataAuto from selecting
                            ' the pattern again.
                            g_RCData(i2).blnChkFlg = False
                            g_RCData(i2).blnCompFlg = True
                            g_cInitData.ChkFlg(g_RCType, g_RCData(i2).intPtnNo) = True

                        ElseIf I = dView.Count - 1 Then
                            ' This is the same last-row fallback as in CheckRCDataEdit, applied to
                            ' the pattern's EndTemp and setpoint slope.
                            If NowData = g_cInitData.EndTemp(g_RCType, g_RCData(i2).intPtnNo) _
                                OrElse (g_cInitData.EndTempSP(g_RCType, g_RCData(i2).intPtnNo) - g_cInitData.StartTempSP(g_RCType, g_RCData(i2).intPtnNo) > 0 _
                                    AndAlso g_cInitData.InOutEndTemp(g_RCType, g_RCData(i2).intPtnNo) = False _
                                    AndAlso NowData > g_cInitData.EndTemp(g_RCType, g_RCData(i2).intPtnNo)) _
                                OrElse (g_cInitData.EndTempSP(g_RCType, g_RCData(i2).intPtnNo) - g_cInitData.StartTempSP(g_RCType, g_RCData(i2).intPtnNo) < 0 _
                                    AndAlso g_cInitData.InOutEndTemp(g_RCType, g_RCData(i2).intPtnNo) = False _
                                    AndAlso NowData < g_cInitData.EndTemp(g_RCType, g_RCData(i2).intPtnNo)) Then


                                g_RCData(i2).EndPoint.intX = PointX
                                g_RCData(i2).EndPoint.intY = Y - CInt((NowData - g_dGraTempMin) _
                                                / (g_dGraTempMax - g_dGraTempMin) * Hight)
                                g_RCData(i2).EndPoint.datTime = dView(I)(3)
                                g_RCData(i2).EndPoint.sngTemp = NowData
                                g_RCData(i2).blnChkFlg = False
                                g_RCData(i2).blnCompFlg = True
                                g_cInitData.ChkFlg(g_RCType, g_RCData(i2).intPtnNo) = True
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' 開始温度判定関数
    ''' </summary>
    ''' <param name="OldData"></param>
    ''' <param name="NowData"></param>
    ''' <param name="TargetData"></param>
    ''' <param name="InFlag"></param>
    ''' <param name="InclineUp"></param>
    ''' <returns>True:条件成立/False:条件不成立</returns>
    ''' <remarks></remarks>
    Private Function StaTempJudge(ByVal OldData As Single, ByVal NowData As Single, ByVal TargetData As Single, _
                            ByVal InFlag As Boolean, ByVal InclineUp As Integer) As Boolean

        '（直前）=（Temp）の場合
        If OldData = TargetData Then
            ' Exact equality with the previous value counts before the slope is checked, for both
            ' slope directions and both flag values.
            Return True
        End If

        '変化率設定値の傾きがUpの時
        If InclineUp > 0 Then
            '（直前）＞（Temp）&&Inの場合
            If InFlag = True Then
                ' With the In flag on a rising line, a previous value already above the target
                ' starts the line without any crossing being seen.
                If OldData > TargetData Then
                    Return True
                Else
                    Return False
                End If
            Else
                '（直前）<（Temp）＜（直後）の場合
                If OldData < TargetData AndAlso NowData > TargetData Then
                    ' Both comparisons are strict. With target 50, old 48 and now 52 starts the
                    ' line, but old 48 and now 50 does not; the next row (old 50) then matches by
                    ' equality.
                    Return True
                Else
                    Return False
                End If
            End If
        Else
            ' A zero slope falls through to this falling branch, and the comparisons are mirrored.
            If InFlag = True Then
                '（直前）<（Temp）&&Inの場合
                If OldData < TargetData Then
                    Return True
                Else
                    Return False
                End If
            Else
                '（直前）＞（Temp）＞（直後）の場合
                If OldData > TargetData AndAlso NowData < TargetData Then
                    Return True
                Else
                    Return False
                End If
            End If

        End If
    End Function

    ''' <summary>
    ''' 終了温度判定関数
    ''' </summary>
    ''' <param name="OldData"></param>
    ''' <param name="NowData"></param>
    ''' <param name="TargetData"></param>
    ''' <param name="InFlag"></param>
    ''' <param name="InclineUp"></param>
    ''' <returns>0:条件不成立/0以外:条件成立</returns>
    ''' <remarks></remarks>
    Private Function EndTempJudge(ByVal OldData As Single, ByVal NowData As Single, ByVal TargetData As Single, _
                            ByVal InFlag As Boolean, ByVal InclineUp As Integer) As Integer

        '（直前）=（Temp）の場合
        If OldData = TargetData Then
            ' A match returns -1 and no match returns 0, because callers only test for a nonzero
            ' value.
            Return -1
        End If

        '変化率設定値の傾きがUpの時
        If InclineUp > 0 Then
            ' The In flag has the opposite role here from StaTempJudge: with it set, only a strict
            ' crossing between the two samples ends the line.
            If InFlag = True Then
                '（直前）<（Temp)&&Outの場合
                If OldData < TargetData AndAlso NowData > TargetData Then
                    Return -1
                Else
                    Return 0
                End If
            Else
                '（直前）＞（Temp)&&Inの場合
                If OldData > TargetData Then
                    ' Without the In flag on a rising line, any previous value above the target
                    ' ends it. For example, with target 80, old 81 ends the line even if the value
                    ' is falling again.
                    Return -1
                Else
                    Return 0
                End If
            End If
        Else
            ' This is the mirror for a zero or falling slope. The In flag demands a strict
            ' downward crossing, and otherwise any previous value below the target ends the line.
            If InFlag = True Then
                '（直前）＞（Temp)&&Outの場合
                If OldData > TargetData AndAlso NowData < TargetData Then
                    Return -1
                Else
                    Return 0
                End If
            Else
                '（直前）＜（Temp)&&Inの場合
                If OldData < TargetData Then
                    Return -1
                Else
                    Return 0
                End If
            End If
        End If
    End Function

    Public Sub CalcRCOfTSV()

    End Sub

End Module
