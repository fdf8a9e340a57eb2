' Lets the user read values off the graph picture box and zoom into it with the mouse. The G
' button and GraphMoveInit load the plot window (start time, hour span and the min/max of
' temperature, humidity and pressure) into shared g_ fields, which GraphMove then draws. Mouse
' events draw on a transparent overlay Image above the graph. While CHK_Exp is checked, MouseDown
' stores a start corner, MouseMove draws the drag rectangle, and MouseUp saves the current window
' into g_ExpData before narrowing the g_ fields to the dragged box. Left-clicks made without
' CHK_Exp move the cursor position g_pGraNow instead.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "定数宣言"
#End Region

#Region "画面の再描画用Bitmapを取得する関数"
    ''' <summary>
    ''' Disposes any old background bitmap and always puts a new blank one sized to the client area
    ''' in its place; the caller must dispose the Graphics it gets back.
    ''' </summary>
    Private Function AutoGraphicsBackgroundImage(ByVal pic_Graph As PictureBox) As Graphics
        If pic_Graph.BackgroundImage IsNot Nothing Then
            pic_Graph.BackgroundImage.Dispose()
            pic_Graph.BackgroundImage = Nothing
        End If

        ' A zero-sized client area makes the Bitmap constructor throw, so callers need a visible,
        ' non-empty box.
        pic_Graph.BackgroundImage = New Bitmap(pic_Graph.ClientRectangle.Width, _
                                                pic_Graph.ClientRectangle.Height)
        Return Graphics.FromImage(pic_Graph.BackgroundImage)
    End Function

#End Region

#Region "Ｇボタンをクリックした時に実行するプロシジャ"
    ''' <summary>
    ''' Builds a start time from the date picker's date and the time picker's hour and minute, with
    ''' seconds forced to 00. Option Strict Off turns that string into a DateTime implicitly. It
    ''' then reloads the plot window and redraws with a display kind of 0.
    ''' </summary>
    Private Sub cmd_Init_Click(sender As Object, e As EventArgs) Handles cmd_Init.Click

        Try

            '収穫後にＧを実行しようとした時
            If (g_RCType <> 6) Then
                ' Asks for confirmation only when g_RCType is not 6 and g_RCDispKind is 1; Cancel
                ' leaves every setting untouched.
                If (g_RCDispKind = 1) Then
                    If (MessageBox.Show(rm.getString("T_EDIT_CLEAR"), rm.getString("TAITL"), _
                                        MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                                        MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Cancel) Then
                        Exit Sub
                    End If
                End If
            End If
            '指定日時を取得(表示開始日時になる)
            Dim tmpDT As DateTime = dtp_SetStartTime_D.Value.ToString("yyyy/MM/dd") & " " _
                                    & dtp_SetStartTime_T.Value.ToString("HH:mm:00")

            'グラフ表示時間を取得し、調整する
            GraphMoveInit(tmpDT)

            'Gボタンクリック時、表示開始日時から表示終了日時の範囲外なら、
            'GR表示開始日時は通常の開始日時とする
            If (g_dStartDateTimeInfo <= g_dGraFrom) AndAlso (g_dGraFrom <= g_dEndDateTimeInfo) Then
                ' Only the pickers are clamped into the g_dStartDateTimeInfo to g_dEndDateTimeInfo
                ' range. g_dGraFrom keeps the time typed by the user, so the graph may start
                ' outside that range.
                dtp_SetStartTime_D.Value = g_dGraFrom.ToString("yyyy/MM/dd")
                dtp_SetStartTime_T.Value = g_dGraFrom
            ElseIf (g_dStartDateTimeInfo > g_dGraFrom) Then
                dtp_SetStartTime_D.Value = g_dStartDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SetStartTime_T.Value = g_dStartDateTimeInfo
            Else
                dtp_SetStartTime_D.Value = g_dEndDateTimeInfo.ToString("yyyy/MM/dd")
                dtp_SetStartTime_T.Value = g_dEndDateTimeInfo
            End If

            'グラフを表示する
            GraphMove("", 0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub
#End Region

#Region "GraphFrom,To,Dayの変更をグローバル変数に返す"
    ''' <summary>
    ''' Copies the six axis limits and the period into the shared fields that GraphMove and the
    ''' mouse zoom read. Any exception is shown in a message box and swallowed, so fields set before
    ''' the failure keep their new values.
    ''' </summary>
    Private Sub GraphMoveInit(ByVal graphFromDate As DateTime)

        Try

            g_dGraTempMin = Convert.ToDouble(nup_Graph_Temp_Min.Value)
            g_dGraTempMax = Convert.ToDouble(nup_Graph_Temp_Max.Value)
            g_dGraHumiMin = Convert.ToDouble(nup_Graph_Humi_Min.Value)
            g_dGraHumiMax = Convert.ToDouble(nup_Graph_Humi_Max.Value)
            g_dGraPresMin = Convert.ToDouble(nup_Graph_Pres_Min.Value)
            g_dGraPresMax = Convert.ToDouble(nup_Graph_Pres_Max.Value)

            Dim dPeriod As Double
            ' Index maps to hours: 0→1, 1→3, 2→6, 3→12, 4→24, 5→72, 6→144, 7→288. Any other index,
            ' such as -1 with nothing selected, leaves dPeriod at 0.
            Select Case cmb_Graph_Days.SelectedIndex
                Case 0 : dPeriod = 1
                Case 1 : dPeriod = 3
                Case 2 : dPeriod = 6
                Case 3 : dPeriod = 12
                Case 4 : dPeriod = 24
                Case 5 : dPeriod = 72
                Case 6 : dPeriod = 144
                Case 7 : dPeriod = 288
            End Select
            g_dGraHour = dPeriod
            g_dGraFrom = graphFromDate

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Runs when focus leaves any of the six axis-limit boxes. It commits the value, then keeps
    ''' each min/max pair at least 10 apart, or at least dPrsMinRng apart for pressure, by moving
    ''' the box just edited.
    ''' </summary>
    Private Sub unp_Leave(sender As Object, e As EventArgs) Handles nup_Graph_Temp_Min.Leave, nup_Graph_Temp_Max.Leave, nup_Graph_Humi_Min.Leave, nup_Graph_Humi_Max.Leave, nup_Graph_Pres_Min.Leave, nup_Graph_Pres_Max.Leave

        Try

            Dim oNUD As NumericUpDown
            Dim dcmValue As Decimal

            oNUD = DirectCast(sender, NumericUpDown)
            dcmValue = oNUD.Value
            ' Stepping through Maximum and Minimum before putting the value back makes sure Value
            ' really changes at least once, even when the final value equals the old one.
            oNUD.Value = oNUD.Maximum
            oNUD.Value = oNUD.Minimum
            oNUD.Value = dcmValue

            Select Case oNUD.Name

                '最小・最大値の差が１０未満なら
                'もう片方の値と差が１０になるよう数字をずらして、最小最大値の差が１０以上なるようにする。
                Case nup_Graph_Temp_Min.Name
                    ' Example: Temp Max is 30 and Min is edited to 25. The gap is 5, which is less
                    ' than 10, so Min becomes 20. If Max - 10 falls below the control's Minimum,
                    ' the Value setter throws, and the Catch shows the message.
                    If nup_Graph_Temp_Max.Value - nup_Graph_Temp_Min.Value < CDec(10) Then
                        nup_Graph_Temp_Min.Value = nup_Graph_Temp_Max.Value - CDec(10)
                    End If
                Case nup_Graph_Temp_Max.Name
                    If nup_Graph_Temp_Max.Value - nup_Graph_Temp_Min.Value < CDec(10) Then
                        nup_Graph_Temp_Max.Value = nup_Graph_Temp_Min.Value + CDec(10)
                    End If
                Case nup_Graph_Humi_Min.Name
                    If nup_Graph_Humi_Max.Value - nup_Graph_Humi_Min.Value < CDec(10) Then
                        nup_Graph_Humi_Min.Value = nup_Graph_Humi_Max.Value - CDec(10)
                    End If
                Case nup_Graph_Humi_Max.Name
                    If nup_Graph_Humi_Max.Value - nup_Graph_Humi_Min.Value < CDec(10) Then
                        nup_Graph_Humi_Max.Value = nup_Graph_Humi_Min.Value + CDec(10)
                    End If
                Case nup_Graph_Pres_Min.Name
                    ' Pressure uses the same rule, but the gap is compared as a Double against
                    ' dPrsMinRng, and the result is converted back to Decimal.
                    If CDbl(nup_Graph_Pres_Max.Value - nup_Graph_Pres_Min.Value) < dPrsMinRng Then
                        nup_Graph_Pres_Min.Value = CDec(CDbl(nup_Graph_Pres_Max.Value) - dPrsMinRng)
                    End If
                Case nup_Graph_Pres_Max.Name
                    If CDbl(nup_Graph_Pres_Max.Value - nup_Graph_Pres_Min.Value) < dPrsMinRng Then
                        nup_Graph_Pres_Max.Value = CDec(CDbl(nup_Graph_Pres_Min.Value) + dPrsMinRng)
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub
    ''' <summary>
    ''' Returns a Graphics on the overlay Image. The bitmap is reused while its size matches the
    ''' client area, so drawing on it keeps earlier content until the caller clears it. The caller
    ''' must dispose the Graphics.
    ''' </summary>
    Private Function AutoGraphics(ByVal pic_Graph As PictureBox) As Graphics

        If pic_Graph.Image Is Nothing Then
            pic_Graph.Image = New Bitmap(pic_Graph.ClientRectangle.Width, _
                                        pic_Graph.ClientRectangle.Height)
        ElseIf pic_Graph.Image.Size.Width <> pic_Graph.ClientRectangle.Width _
        OrElse pic_Graph.Image.Size.Height <> pic_Graph.ClientRectangle.Height Then
            ' After a resize, the old bitmap is disposed before it is replaced, so a stale-sized
            ' overlay is never drawn on.
            pic_Graph.Image.Dispose()
            pic_Graph.Image = Nothing
            pic_Graph.Image = New Bitmap(pic_Graph.ClientRectangle.Width, _
                                                    pic_Graph.ClientRectangle.Height)
        End If

        Return Graphics.FromImage(pic_Graph.Image)

    End Function

#Region " マウス ボタンが押されたかどうかを調べる "

    Private Sub pic_Graph_MouseDown(ByVal sender As Object, _
                     ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Graph.MouseDown

        Try

            ' Drag-zoom starts only while CHK_Exp is checked; otherwise a press records nothing.
            If CHK_Exp.Checked = False Then Exit Sub

            'マウス左ボタンが押されていない場合は、何もしない
            If e.Button <> Windows.Forms.MouseButtons.Left Then
                Exit Sub
            End If

            'グラフエリア取得
            Dim sngGraEqpT As Single
            Dim sngGraEqpL As Single
            Dim sngGraEqpX As Single
            Dim sngGraEqpY As Single
            Dim sngGraEqpW As Single
            Dim sngGraEqpH As Single
            ' The plot area comes back through the out arguments: X is the left edge, T the top, W
            ' the width and H the height. L and Y are not used here.
            getGraphViewAreaValue(sngGraEqpT, sngGraEqpL, sngGraEqpX, _
                                  sngGraEqpY, sngGraEqpW, sngGraEqpH)

            Dim intGraEqpLeft As Integer
            Dim intGraEqpRight As Integer
            Dim intGraEqpTop As Integer
            Dim intGraEqpBottom As Integer

            ' Assigning Single to Integer under Option Strict Off rounds to the nearest integer,
            ' with ties going to the even number.
            intGraEqpLeft = sngGraEqpX
            intGraEqpRight = sngGraEqpX + sngGraEqpW
            intGraEqpTop = sngGraEqpT
            intGraEqpBottom = sngGraEqpT + sngGraEqpH

            If (e.X < intGraEqpLeft) Or (e.X > intGraEqpRight) Or _
                (e.Y < intGraEqpTop) Or (e.Y > intGraEqpBottom) Then
                Exit Sub
            End If

            ' Stores the drag's start corner. MouseMove and MouseUp treat a corner of (0,0) as "no
            ' drag started".
            g_pGraEqpF.X = e.X
            g_pGraEqpF.Y = e.Y

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub

#End Region

#Region "マウス ポインタが通った事を知らせる"

    Private Sub pic_Graph_MouseMove(ByVal sender As Object, _
                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Graph.MouseMove

        Try

            Dim g As Graphics

            ' The overlay is wiped to transparent on every move, so only the latest cursor line or
            ' rectangle stays visible.
            g = AutoGraphics(pic_Graph)
            g.Clear(Color.Transparent)

            pic_Graph.Refresh()

            'マウス左ボタンが押されていない場合は、何もしない
            If e.Button <> Windows.Forms.MouseButtons.Left Then
                ' With no left button held, only the clear happens.
                g.Dispose()
                Exit Sub
            End If

            'グラフエリア取得
            Dim sngGraEqpT As Single
            Dim sngGraEqpL As Single
            Dim sngGraEqpX As Single
            Dim sngGraEqpY As Single
            Dim sngGraEqpW As Single
            Dim sngGraEqpH As Single
            getGraphViewAreaValue(sngGraEqpT, sngGraEqpL, sngGraEqpX, _
                                  sngGraEqpY, sngGraEqpW, sngGraEqpH)

            Dim intGraEqpLeft As Integer
            Dim intGraEqpRight As Integer
            Dim intGraEqpTop As Integer
            Dim intGraEqpBottom As Integer

            intGraEqpLeft = sngGraEqpX
            intGraEqpRight = sngGraEqpX + sngGraEqpW
            intGraEqpTop = sngGraEqpT
            intGraEqpBottom = sngGraEqpT + sngGraEqpH

            g_dGraFrom.AddHours(((e.X - sngGraEqpX) / sngGraEqpW) * g_dGraHour)

            ' A pointer outside the plot rectangle leaves the overlay empty.
            If (e.X < intGraEqpLeft) Or (e.X > intGraEqpRight) Or _
                (e.Y < intGraEqpTop) Or (e.Y > intGraEqpBottom) Then
                g.Dispose()
                Exit Sub
            End If

            ' Outside zoom mode, a vertical line is drawn from the plot top to the plot bottom at
            ' the x position that GetNowData returns.
            If CHK_Exp.Checked = False Then
                Dim pnt(1) As Point
                pnt(0).X = e.X
                pnt(0).Y = intGraEqpTop
                pnt(1).X = e.X
                pnt(1).Y = intGraEqpBottom
                Dim iNowX As Single = e.X
                GetNowData(iNowX)
                ' Fix(x + 0.5) rounds a positive x half up; for example, 120.5 becomes 121.
                Dim intNowX As Integer = CInt(Fix(iNowX + 0.5))
                pnt(0).X = intNowX
                pnt(0).Y = intGraEqpTop
                pnt(1).X = intNowX
                pnt(1).Y = intGraEqpBottom
                g.DrawLines(Pens.Black, pnt)

            ElseIf g_pGraEqpF.X <> 0 And g_pGraEqpF.Y <> 0 Then
                ' Closed gray rectangle with the start corner and the current pointer at opposite
                ' corners. It works in any drag direction because DrawPolygon does not need the
                ' points sorted.
                Dim pnt(3) As Point
                pnt(0).X = g_pGraEqpF.X
                pnt(0).Y = g_pGraEqpF.Y
                pnt(1).X = g_pGraEqpF.X
                pnt(1).Y = e.Y
                pnt(2).X = e.X
                pnt(2).Y = e.Y
                pnt(3).X = e.X
                pnt(3).Y = g_pGraEqpF.Y
                g.DrawPolygon(Pens.Gray, pnt)
            End If

            g.Dispose()
            pic_Graph.Refresh()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try

    End Sub

#End Region

#Region "マウスボタンをあげた時の処理"

    Private Sub pic_Graph_MouseUp(ByVal sender As Object, _
                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Graph.MouseUp

        Try

            ' Clears the drag rectangle or cursor line before anything else, so the overlay is
            ' empty even when the handler exits early.
            Dim g As Graphics = AutoGraphics(pic_Graph)
            g.Clear(Color.Transparent)
            g.Dispose()

            pic_Graph.Refresh()

            If e.Button <> Windows.Forms.MouseButtons.Left Then
                Exit Sub
            End If

            'グラフエリア取得
            Dim sngGraEqpT As Single
            Dim sngGraEqpL As Single
            Dim sngGraEqpX As Single
            Dim sngGraEqpY As Single
            Dim sngGraEqpW As Single
            Dim sngGraEqpH As Single
            getGraphViewAreaValue(sngGraEqpT, sngGraEqpL, sngGraEqpX, _
                                  sngGraEqpY, sngGraEqpW, sngGraEqpH)

            Dim intGraEqpLeft As Integer = sngGraEqpX
            Dim intGraEqpRight As Integer = sngGraEqpX + sngGraEqpW
            Dim intGraEqpTop As Integer = sngGraEqpT
            Dim intGraEqpBottom As Integer = sngGraEqpT + sngGraEqpH
            ' A release outside the plot area does nothing, and the start corner stays stored.
            If (e.X < intGraEqpLeft) Or (e.X > intGraEqpRight) Or (e.Y < intGraEqpTop) Or (e.Y > intGraEqpBottom) Then Exit Sub

            If (CHK_Exp.Checked = False) Then
                g_pGraNow.X = e.X
                g_pGraNow.Y = e.Y
            Else

                '現在値
                With g_ExpData(g_ExpCnt)
                    ' Pushes the current window onto the g_ExpData history before it changes.
                    ' g_ExpCnt is both the next free slot and the number of saved steps.
                    .dblTempMin = g_dGraTempMin
                    .dblTempMax = g_dGraTempMax
                    .dblHumiMin = g_dGraHumiMin
                    .dblHumiMax = g_dGraHumiMax
                    .dblPresMin = g_dGraPresMin
                    .dblPresMax = g_dGraPresMax
                    .dblHour = g_dGraHour
                    .datFromDate = g_dGraFrom
                    .intNowX = g_pGraNow.X
                End With
                g_ExpCnt += 1
                ' At 5 saved steps, further zooming is disabled; from 2 steps on, the undo button
                ' shows the RESTORE caption.
                If g_ExpCnt >= 5 Then
                    CHK_Exp.Enabled = False
                ElseIf g_ExpCnt >= 2 Then
                    cmd_Undo.Text = rm.getString("RESTORE")
                End If

                '前後の現在値を取得
                Dim datNow As DateTime
                ' Keeps the cursor's time before the window changes; dNow is that time in seconds
                ' (OA days × 86400), so the cursor can be placed again afterwards.
                Dim iNowX As Single = g_pGraNow.X
                datNow = GetNowData(iNowX)
                g_pGraNow.X = iNowX
                Dim dNow As Decimal = datNow.ToOADate * 24 * 60 * 60

                Dim pntF As Point
                Dim pntL As Point
                ' Sorts the drag corners so pntF is top-left and pntL is bottom-right, whichever
                ' way the user dragged.
                pntF.X = IIf(g_pGraEqpF.X > e.X, e.X, g_pGraEqpF.X)
                pntF.Y = IIf(g_pGraEqpF.Y > e.Y, e.Y, g_pGraEqpF.Y)
                pntL.X = IIf(g_pGraEqpF.X < e.X, e.X, g_pGraEqpF.X)
                pntL.Y = IIf(g_pGraEqpF.Y < e.Y, e.Y, g_pGraEqpF.Y)

                g_dGraFrom = g_dGraFrom.AddHours(((pntF.X - 50) / sngGraEqpW) * g_dGraHour)
                ' Rounds the new start to a 30-second step. Seconds 1–14 go down to :00, 16–44 go
                ' to :30, and 46–59 go up to the next minute. For example, 10:00:50 becomes
                ' 10:01:00. Seconds 0, 15 and 45 are left as they are.
                Select Case g_dGraFrom.Second
                    Case 1 To 14
                        g_dGraFrom = g_dGraFrom.AddSeconds(-g_dGraFrom.Second)
                    Case 16 To 44
                        g_dGraFrom = g_dGraFrom.AddSeconds(30 - g_dGraFrom.Second)
                    Case 46 To 59
                        g_dGraFrom = g_dGraFrom.AddSeconds(60 - g_dGraFrom.Second)
                End Select

                Dim reset As Int32
                Dim diff As Double

                reset = 0
                ' The new span is the dragged width's share of the plot width times the old span.
                ' For example, 100 px of a 600 px plot at 24 h gives 4 h.
                g_dGraHour = ((pntL.X - pntF.X) / sngGraEqpW) * g_dGraHour
                ' Rounds the span to the nearest 30 s: Int((h·3600 + 15) / 30) · 30 / 3600. For
                ' example, 0.01 h (36 s) becomes 30 s.
                g_dGraHour = Int((g_dGraHour * 3600 + (30 / 2)) / 30) * 30 / 3600
                ' Spans under 0.1 h fall back to g_dGraHour_Save, which the first time is set to
                ' 0.1. Each axis that hits its limit adds 1 to reset.
                If g_dGraHour < 0.1 Then
                    g_dGraHour = 0.1
                    reset += 1
                    If g_dGraHour_Save = 0 Then
                        g_dGraHour_Save = g_dGraHour
                    End If
                    g_dGraHour = g_dGraHour_Save
                End If
                diff = g_dGraTempMax - g_dGraTempMin
                ' Maps pixel y to a value: (bottom - y) / H × range + old min. For example, with
                ' min 0, max 50, H 200 and bottom 250, y = 90 gives 40 and y = 170 gives 20. The
                ' old min is still in the field when the new min is computed.
                g_dGraTempMax = (intGraEqpBottom - pntF.Y) / sngGraEqpH * diff + g_dGraTempMin
                g_dGraTempMin = (intGraEqpBottom - pntL.Y) / sngGraEqpH * diff + g_dGraTempMin
                ' A temperature range under 10 is replaced by the saved range. The first time,
                ' that saved range is min to min + 10.
                If (g_dGraTempMax - g_dGraTempMin) < 10 Then
                    g_dGraTempMax = g_dGraTempMin + 10
                    reset += 1
                    If g_dGraTempMax_Save = 0 Then
                        g_dGraTempMax_Save = g_dGraTempMax
                        g_dGraTempMin_Save = g_dGraTempMin
                    End If
                    g_dGraTempMax = g_dGraTempMax_Save
                    g_dGraTempMin = g_dGraTempMin_Save
                End If
                diff = g_dGraHumiMax - g_dGraHumiMin
                g_dGraHumiMax = (intGraEqpBottom - pntF.Y) / sngGraEqpH * diff + g_dGraHumiMin
                g_dGraHumiMin = (intGraEqpBottom - pntL.Y) / sngGraEqpH * diff + g_dGraHumiMin
                If (g_dGraHumiMax - g_dGraHumiMin) < 10 Then
                    g_dGraHumiMax = g_dGraHumiMin + 10
                    reset += 1
                    If g_dGraHumiMax_Save = 0 Then
                        g_dGraHumiMax_Save = g_dGraHumiMax
                        g_dGraHumiMin_Save = g_dGraHumiMin
                    End If
                    g_dGraHumiMax = g_dGraHumiMax_Save
                    g_dGraHumiMin = g_dGraHumiMin_Save
                Else
                    ' Humidity also counts toward reset when g_bColFlg(7) and g_bColFlg(8) are
                    ' both False.
                    If g_bColFlg(7) = False _
                     AndAlso g_bColFlg(8) = False Then
                        reset += 1
                    End If
                End If
                diff = g_dGraPresMax - g_dGraPresMin
                g_dGraPresMax = (intGraEqpBottom - pntF.Y) / sngGraEqpH * diff + g_dGraPresMin
                g_dGraPresMin = (intGraEqpBottom - pntL.Y) / sngGraEqpH * diff + g_dGraPresMin
                ' Pressure follows the same rule, with dPrsMinRng as the smallest range;
                ' g_bColFlg(27) and (28) play the role that 7 and 8 play for humidity.
                If (g_dGraPresMax - g_dGraPresMin) < dPrsMinRng Then
                    g_dGraPresMax = g_dGraPresMin + dPrsMinRng
                    reset += 1
                    If g_dGraPresMax_Save = 0 Then
                        g_dGraPresMax_Save = g_dGraPresMax
                        g_dGraPresMin_Save = g_dGraPresMin
                    End If
                    g_dGraPresMax = g_dGraPresMax_Save
                    g_dGraPresMin = g_dGraPresMin_Save
                Else
                    If g_bColFlg(27) = False _
                     AndAlso g_bColFlg(28) = False Then
                        reset += 1
                    End If
                End If
                ' Zoom mode is switched off for good only when all four checks (span, temperature,
                ' humidity, pressure) have counted.
                If reset = 4 Then
                    CHK_Exp.Enabled = False
                End If

                ' Ends the drag and locks the controls that would change the window, leaving only
                ' undo available.
                g_pGraEqpF.X = 0
                g_pGraEqpF.Y = 0
                CHK_Exp.Checked = False
                CHK_Exp.ForeColor = SystemColors.ControlText
                cmd_Undo.Enabled = True
                GrB_Init.Enabled = False
                GrB_Select_G.Enabled = False
                cmd_RCEdit.Enabled = False
                cmd_RCEditClear.Enabled = False

                Dim dNext As Decimal = g_dGraFrom.ToOADate * 24 * 60 * 60
                ' Puts the saved cursor time back on the new time axis: (dNow - dNext) / span in
                ' seconds × W + X. If that x falls outside the plot, the release point is used
                ' instead.
                Dim intNext As Integer = ((dNow - dNext) / (g_dGraHour * 3600) * sngGraEqpW) + sngGraEqpX

                If (intNext < intGraEqpLeft Or intNext > intGraEqpRight) Then
                    g_pGraNow.X = e.X
                Else
                    g_pGraNow.X = intNext
                End If
                g_pGraNow.Y = e.Y
                g_bGraNowExp = True
                cmd_LeftP.Enabled = False
                cmd_Left.Enabled = False
                cmd_Right.Enabled = False
                cmd_RightP.Enabled = False
            End If

            ' Redraws with the updated window and the current g_RCDispKind.
            GraphMove("", g_RCDispKind)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Sub

#End Region

End Class
