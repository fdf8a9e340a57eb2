''' <summary>
''' Lets the user edit five rate-of-change conditions held in g_RCEditData, one row of controls per
''' element. On Load, DispInfSet binds each row's controls into the index arrays, sets captions,
''' limits the date pickers to the graph window from g_dGraFrom to g_dGraHour hours later, and
''' attaches handlers; DispEditData then copies the stored conditions into the controls. Each row
''' either judges by time only or also by start and end temperatures, and the radio handler enables
''' or clears the temperature controls to match. OK writes back through GetEditData only when
''' ChkEditChange passes, while Cancel leaves g_RCEditData untouched.
''' </summary>
Public Class frmRCEdit
    '--------------------------------------------------------------------------------
    '   変化率判定条件　編集用フォーム
    '
    '   機能：変化率の条件を編集する
    '---------------------------------------------------------------------------------

    'チェックボックス、編集ラジオボタン、温度時間関係のコントロール
    Private UseFlg(4) As CheckBox
    ''' <summary>
    ''' Like UseFlg, each array holds five controls: element i is the control whose designer name
    ''' ends in i+1, and the same index selects the row of g_RCEditData. DispInfSet fills them, so
    ''' they are empty until Load runs.
    ''' </summary>
    Private EditTime(4) As RadioButton
    Private EditTemp(4) As RadioButton

    ''' <summary>
    ''' The _H labels only carry captions; the _D pickers hold the date part and the _T pickers the
    ''' time of day of one moment.
    ''' </summary>
    Private StartTime_H(4) As Label
    Private StartTime_D(4) As DateTimePicker
    Private StartTime_T(4) As DateTimePicker
    Private EndTime_H(4) As Label
    Private EndTime_D(4) As DateTimePicker
    Private EndTime_T(4) As DateTimePicker

    Private StartTemp_H(4) As Label
    Private StartTemp(4) As NumericUpDown
    Private EndTemp_H(4) As Label
    Private EndTemp(4) As NumericUpDown

    ''' <summary>
    ''' The combos hold the in-range or out-of-range choice for the start and end temperature.
    ''' </summary>
    Private InOutSta(4) As ComboBox
    Private InOutEnd(4) As ComboBox
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub frmRCEdit_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' DispInfSet must run before DispEditData: it fills the arrays DispEditData indexes and
        ' attaches Edit_CheckedChanged, so any Checked change made while showing the data also
        ' runs that handler.
        Call DispInfSet()       'テキスト等表示部
        Call DispEditData()     '現在の設定を表示

        Dim FontName As String
        FontName = rm.getString("FONT_DEF").ToString 'フォント
        Me.Font = New Font(FontName, 9)

    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub cmd_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Ok.Click
        ' On failure the dialog stays open with the user's edits so they can be corrected;
        ' g_RCEditData is overwritten only once every used row passes.
        If ChkEditChange() = False Then
            Dim strNolong As String = rm.getString("RCINF_EDIT_ERR")
            strNolong = MsgStrAdjustment(strNolong)
            MessageBox.Show(strNolong, rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Call GetEditData()
            ' The caller can take DialogResult OK as the sign that g_RCEditData now holds the
            ' edited conditions.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Cancel.Click
        ' No DialogResult is set and GetEditData is not called, so the stored conditions keep the
        ' values they had when the form opened.
        Me.Close()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub DispInfSet()

        Me.Text = rm.getString("RCEDIT_TI") '変化率設定

        grb_RC.Text = rm.getString("RC")        '変化率
        grb_Kind.Text = rm.getString("KIND_EDIT")        '編集種別
        grb_TIME.Text = rm.getString("TIME_CHK")        '判定時間
        grb_TEMP.Text = rm.getString("TEMP_CHK")        '判定温度

        Dim i As Integer
        For i = 0 To 4
            ' Controls are found by designer name with a 1-based suffix; a control of another type
            ' makes DirectCast throw.
            UseFlg(i) = DirectCast(GetControl(Me, "chk_Use" & (i + 1).ToString), CheckBox)
            EditTime(i) = DirectCast(GetControl(Me, "opt_Edit_Time" & (i + 1).ToString), RadioButton)
            EditTemp(i) = DirectCast(GetControl(Me, "opt_Edit_Temp" & (i + 1).ToString), RadioButton)

            StartTime_H(i) = DirectCast(GetControl(Me, "lab_StartTime" & (i + 1).ToString), Label)
            StartTime_D(i) = DirectCast(GetControl(Me, "dtp_StartTime_D" & (i + 1).ToString), DateTimePicker)
            StartTime_T(i) = DirectCast(GetControl(Me, "dtp_StartTime_T" & (i + 1).ToString), DateTimePicker)
            EndTime_H(i) = DirectCast(GetControl(Me, "lab_EndTime" & (i + 1).ToString), Label)
            EndTime_D(i) = DirectCast(GetControl(Me, "dtp_EndTime_D" & (i + 1).ToString), DateTimePicker)
            EndTime_T(i) = DirectCast(GetControl(Me, "dtp_EndTime_T" & (i + 1).ToString), DateTimePicker)

            StartTemp_H(i) = DirectCast(GetControl(Me, "lab_StartTemp" & (i + 1).ToString), Label)
            StartTemp(i) = DirectCast(GetControl(Me, "nud_StartTemp" & (i + 1).ToString), NumericUpDown)
            EndTemp_H(i) = DirectCast(GetControl(Me, "lab_EndTemp" & (i + 1).ToString), Label)
            EndTemp(i) = DirectCast(GetControl(Me, "nud_EndTemp" & (i + 1).ToString), NumericUpDown)

            InOutSta(i) = DirectCast(GetControl(Me, "cmb_InOutSta" & (i + 1).ToString), ComboBox)
            InOutEnd(i) = DirectCast(GetControl(Me, "cmb_InOutEnd" & (i + 1).ToString), ComboBox)
        Next

        For i = 0 To 4
            EditTime(i).Text = rm.getString("EDIT_TIME")    '時間
            EditTemp(i).Text = rm.getString("EDIT_TEMP")    '温度
            StartTime_H(i).Text = rm.getString("RC_STARTDATE")  '開始時間
            EndTime_H(i).Text = rm.getString("RC_ENDDATE")      '到達時間
            StartTemp_H(i).Text = rm.getString("RC_STARTTEMP")  '開始温度
            EndTemp_H(i).Text = rm.getString("RC_ENDTEMP")      '到達温度
        Next

        '開始、到達日時
        For i = 0 To 4
            ' The bounds are set in an order that never lets MinDate pass MaxDate, which
            ' DateTimePicker rejects: when the graph start lies beyond the current MaxDate the
            ' upper bound is raised first, otherwise the lower bound is set first.
            If g_dGraFrom > StartTime_D(i).MinDate AndAlso g_dGraFrom > StartTime_D(i).MaxDate Then
                ' Both bounds are cut to midnight by formatting to a date and parsing back; a
                ' window starting at 22:00 and lasting 4 hours ends on the next day, so that day
                ' becomes MaxDate.
                StartTime_D(i).MaxDate = CDate(g_dGraFrom.AddHours(g_dGraHour).ToString("yyyy/MM/dd"))
                StartTime_D(i).MinDate = CDate(g_dGraFrom.ToString("yyyy/MM/dd"))
            Else
                StartTime_D(i).MinDate = CDate(g_dGraFrom.ToString("yyyy/MM/dd"))
                StartTime_D(i).MaxDate = CDate(g_dGraFrom.AddHours(g_dGraHour).ToString("yyyy/MM/dd"))
            End If

            ' Same ordering rule for the end picker, keyed on the window's end instead of its
            ' start; both pickers end up with the same range.
            If g_dGraFrom.AddHours(g_dGraHour) > EndTime_D(i).MinDate AndAlso g_dGraFrom.AddHours(g_dGraHour) > EndTime_D(i).MaxDate Then
                EndTime_D(i).MaxDate = CDate(g_dGraFrom.AddHours(g_dGraHour).ToString("yyyy/MM/dd"))
                EndTime_D(i).MinDate = CDate(g_dGraFrom.ToString("yyyy/MM/dd"))
            Else
                EndTime_D(i).MinDate = CDate(g_dGraFrom.ToString("yyyy/MM/dd"))
                EndTime_D(i).MaxDate = CDate(g_dGraFrom.AddHours(g_dGraHour).ToString("yyyy/MM/dd"))
            End If

        Next
        '区間省略値
        For i = 0 To 4
            ' Items are added once per load; GetEditData treats the RANGE_IN text as in-range and
            ' any other text, including empty, as out-of-range.
            InOutSta(i).Items.Add(rm.getString("RANGE_IN"))  '範囲内
            InOutSta(i).Items.Add(rm.getString("RANGE_OUT"))  '範囲外
            InOutEnd(i).Items.Add(rm.getString("RANGE_IN"))  '範囲内
            InOutEnd(i).Items.Add(rm.getString("RANGE_OUT"))  '範囲外
        Next

        For i = 0 To 4
            ' Both buttons of a pair share Edit_CheckedChanged, and both temperature fields share
            ' Numeric_Leave.
            AddHandler StartTemp(i).Leave, AddressOf Numeric_Leave
            AddHandler EndTemp(i).Leave, AddressOf Numeric_Leave
            AddHandler EditTime(i).CheckedChanged, AddressOf Edit_CheckedChanged
            AddHandler EditTemp(i).CheckedChanged, AddressOf Edit_CheckedChanged
        Next

        cmd_Ok.Text = rm.getString("GL_OK")        'OKボタン
        cmd_Cancel.Text = rm.getString("GL_CANCEL")        'キャンセルボタン
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    '各変化率設定表示
    Private Sub DispEditData()
        Dim i As Integer

        For i = 0 To 4
            With g_RCEditData(i)
                '不使用チェック
                If .blnUseFlg = True Then
                    UseFlg(i).Checked = True
                Else
                    UseFlg(i).Checked = False
                End If

                '編集種別による表示変更
                If .intEditKind = 1 Then
                    ' Edit kind 1 means temperature judging; any other value is shown as
                    ' time-only.
                    EditTime(i).Checked = False
                    EditTemp(i).Checked = True

                    StartTemp(i).Enabled = True
                    StartTemp(i).Text = .sngStartTemp
                    EndTemp(i).Enabled = True
                    EndTemp(i).Text = .sngEndTemp
                    InOutSta(i).Enabled = True
                    If .InFlgStaTemp = True Then
                        InOutSta(i).Text = rm.GetString("RANGE_IN")  '範囲内
                    Else
                        InOutSta(i).Text = rm.GetString("RANGE_OUT") '範囲外
                    End If
                    InOutEnd(i).Enabled = True
                    If .InFlgEndTemp = True Then
                        InOutEnd(i).Text = rm.GetString("RANGE_IN")  '範囲内
                    Else
                        InOutEnd(i).Text = rm.GetString("RANGE_OUT")  '範囲外
                    End If
                Else
                    EditTime(i).Checked = True
                    EditTemp(i).Checked = False

                    StartTemp(i).Enabled = False
                    ' In time-only mode the temperature fields are blanked and disabled, while the
                    ' stored temperatures and range flags stay unchanged in g_RCEditData.
                    StartTemp(i).Text = ""
                    EndTemp(i).Enabled = False
                    EndTemp(i).Text = ""
                    InOutSta(i).Enabled = False
                    InOutSta(i).Text = ""
                    InOutEnd(i).Enabled = False
                    InOutEnd(i).Text = ""

                End If
                '時間
                StartTime_D(i).Value = CDate(.datStartTime.ToString("yyyy/MM/dd"))
                ' The _D picker gets the date cut to midnight and the _T picker the full value, of
                ' which only the time of day is read back; a value outside the range set in
                ' DispInfSet is rejected by the picker.
                StartTime_T(i).Value = .datStartTime
                EndTime_D(i).Value = CDate(.datEndTime.ToString("yyyy/MM/dd"))
                EndTime_T(i).Value = .datEndTime
            End With
        Next
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    '編集後の条件取得設定
    Private Sub GetEditData()
        Dim i As Integer
        For i = 0 To 4
            With g_RCEditData(i)
                If UseFlg(i).Checked = True Then
                    .blnUseFlg = True
                Else
                    .blnUseFlg = False
                End If

                ' Only temperature rows overwrite the temperatures and range flags; a time-only
                ' row keeps its earlier values, which Edit_CheckedChanged restores if the user
                ' switches back.
                If EditTemp(i).Checked = True Then
                    .intEditKind = 1
                    .sngStartTemp = Convert.ToSingle(StartTemp(i).Value)
                    .sngEndTemp = Convert.ToSingle(EndTemp(i).Value)
                    If InOutSta(i).Text = rm.getString("RANGE_IN") Then  '開始 範囲内
                        .InFlgStaTemp = True
                    Else
                        .InFlgStaTemp = False
                    End If
                    If InOutEnd(i).Text = rm.getString("RANGE_IN") Then  '終了 範囲内
                        .InFlgEndTemp = True
                    Else
                        .InFlgEndTemp = False
                    End If
                Else
                    .intEditKind = 0
                End If

                ' Date from the _D picker and time of day from the _T picker are joined as text
                ' and parsed; the day chosen in StartTime_D with 13:45:00 in StartTime_T gives
                ' that day at 13:45:00.
                .datStartTime = CDate(StartTime_D(i).Value.ToString("yyyy/MM/dd") & " " & StartTime_T(i).Value.ToString("HH:mm:ss"))
                .datEndTime = CDate(EndTime_D(i).Value.ToString("yyyy/MM/dd") & " " & EndTime_T(i).Value.ToString("HH:mm:ss"))
            End With
        Next
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub Numeric_Leave(sender As Object, e As EventArgs)
        Try
            Dim nud As NumericUpDown = DirectCast(sender, NumericUpDown)
            ' An emptied field is given 0.0 when focus leaves so its text is not left blank.
            If nud.Text = "" Then
                nud.Text = "0.0"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    '編集種別が時間の場合、温度設定をOFF
    Private Sub Edit_CheckedChanged(sender As Object, e As EventArgs)
        Try
            Dim opt As RadioButton = DirectCast(sender, RadioButton)
            ' opt.Tag is used directly as the row index into the arrays and g_RCEditData, so it
            ' must hold 0 to 4; whichever button of the pair raised the event, EditTemp's state
            ' decides the mode.
            If EditTemp(opt.Tag).Checked = True Then
                StartTemp(opt.Tag).Enabled = True
                ' Values come from g_RCEditData, not from what was last typed, so switching to
                ' time and back discards unsaved temperature edits.
                StartTemp(opt.Tag).Text = g_RCEditData(opt.Tag).sngStartTemp
                EndTemp(opt.Tag).Enabled = True
                EndTemp(opt.Tag).Text = g_RCEditData(opt.Tag).sngEndTemp
                InOutSta(opt.Tag).Enabled = True
                ' Removes the blank item added when the row was switched to time mode, so it is no
                ' longer offered as a choice.
                InOutSta(opt.Tag).Items.Remove("")
                If g_RCEditData(opt.Tag).InFlgStaTemp = True Then
                    InOutSta(opt.Tag).Text = rm.GetString("RANGE_IN")  '範囲内
                Else
                    InOutSta(opt.Tag).Text = rm.GetString("RANGE_OUT") '範囲外
                End If
                InOutEnd(opt.Tag).Enabled = True
                InOutEnd(opt.Tag).Items.Remove("")
                If g_RCEditData(opt.Tag).InFlgEndTemp = True Then
                    InOutEnd(opt.Tag).Text = rm.GetString("RANGE_IN")  '範囲内
                Else
                    InOutEnd(opt.Tag).Text = rm.GetString("RANGE_OUT")  '範囲外
                End If
            Else
                StartTemp(opt.Tag).Enabled = False
                StartTemp(opt.Tag).Text = ""
                EndTemp(opt.Tag).Enabled = False
                EndTemp(opt.Tag).Text = ""
                ' A blank item is added so the disabled combos can show an empty entry; each later
                ' switch to temperature removes one blank again.
                InOutSta(opt.Tag).Items.Add("")
                InOutSta(opt.Tag).Enabled = False
                InOutSta(opt.Tag).Text = ""
                InOutEnd(opt.Tag).Items.Add("")
                InOutEnd(opt.Tag).Enabled = False
                InOutEnd(opt.Tag).Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '--------------------------------------------------------------------------------
    '   変化率表示条件の判定　可/否
    '
    '   機能：変化率の条件をチェックする
    '---------------------------------------------------------------------------------
    Private Function ChkEditChange() As Boolean
        ' Starts as False so every Exit Function below reports failure; only finishing the loop
        ' returns True.
        ChkEditChange = False

        Dim i As Integer
        For i = 0 To 4
            ' Unchecked rows are skipped entirely, so their values are never checked.
            If UseFlg(i).Checked = True Then
                '温度設定時の簡易チェック
                If EditTemp(i).Checked = True Then
                    ' Equal start and end temperatures fail, for example 20.0 and 20.0; unequal
                    ' values pass in either order.
                    If StartTemp(i).Value = EndTemp(i).Value Then Exit Function
                End If
                '時間設定時の簡易チェック
                Dim time0, time1 As Date
                time0 = CDate(StartTime_D(i).Value.ToString("yyyy/MM/dd") & " " & StartTime_T(i).Value.ToString("HH:mm:ss"))
                time1 = CDate(EndTime_D(i).Value.ToString("yyyy/MM/dd") & " " & EndTime_T(i).Value.ToString("HH:mm:ss"))
                ' The end must be strictly later than the start, to the second, so start and end
                ' both at 10:00:00 on the same day fail; time rows and temperature rows both get
                ' this check.
                If time0 >= time1 Then Exit Function
            End If
        Next i
        Return True
    End Function
End Class
