''' <summary>
''' Lets the user edit five numbered patterns of settings in one dialog: a start time, a data kind,
''' and five rows of set temperatures, check kind, check temperatures and in/out choices. On load it
''' copies the global g_cInitData into a private working InitData. The pattern combo then moves data
''' between that copy and the controls: GetDispData saves the pattern being left, and DispInitData
''' shows the one selected. OK saves the visible pattern and validates all five with ChkInitChange;
''' only if they pass does it copy the working set back into g_cInitData and write it with
''' SaveInit_RCInf. Cancel closes without copying. The row controls are reached through arrays that
''' DispInfSet fills by name, and the Leave and CheckedChanged handlers find their row through each
''' control's Tag.
''' </summary>
Public Class frmRCDispSet

    ''' <summary>
    ''' Becomes True once loading is done. Before that, the pattern combo's change handler must not
    ''' read the controls back, because they do not yet hold any pattern's data.
    ''' </summary>
    Private m_Init As Boolean
    ''' <summary>
    ''' Zero-based index of the pattern on screen. The data arrays use it plus one, so patterns 1 to
    ''' 5 sit in slots 1 to 5. GetDispData relies on it still naming the old pattern when the
    ''' selection changes.
    ''' </summary>
    Private m_PtnIdx As Integer
    ''' <summary>
    ''' Working copy that the dialog edits. g_cInitData receives it only on an OK that passes
    ''' validation.
    ''' </summary>
    Private m_InitData As InitData

    'コントロール配列
    Private UseFlg(4) As CheckBox
    ''' <summary>
    ''' Index i holds the control whose name ends in i + 1, so row 1 is index 0. DispInfSet fills
    ''' these arrays by name, and the handlers index them by a control's Tag.
    ''' </summary>
    Private StartTempSP_H(4) As Label
    Private StartTempSP(4) As NumericUpDown
    Private EndTempSP_H(4) As Label
    Private EndTempSP(4) As NumericUpDown
    Private ChkKind_RateChg(4) As RadioButton
    Private ChkKind_Extreme(4) As RadioButton
    Private StartTemp_H(4) As Label
    Private StartTemp(4) As NumericUpDown
    Private EndTemp_H(4) As Label
    Private EndTemp(4) As NumericUpDown
    Private InOutSta(4) As ComboBox
    Private InOutEnd(4) As ComboBox

    Private m_ItemKind(15) As Integer
    '--------------------------------------------------
    '　フォーム表示処理
    '--------------------------------------------------
    Private Sub frmRCDispSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load

        m_Init = False

        '表示情報設定
        DispInfSet()

        ' Must exist before the SelectedIndex change below, because that change calls
        ' DispInitData, which reads it.
        m_InitData = New InitData
        GetInitData(m_InitData, g_cInitData)

        ' Going from no selection to index 0 raises SelectedIndexChanged. With m_Init still False,
        ' that call only shows pattern 1 and sets m_PtnIdx to 0.
        cmb_Pattern.SelectedIndex = 0

        m_Init = True

        '標準フォント設定(FONT_DEF)
        Me.Font = New Font(rm.getString("FONT_DEF").ToString(), 9)

    End Sub

    '--------------------------------------------------
    '　パターンコンボボックス変更処理
    '--------------------------------------------------
    Private Sub cmb_Pattern_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cmb_Pattern.SelectedIndexChanged

        ' Saves the pattern being left while m_PtnIdx still names it. This is skipped during load.
        If m_Init = True Then
            GetDispData(m_PtnIdx)
        End If
        ' Must be set before DispInitData, because the radio buttons it checks raise
        ' Kind_CheckedChanged, which reads m_InitData at m_PtnIdx + 1.
        m_PtnIdx = cmb_Pattern.SelectedIndex
        DispInitData(m_PtnIdx)

    End Sub
    '--------------------------------------------------
    '　OKボタン押下処理
    '--------------------------------------------------
    Private Sub cmd_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cmd_Ok.Click

        Dim iRet As Integer

        '現在表示中の内容を取得
        GetDispData(m_PtnIdx)

        '変更内容をチェック
        If ChkInitChange(iRet) = False Then
            '内容に不整合あり
            cmb_Pattern.SelectedIndex = iRet
            ' The combo now shows the pattern where ChkInitChange stopped. If that differs from
            ' the visible pattern, the change handler saved the visible one first. The dialog
            ' stays open and g_cInitData is untouched.
            MessageBox.Show(MsgStrAdjustment(rm.getString("RCINF_SET_ERR")), rm.getString("TAITL"), _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        '画面表示パターンのデータを代入
        GetInitData(g_cInitData, m_InitData)

        '初期ファイル書込み
        g_cInitData.SaveInit_RCInf("")

        ' Only this path sets DialogResult, after the settings have been copied and written.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    '--------------------------------------------------
    '　キャンセルボタン押下処理
    '--------------------------------------------------
    Private Sub cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cmd_Cancel.Click

        ' The edits held in m_InitData are dropped, and g_cInitData is not changed by this form.
        Me.Close()

    End Sub
    '--------------------------------------------------
    '　表示情報設定処理
    '--------------------------------------------------
    Private Sub DispInfSet()
        Dim i As Integer

        Me.Text = rm.getString("RCDISPSET_TI")
        lab_Pattern.Text = rm.getString("SAVEPATTERN")

        With cmb_Pattern

            .Items.Clear()
            ' Item index i holds the PATTERN text followed by i + 1, which matches m_PtnIdx + 1 as
            ' the data slot.
            For i = 1 To 5
                .Items.Add(rm.getString("PATTERN") & i.ToString("#0"))
            Next
        End With

        lab_StartTime.Text = rm.getString("CHKSTARTTIME")
        lab_StartTime_H1.Text = rm.getString("CHKSTARTTIME1")
        lab_StartTime_H2.Text = rm.getString("CHKSTARTTIME2")
        lab_DataKind.Text = rm.getString("DATAKIND")

        With cmb_DataKind
            .Items.Clear()
            ' Adds one item per RCDisp entry. Item index 1 is the one stored as code 11; see
            ' GetDispData.
            For i = 0 To g_cInitData.RCDisp.Length - 1
                .Items.Add(g_cListName.GetListNameGL(g_cInitData.RCDisp(i)))
            Next
        End With

        grb_RC.Text = rm.getString("RC")
        grb_TEMPSV.Text = rm.getString("TEMP_SET")
        grb_Kind.Text = rm.getString("KIND_CHK")
        grb_TEMPPV.Text = rm.getString("TEMP_CHK")

        For i = 0 To 4
            UseFlg(i) = CType(GetControl(Me, "chk_Use" & (i + 1).ToString), CheckBox)
            StartTempSP_H(i) = CType(GetControl(Me, "lab_StartTempSP" & (i + 1).ToString), Label)
            StartTempSP(i) = CType(GetControl(Me, "nud_StartTempSP" & (i + 1).ToString), NumericUpDown)
            EndTempSP_H(i) = CType(GetControl(Me, "lab_EndTempSP" & (i + 1).ToString), Label)
            EndTempSP(i) = CType(GetControl(Me, "nud_EndTempSP" & (i + 1).ToString), NumericUpDown)
            ChkKind_RateChg(i) = CType(GetControl(Me, "opt_ChkKind_RateChg" & (i + 1).ToString), RadioButton)
            ChkKind_Extreme(i) = CType(GetControl(Me, "opt_ChkKind_Extreme" & (i + 1).ToString), RadioButton)
            StartTemp_H(i) = CType(GetControl(Me, "lab_StartTemp" & (i + 1).ToString), Label)
            StartTemp(i) = CType(GetControl(Me, "nud_StartTemp" & (i + 1).ToString), NumericUpDown)
            EndTemp_H(i) = CType(GetControl(Me, "lab_EndTemp" & (i + 1).ToString), Label)
            EndTemp(i) = CType(GetControl(Me, "nud_EndTemp" & (i + 1).ToString), NumericUpDown)
            InOutSta(i) = CType(GetControl(Me, "cmb_InOutSta" & (i + 1).ToString), ComboBox)
            InOutEnd(i) = CType(GetControl(Me, "cmb_InOutEnd" & (i + 1).ToString), ComboBox)
        Next

        For i = 0 To 4
            StartTempSP_H(i).Text = rm.getString("RC_STARTTEMP")
            EndTempSP_H(i).Text = rm.getString("RC_ENDTEMP")

            ChkKind_RateChg(i).Text = rm.getString("RC_KIND_RC")
            ChkKind_Extreme(i).Text = rm.getString("RC_KIND_VAL")

            StartTemp_H(i).Text = rm.getString("RC_STARTTEMP")
            EndTemp_H(i).Text = rm.getString("RC_ENDTEMP")
        Next

        For i = 0 To 4
            AddHandler nud_StartTime.Leave, AddressOf Numeric_Leave
            ' Set-temperature boxes use NumericSet_Leave, so leaving one also passes a rate-change
            ' row to CalcRateChgValue. Check-temperature boxes only get the blank-text handling.
            AddHandler StartTempSP(i).Leave, AddressOf NumericSet_Leave
            AddHandler StartTemp(i).Leave, AddressOf Numeric_Leave
            AddHandler EndTempSP(i).Leave, AddressOf NumericSet_Leave
            AddHandler EndTemp(i).Leave, AddressOf Numeric_Leave
            ' Both radio buttons of a row share this handler, so one click raises it twice. The
            ' handler reads only ChkKind_Extreme's state, so both calls act the same.
            AddHandler ChkKind_RateChg(i).CheckedChanged, AddressOf Kind_CheckedChanged
            AddHandler ChkKind_Extreme(i).CheckedChanged, AddressOf Kind_CheckedChanged
        Next

        cmd_Ok.Text = rm.getString("GL_OK")
        cmd_Cancel.Text = rm.getString("GL_CANCEL")

        For i = 0 To 4
            ' Each box starts on the "in" text. GetDispData reads the choice back by comparing
            ' Text with the RANGE_IN string, so any other text counts as out.
            InOutSta(i).Text = rm.getString("RANGE_IN")
            InOutSta(i).Items.Add(rm.getString("RANGE_IN"))
            InOutSta(i).Items.Add(rm.getString("RANGE_OUT"))
            InOutEnd(i).Text = rm.getString("RANGE_IN")
            InOutEnd(i).Items.Add(rm.getString("RANGE_IN"))
            InOutEnd(i).Items.Add(rm.getString("RANGE_OUT"))
        Next
    End Sub
    ''' <summary>
    ''' Shows a stored value in a box through Value, kept within the box's range as a Text set keeps
    ''' it: Mono's NumericUpDown applies only every other Text change. Mono also keeps the first text
    ''' typed into a box out of Value until the box has changed its own text once, so an unchanged
    ''' value is first set through another one.
    ''' </summary>
    Private Shared Sub SetNumeric(ByVal box As NumericUpDown, ByVal value As Decimal)
        value = Math.Min(box.Maximum, Math.Max(box.Minimum, value))
        ' Example with range 0 to 100: if the stored 40 already shows as 40, Value goes to 100 and
        ' then back to 40. If 100 already shows, it goes to 0 and then 100. A stored 150 is
        ' clamped to 100 first.
        If box.Value = value Then box.Value = If(value = box.Maximum, box.Minimum, box.Maximum)
        box.Value = value
    End Sub
    '--------------------------------------------------
    '　設定パターンに応じて表示
    '--------------------------------------------------
    Private Sub DispInitData(ByVal PtnIdx As Integer)
        Dim i As Integer

        ' Combo index 0 reads slot 1 of each per-pattern array.
        SetNumeric(nud_StartTime, m_InitData.RCStartTime(PtnIdx + 1))
        ' Stored code 11 is shown as the second item. Any other stored DataKind that is not below
        ' the item count falls back to the first item.
        If m_InitData.DataKind(PtnIdx + 1) = 11 AndAlso cmb_DataKind.Items.Count > 1 Then
            cmb_DataKind.SelectedIndex = 1
        ElseIf cmb_DataKind.Items.Count > m_InitData.DataKind(PtnIdx + 1) Then
            cmb_DataKind.SelectedIndex = m_InitData.DataKind(PtnIdx + 1)
        Else
            cmb_DataKind.SelectedIndex = 0
        End If

        For i = 0 To 4
            If m_InitData.UseFlg(PtnIdx + 1, i) Then
                UseFlg(i).Checked = True
            Else
                UseFlg(i).Checked = False
            End If

            SetNumeric(StartTempSP(i), m_InitData.StartTempSP(PtnIdx + 1, i))
            SetNumeric(EndTempSP(i), m_InitData.EndTempSP(PtnIdx + 1, i))

            ' ChkKind 1 means the extreme check, whose check temperatures are typed by the user.
            ' Any other value is handled as a rate-change row. Setting Checked here raises
            ' Kind_CheckedChanged, and SetNumeric then sets the boxes again through Value.
            If m_InitData.ChkKind(PtnIdx + 1, i) = 1 Then
                ChkKind_RateChg(i).Checked = False
                ChkKind_Extreme(i).Checked = True
                StartTemp(i).Enabled = True
                SetNumeric(StartTemp(i), m_InitData.StartTemp(PtnIdx + 1, i))
                EndTemp(i).Enabled = True
                SetNumeric(EndTemp(i), m_InitData.EndTemp(PtnIdx + 1, i))
            Else
                ChkKind_RateChg(i).Checked = True
                ChkKind_Extreme(i).Checked = False
                StartTemp(i).Enabled = False
                EndTemp(i).Enabled = False
                ' In rate-change mode the check boxes are disabled, and the row's four values go
                ' to CalcRateChgValue, as in the Leave and CheckedChanged handlers.
                CalcRateChgValue(StartTempSP(i).Value, EndTempSP(i).Value, StartTemp(i).Value, EndTemp(i).Value)
            End If

            ' The text is always one of the two resource strings, so GetDispData maps it back
            ' exactly.
            InOutSta(i).Enabled = True
            If m_InitData.InOutStaTemp(PtnIdx + 1, i) = True Then
                InOutSta(i).Text = rm.GetString("RANGE_IN")
            Else
                InOutSta(i).Text = rm.GetString("RANGE_OUT")
            End If
            InOutEnd(i).Enabled = True
            If m_InitData.InOutEndTemp(PtnIdx + 1, i) = True Then
                InOutEnd(i).Text = rm.GetString("RANGE_IN")
            Else
                InOutEnd(i).Text = rm.GetString("RANGE_OUT")
            End If
        Next
    End Sub
    '--------------------------------------------------
    '　初期データ設定
    '--------------------------------------------------
    Private Sub GetInitData(ByRef InitDataTo As InitData, ByVal InitDataFrom As InitData)

        Dim i As Integer, j As Integer

        ' Copies slots 1 to 5 only, matching the PtnIdx + 1 indexing used elsewhere. Slot 0 is not
        ' copied.
        For i = 1 To 5
            InitDataTo.RCStartTime(i) = InitDataFrom.RCStartTime(i)
            InitDataTo.DataKind(i) = InitDataFrom.DataKind(i)

            For j = 0 To 4
                InitDataTo.UseFlg(i, j) = InitDataFrom.UseFlg(i, j)
                InitDataTo.StartTempSP(i, j) = InitDataFrom.StartTempSP(i, j)
                InitDataTo.EndTempSP(i, j) = InitDataFrom.EndTempSP(i, j)
                InitDataTo.ChkKind(i, j) = InitDataFrom.ChkKind(i, j)
                InitDataTo.StartTemp(i, j) = InitDataFrom.StartTemp(i, j)
                InitDataTo.EndTemp(i, j) = InitDataFrom.EndTemp(i, j)
                InitDataTo.InOutStaTemp(i, j) = InitDataFrom.InOutStaTemp(i, j)
                InitDataTo.InOutEndTemp(i, j) = InitDataFrom.InOutEndTemp(i, j)
            Next
        Next
    End Sub
    '--------------------------------------------------
    '　現在の表示内容を設定
    '--------------------------------------------------
    Private Sub GetDispData(ByVal PtnIdx As Integer)
        Dim i As Integer

        m_InitData.RCStartTime(PtnIdx + 1) = nud_StartTime.Value
        If cmb_DataKind.SelectedIndex = 0 Then
            m_InitData.DataKind(PtnIdx + 1) = 0
        ElseIf cmb_DataKind.SelectedIndex = 1 Then
            ' Reverses DispInitData's mapping: index 0 is stored as 0, index 1 as 11, and index 2
            ' as 2. A stored 1 is shown as index 1 and comes back as 11.
            m_InitData.DataKind(PtnIdx + 1) = 11
        Else
            m_InitData.DataKind(PtnIdx + 1) = cmb_DataKind.SelectedIndex
        End If

        For i = 0 To 4
            If UseFlg(i).Checked = True Then
                m_InitData.UseFlg(PtnIdx + 1, i) = True
            Else
                m_InitData.UseFlg(PtnIdx + 1, i) = False
            End If
            m_InitData.StartTempSP(PtnIdx + 1, i) = StartTempSP(i).Value
            m_InitData.EndTempSP(PtnIdx + 1, i) = EndTempSP(i).Value

            ' Check temperatures are stored only for extreme rows. A rate-change row keeps its
            ' earlier stored values, which Kind_CheckedChanged puts back if the row returns to
            ' extreme.
            If ChkKind_Extreme(i).Checked = True Then
                m_InitData.ChkKind(PtnIdx + 1, i) = 1
                m_InitData.StartTemp(PtnIdx + 1, i) = StartTemp(i).Value
                m_InitData.EndTemp(PtnIdx + 1, i) = EndTemp(i).Value
            Else
                m_InitData.ChkKind(PtnIdx + 1, i) = 0
            End If

            ' Matches the exact RANGE_IN text; anything else is stored as False.
            If InOutSta(i).Text = rm.getString("RANGE_IN") Then
                m_InitData.InOutStaTemp(PtnIdx + 1, i) = True
            Else
                m_InitData.InOutStaTemp(PtnIdx + 1, i) = False
            End If

            If InOutEnd(i).Text = rm.getString("RANGE_IN") Then
                m_InitData.InOutEndTemp(PtnIdx + 1, i) = True
            Else
                m_InitData.InOutEndTemp(PtnIdx + 1, i) = False
            End If
        Next
    End Sub
    '--------------------------------------------------
    '　ヌメリックアップダウンのリーブ時処理
    '--------------------------------------------------
    Private Sub Numeric_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim nud As NumericUpDown

            nud = CType(sender, NumericUpDown)

            ' A box the user cleared gets the text 0.0 on leaving, so it does not stay blank.
            If nud.Text = "" Then
                nud.Text = "0.0"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '--------------------------------------------------
    '　ヌメリックアップダウンのリーブ時処理
    '--------------------------------------------------
    Private Sub NumericSet_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim nud As NumericUpDown

            nud = CType(sender, NumericUpDown)

            If nud.Text = "" Then
                nud.Text = "0.0"
            End If

            ' Uses Tag as the row index, so each box's Tag must hold a value from 0 to 4. Any
            ' other value throws, and the Catch below shows the exception.
            If ChkKind_RateChg(nud.Tag).Checked = True Then
                CalcRateChgValue(StartTempSP(nud.Tag).Value, _
                                    EndTempSP(nud.Tag).Value, _
                                    StartTemp(nud.Tag).Value, _
                                    EndTemp(nud.Tag).Value)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '--------------------------------------------------
    '　判定種類チェック変更時処理
    '--------------------------------------------------
    Private Sub Kind_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Dim chk As RadioButton

            chk = CType(sender, RadioButton)

            ' Switching to extreme refills the check boxes from m_InitData for the current
            ' pattern. Values typed since that pattern was last saved by GetDispData are replaced.
            If ChkKind_Extreme(chk.Tag).Checked = True Then
                StartTemp(chk.Tag).Enabled = True
                StartTemp(chk.Tag).Text = m_InitData.StartTemp(m_PtnIdx + 1, chk.Tag)
                EndTemp(chk.Tag).Enabled = True
                EndTemp(chk.Tag).Text = m_InitData.EndTemp(m_PtnIdx + 1, chk.Tag)
            Else
                StartTemp(chk.Tag).Enabled = False
                EndTemp(chk.Tag).Enabled = False
                CalcRateChgValue(StartTempSP(chk.Tag).Value, _
                                 EndTempSP(chk.Tag).Value, _
                                 StartTemp(chk.Tag).Value, _
                                 EndTemp(chk.Tag).Value)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '--------------------------------------------------
    '　初期書込みデータ変更数チェック
    '--------------------------------------------------
    Private Function ChkInitChange(ByRef index As Integer) As Boolean
        Dim i As Integer, j As Integer
        Dim InitData As InitData

        ' The result stays False on every early exit, and index keeps the zero-based pattern being
        ' checked.
        ChkInitChange = False

        InitData = m_InitData

        For i = 1 To 5
            ' Set before the rows are checked, so an early exit leaves index naming the failing
            ' pattern.
            index = i - 1
            For j = 0 To 4
                If InitData.UseFlg(i, j) = True Then
                    ' Only rows with UseFlg set are checked. For example, if pattern 3 row 2 is
                    ' used with both set temperatures at 25, the function returns False with index
                    ' 2.
                    If InitData.StartTempSP(i, j) = InitData.EndTempSP(i, j) Then
                        Exit Function
                    ElseIf InitData.ChkKind(i, j) = 1 Then
                        ' Check temperatures are compared only for extreme rows; a rate-change
                        ' row's stored check values are never compared.
                        If InitData.StartTemp(i, j) = InitData.EndTemp(i, j) Then
                            Exit Function
                        End If
                    End If
                End If
            Next
        Next

        ' Clears only the local reference; m_InitData keeps its data.
        InitData = Nothing

        ' Reached only when no used row fails. index is then 4, and the OK handler does not read
        ' it on success.
        ChkInitChange = True

    End Function
End Class
