<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRCDispSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmb_Pattern = New System.Windows.Forms.ComboBox
        Me.lab_Pattern = New System.Windows.Forms.Label
        Me.lab_StartTime = New System.Windows.Forms.Label
        Me.lab_StartTime_H1 = New System.Windows.Forms.Label
        Me.nud_StartTime = New System.Windows.Forms.NumericUpDown
        Me.lab_StartTime_H2 = New System.Windows.Forms.Label
        Me.lab_DataKind = New System.Windows.Forms.Label
        Me.cmb_DataKind = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmd_Ok = New System.Windows.Forms.Button
        Me.cmd_Cancel = New System.Windows.Forms.Button
        Me.grb_RC = New System.Windows.Forms.GroupBox
        Me.grb_Kind = New System.Windows.Forms.GroupBox
        Me.grb_TEMPPV = New System.Windows.Forms.GroupBox
        Me.grb_TEMPSV = New System.Windows.Forms.GroupBox
        Me.pnl_Kind5 = New System.Windows.Forms.Panel
        Me.opt_ChkKind_Extreme5 = New System.Windows.Forms.RadioButton
        Me.opt_ChkKind_RateChg5 = New System.Windows.Forms.RadioButton
        Me.pnl_Kind1 = New System.Windows.Forms.Panel
        Me.opt_ChkKind_RateChg1 = New System.Windows.Forms.RadioButton
        Me.opt_ChkKind_Extreme1 = New System.Windows.Forms.RadioButton
        Me.pnl_Kind4 = New System.Windows.Forms.Panel
        Me.opt_ChkKind_RateChg4 = New System.Windows.Forms.RadioButton
        Me.opt_ChkKind_Extreme4 = New System.Windows.Forms.RadioButton
        Me.pnl_Kind2 = New System.Windows.Forms.Panel
        Me.opt_ChkKind_RateChg2 = New System.Windows.Forms.RadioButton
        Me.opt_ChkKind_Extreme2 = New System.Windows.Forms.RadioButton
        Me.pnl_Kind3 = New System.Windows.Forms.Panel
        Me.opt_ChkKind_Extreme3 = New System.Windows.Forms.RadioButton
        Me.opt_ChkKind_RateChg3 = New System.Windows.Forms.RadioButton
        Me.nud_StartTemp5 = New System.Windows.Forms.NumericUpDown
        Me.nud_EndTemp5 = New System.Windows.Forms.NumericUpDown
        Me.nud_StartTemp4 = New System.Windows.Forms.NumericUpDown
        Me.lab_StartTemp5 = New System.Windows.Forms.Label
        Me.nud_StartTemp3 = New System.Windows.Forms.NumericUpDown
        Me.cmb_InOutEnd5 = New System.Windows.Forms.ComboBox
        Me.nud_StartTemp2 = New System.Windows.Forms.NumericUpDown
        Me.nud_StartTemp1 = New System.Windows.Forms.NumericUpDown
        Me.lab_EndTemp5 = New System.Windows.Forms.Label
        Me.lab_StartTemp4 = New System.Windows.Forms.Label
        Me.cmb_InOutEnd4 = New System.Windows.Forms.ComboBox
        Me.cmb_InOutEnd3 = New System.Windows.Forms.ComboBox
        Me.lab_StartTemp3 = New System.Windows.Forms.Label
        Me.cmb_InOutEnd2 = New System.Windows.Forms.ComboBox
        Me.nud_EndTemp4 = New System.Windows.Forms.NumericUpDown
        Me.lab_StartTemp2 = New System.Windows.Forms.Label
        Me.cmb_InOutEnd1 = New System.Windows.Forms.ComboBox
        Me.lab_EndTemp4 = New System.Windows.Forms.Label
        Me.lab_StartTemp1 = New System.Windows.Forms.Label
        Me.cmb_InOutSta5 = New System.Windows.Forms.ComboBox
        Me.cmb_InOutSta4 = New System.Windows.Forms.ComboBox
        Me.cmb_InOutSta3 = New System.Windows.Forms.ComboBox
        Me.nud_EndTemp3 = New System.Windows.Forms.NumericUpDown
        Me.cmb_InOutSta2 = New System.Windows.Forms.ComboBox
        Me.lab_EndTemp3 = New System.Windows.Forms.Label
        Me.cmb_InOutSta1 = New System.Windows.Forms.ComboBox
        Me.nud_EndTemp2 = New System.Windows.Forms.NumericUpDown
        Me.lab_EndTemp1 = New System.Windows.Forms.Label
        Me.nud_EndTemp1 = New System.Windows.Forms.NumericUpDown
        Me.lab_EndTemp2 = New System.Windows.Forms.Label
        Me.chk_Use5 = New System.Windows.Forms.CheckBox
        Me.lab_No5 = New System.Windows.Forms.Label
        Me.chk_Use4 = New System.Windows.Forms.CheckBox
        Me.lab_No4 = New System.Windows.Forms.Label
        Me.chk_Use3 = New System.Windows.Forms.CheckBox
        Me.lab_No3 = New System.Windows.Forms.Label
        Me.chk_Use2 = New System.Windows.Forms.CheckBox
        Me.lab_No2 = New System.Windows.Forms.Label
        Me.chk_Use1 = New System.Windows.Forms.CheckBox
        Me.lab_No1 = New System.Windows.Forms.Label
        Me.lab_StartTempSP1 = New System.Windows.Forms.Label
        Me.nud_StartTempSP1 = New System.Windows.Forms.NumericUpDown
        Me.lab_EndTempSP1 = New System.Windows.Forms.Label
        Me.nud_EndTempSP1 = New System.Windows.Forms.NumericUpDown
        Me.nud_EndTempSP5 = New System.Windows.Forms.NumericUpDown
        Me.lab_StartTempSP2 = New System.Windows.Forms.Label
        Me.lab_EndTempSP5 = New System.Windows.Forms.Label
        Me.nud_StartTempSP2 = New System.Windows.Forms.NumericUpDown
        Me.nud_StartTempSP5 = New System.Windows.Forms.NumericUpDown
        Me.lab_EndTempSP2 = New System.Windows.Forms.Label
        Me.lab_StartTempSP5 = New System.Windows.Forms.Label
        Me.nud_EndTempSP2 = New System.Windows.Forms.NumericUpDown
        Me.nud_EndTempSP4 = New System.Windows.Forms.NumericUpDown
        Me.lab_StartTempSP3 = New System.Windows.Forms.Label
        Me.lab_EndTempSP4 = New System.Windows.Forms.Label
        Me.nud_StartTempSP3 = New System.Windows.Forms.NumericUpDown
        Me.nud_StartTempSP4 = New System.Windows.Forms.NumericUpDown
        Me.lab_EndTempSP3 = New System.Windows.Forms.Label
        Me.lab_StartTempSP4 = New System.Windows.Forms.Label
        Me.nud_EndTempSP3 = New System.Windows.Forms.NumericUpDown
        CType(Me.nud_StartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb_RC.SuspendLayout()
        Me.pnl_Kind5.SuspendLayout()
        Me.pnl_Kind1.SuspendLayout()
        Me.pnl_Kind4.SuspendLayout()
        Me.pnl_Kind2.SuspendLayout()
        Me.pnl_Kind3.SuspendLayout()
        CType(Me.nud_StartTemp5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTempSP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTempSP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTempSP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTempSP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTempSP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTempSP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTempSP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTempSP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTempSP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTempSP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmb_Pattern
        '
        Me.cmb_Pattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Pattern.FormattingEnabled = True
        Me.cmb_Pattern.Location = New System.Drawing.Point(117, 11)
        Me.cmb_Pattern.Name = "cmb_Pattern"
        Me.cmb_Pattern.Size = New System.Drawing.Size(89, 20)
        Me.cmb_Pattern.TabIndex = 1
        '
        'lab_Pattern
        '
        Me.lab_Pattern.Location = New System.Drawing.Point(12, 14)
        Me.lab_Pattern.Name = "lab_Pattern"
        Me.lab_Pattern.Size = New System.Drawing.Size(102, 14)
        Me.lab_Pattern.TabIndex = 0
        Me.lab_Pattern.Text = "保存パターン"
        Me.lab_Pattern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTime
        '
        Me.lab_StartTime.Location = New System.Drawing.Point(12, 49)
        Me.lab_StartTime.Name = "lab_StartTime"
        Me.lab_StartTime.Size = New System.Drawing.Size(102, 14)
        Me.lab_StartTime.TabIndex = 2
        Me.lab_StartTime.Text = "判定開始時間"
        Me.lab_StartTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTime_H1
        '
        Me.lab_StartTime_H1.Location = New System.Drawing.Point(112, 49)
        Me.lab_StartTime_H1.Name = "lab_StartTime_H1"
        Me.lab_StartTime_H1.Size = New System.Drawing.Size(155, 14)
        Me.lab_StartTime_H1.TabIndex = 3
        Me.lab_StartTime_H1.Text = "ファイルの先頭時間から"
        Me.lab_StartTime_H1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_StartTime
        '
        Me.nud_StartTime.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTime.Location = New System.Drawing.Point(271, 46)
        Me.nud_StartTime.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nud_StartTime.Name = "nud_StartTime"
        Me.nud_StartTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTime.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTime.TabIndex = 4
        '
        'lab_StartTime_H2
        '
        Me.lab_StartTime_H2.Location = New System.Drawing.Point(333, 49)
        Me.lab_StartTime_H2.Name = "lab_StartTime_H2"
        Me.lab_StartTime_H2.Size = New System.Drawing.Size(84, 14)
        Me.lab_StartTime_H2.TabIndex = 5
        Me.lab_StartTime_H2.Text = "時間以降"
        Me.lab_StartTime_H2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_DataKind
        '
        Me.lab_DataKind.Location = New System.Drawing.Point(424, 49)
        Me.lab_DataKind.Name = "lab_DataKind"
        Me.lab_DataKind.Size = New System.Drawing.Size(88, 14)
        Me.lab_DataKind.TabIndex = 6
        Me.lab_DataKind.Text = "対象データ項目"
        Me.lab_DataKind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_DataKind
        '
        Me.cmb_DataKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DataKind.FormattingEnabled = True
        Me.cmb_DataKind.Location = New System.Drawing.Point(514, 47)
        Me.cmb_DataKind.Name = "cmb_DataKind"
        Me.cmb_DataKind.Size = New System.Drawing.Size(158, 20)
        Me.cmb_DataKind.TabIndex = 7
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(744, 236)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'cmd_Ok
        '
        Me.cmd_Ok.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmd_Ok.Location = New System.Drawing.Point(748, 240)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.Size = New System.Drawing.Size(67, 21)
        Me.cmd_Ok.TabIndex = 73
        Me.cmd_Ok.Text = "OK"
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmd_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Cancel.Location = New System.Drawing.Point(820, 240)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.Size = New System.Drawing.Size(67, 21)
        Me.cmd_Cancel.TabIndex = 74
        Me.cmd_Cancel.Text = "キャンセル"
        '
        'grb_RC
        '
        Me.grb_RC.Controls.Add(Me.grb_Kind)
        Me.grb_RC.Controls.Add(Me.grb_TEMPPV)
        Me.grb_RC.Controls.Add(Me.grb_TEMPSV)
        Me.grb_RC.Location = New System.Drawing.Point(14, 71)
        Me.grb_RC.Name = "grb_RC"
        Me.grb_RC.Size = New System.Drawing.Size(873, 164)
        Me.grb_RC.TabIndex = 8
        Me.grb_RC.TabStop = False
        Me.grb_RC.Text = "変化率"
        '
        'grb_Kind
        '
        Me.grb_Kind.Location = New System.Drawing.Point(311, 16)
        Me.grb_Kind.Name = "grb_Kind"
        Me.grb_Kind.Size = New System.Drawing.Size(178, 142)
        Me.grb_Kind.TabIndex = 11
        Me.grb_Kind.TabStop = False
        Me.grb_Kind.Text = "判定種別"
        '
        'grb_TEMPPV
        '
        Me.grb_TEMPPV.Location = New System.Drawing.Point(493, 16)
        Me.grb_TEMPPV.Name = "grb_TEMPPV"
        Me.grb_TEMPPV.Size = New System.Drawing.Size(374, 142)
        Me.grb_TEMPPV.TabIndex = 12
        Me.grb_TEMPPV.TabStop = False
        Me.grb_TEMPPV.Text = "判定温度"
        '
        'grb_TEMPSV
        '
        Me.grb_TEMPSV.Location = New System.Drawing.Point(49, 16)
        Me.grb_TEMPSV.Name = "grb_TEMPSV"
        Me.grb_TEMPSV.Size = New System.Drawing.Size(258, 142)
        Me.grb_TEMPSV.TabIndex = 0
        Me.grb_TEMPSV.TabStop = False
        Me.grb_TEMPSV.Text = "設定温度"
        '
        'pnl_Kind5
        '
        Me.pnl_Kind5.Controls.Add(Me.opt_ChkKind_Extreme5)
        Me.pnl_Kind5.Controls.Add(Me.opt_ChkKind_RateChg5)
        Me.pnl_Kind5.Location = New System.Drawing.Point(331, 203)
        Me.pnl_Kind5.Name = "pnl_Kind5"
        Me.pnl_Kind5.Size = New System.Drawing.Size(167, 23)
        Me.pnl_Kind5.TabIndex = 66
        '
        'opt_ChkKind_Extreme5
        '
        Me.opt_ChkKind_Extreme5.Location = New System.Drawing.Point(76, 2)
        Me.opt_ChkKind_Extreme5.Name = "opt_ChkKind_Extreme5"
        Me.opt_ChkKind_Extreme5.Size = New System.Drawing.Size(88, 19)
        Me.opt_ChkKind_Extreme5.TabIndex = 1
        Me.opt_ChkKind_Extreme5.TabStop = True
        Me.opt_ChkKind_Extreme5.Tag = "4"
        Me.opt_ChkKind_Extreme5.Text = "極値到達"
        Me.opt_ChkKind_Extreme5.UseVisualStyleBackColor = True
        '
        'opt_ChkKind_RateChg5
        '
        Me.opt_ChkKind_RateChg5.Location = New System.Drawing.Point(4, 2)
        Me.opt_ChkKind_RateChg5.Name = "opt_ChkKind_RateChg5"
        Me.opt_ChkKind_RateChg5.Size = New System.Drawing.Size(68, 19)
        Me.opt_ChkKind_RateChg5.TabIndex = 0
        Me.opt_ChkKind_RateChg5.TabStop = True
        Me.opt_ChkKind_RateChg5.Tag = "4"
        Me.opt_ChkKind_RateChg5.Text = "変化率"
        Me.opt_ChkKind_RateChg5.UseVisualStyleBackColor = True
        '
        'pnl_Kind1
        '
        Me.pnl_Kind1.Controls.Add(Me.opt_ChkKind_RateChg1)
        Me.pnl_Kind1.Controls.Add(Me.opt_ChkKind_Extreme1)
        Me.pnl_Kind1.Location = New System.Drawing.Point(331, 99)
        Me.pnl_Kind1.Name = "pnl_Kind1"
        Me.pnl_Kind1.Size = New System.Drawing.Size(167, 23)
        Me.pnl_Kind1.TabIndex = 14
        '
        'opt_ChkKind_RateChg1
        '
        Me.opt_ChkKind_RateChg1.Location = New System.Drawing.Point(4, 2)
        Me.opt_ChkKind_RateChg1.Name = "opt_ChkKind_RateChg1"
        Me.opt_ChkKind_RateChg1.Size = New System.Drawing.Size(68, 19)
        Me.opt_ChkKind_RateChg1.TabIndex = 0
        Me.opt_ChkKind_RateChg1.TabStop = True
        Me.opt_ChkKind_RateChg1.Tag = "0"
        Me.opt_ChkKind_RateChg1.Text = "変化率"
        Me.opt_ChkKind_RateChg1.UseVisualStyleBackColor = True
        '
        'opt_ChkKind_Extreme1
        '
        Me.opt_ChkKind_Extreme1.Location = New System.Drawing.Point(76, 2)
        Me.opt_ChkKind_Extreme1.Name = "opt_ChkKind_Extreme1"
        Me.opt_ChkKind_Extreme1.Size = New System.Drawing.Size(88, 19)
        Me.opt_ChkKind_Extreme1.TabIndex = 1
        Me.opt_ChkKind_Extreme1.TabStop = True
        Me.opt_ChkKind_Extreme1.Tag = "0"
        Me.opt_ChkKind_Extreme1.Text = "極値到達"
        Me.opt_ChkKind_Extreme1.UseVisualStyleBackColor = True
        '
        'pnl_Kind4
        '
        Me.pnl_Kind4.Controls.Add(Me.opt_ChkKind_RateChg4)
        Me.pnl_Kind4.Controls.Add(Me.opt_ChkKind_Extreme4)
        Me.pnl_Kind4.Location = New System.Drawing.Point(331, 177)
        Me.pnl_Kind4.Name = "pnl_Kind4"
        Me.pnl_Kind4.Size = New System.Drawing.Size(167, 23)
        Me.pnl_Kind4.TabIndex = 53
        '
        'opt_ChkKind_RateChg4
        '
        Me.opt_ChkKind_RateChg4.Location = New System.Drawing.Point(4, 2)
        Me.opt_ChkKind_RateChg4.Name = "opt_ChkKind_RateChg4"
        Me.opt_ChkKind_RateChg4.Size = New System.Drawing.Size(68, 19)
        Me.opt_ChkKind_RateChg4.TabIndex = 0
        Me.opt_ChkKind_RateChg4.TabStop = True
        Me.opt_ChkKind_RateChg4.Tag = "3"
        Me.opt_ChkKind_RateChg4.Text = "変化率"
        Me.opt_ChkKind_RateChg4.UseVisualStyleBackColor = True
        '
        'opt_ChkKind_Extreme4
        '
        Me.opt_ChkKind_Extreme4.Location = New System.Drawing.Point(76, 2)
        Me.opt_ChkKind_Extreme4.Name = "opt_ChkKind_Extreme4"
        Me.opt_ChkKind_Extreme4.Size = New System.Drawing.Size(88, 19)
        Me.opt_ChkKind_Extreme4.TabIndex = 1
        Me.opt_ChkKind_Extreme4.TabStop = True
        Me.opt_ChkKind_Extreme4.Tag = "3"
        Me.opt_ChkKind_Extreme4.Text = "極値到達"
        Me.opt_ChkKind_Extreme4.UseVisualStyleBackColor = True
        '
        'pnl_Kind2
        '
        Me.pnl_Kind2.Controls.Add(Me.opt_ChkKind_RateChg2)
        Me.pnl_Kind2.Controls.Add(Me.opt_ChkKind_Extreme2)
        Me.pnl_Kind2.Location = New System.Drawing.Point(331, 125)
        Me.pnl_Kind2.Name = "pnl_Kind2"
        Me.pnl_Kind2.Size = New System.Drawing.Size(167, 23)
        Me.pnl_Kind2.TabIndex = 27
        '
        'opt_ChkKind_RateChg2
        '
        Me.opt_ChkKind_RateChg2.Location = New System.Drawing.Point(4, 2)
        Me.opt_ChkKind_RateChg2.Name = "opt_ChkKind_RateChg2"
        Me.opt_ChkKind_RateChg2.Size = New System.Drawing.Size(68, 19)
        Me.opt_ChkKind_RateChg2.TabIndex = 0
        Me.opt_ChkKind_RateChg2.TabStop = True
        Me.opt_ChkKind_RateChg2.Tag = "1"
        Me.opt_ChkKind_RateChg2.Text = "変化率"
        Me.opt_ChkKind_RateChg2.UseVisualStyleBackColor = True
        '
        'opt_ChkKind_Extreme2
        '
        Me.opt_ChkKind_Extreme2.Location = New System.Drawing.Point(76, 2)
        Me.opt_ChkKind_Extreme2.Name = "opt_ChkKind_Extreme2"
        Me.opt_ChkKind_Extreme2.Size = New System.Drawing.Size(88, 19)
        Me.opt_ChkKind_Extreme2.TabIndex = 1
        Me.opt_ChkKind_Extreme2.TabStop = True
        Me.opt_ChkKind_Extreme2.Tag = "1"
        Me.opt_ChkKind_Extreme2.Text = "極値到達"
        Me.opt_ChkKind_Extreme2.UseVisualStyleBackColor = True
        '
        'pnl_Kind3
        '
        Me.pnl_Kind3.Controls.Add(Me.opt_ChkKind_Extreme3)
        Me.pnl_Kind3.Controls.Add(Me.opt_ChkKind_RateChg3)
        Me.pnl_Kind3.Location = New System.Drawing.Point(331, 151)
        Me.pnl_Kind3.Name = "pnl_Kind3"
        Me.pnl_Kind3.Size = New System.Drawing.Size(167, 23)
        Me.pnl_Kind3.TabIndex = 40
        '
        'opt_ChkKind_Extreme3
        '
        Me.opt_ChkKind_Extreme3.Location = New System.Drawing.Point(76, 2)
        Me.opt_ChkKind_Extreme3.Name = "opt_ChkKind_Extreme3"
        Me.opt_ChkKind_Extreme3.Size = New System.Drawing.Size(88, 19)
        Me.opt_ChkKind_Extreme3.TabIndex = 1
        Me.opt_ChkKind_Extreme3.TabStop = True
        Me.opt_ChkKind_Extreme3.Tag = "2"
        Me.opt_ChkKind_Extreme3.Text = "極値到達"
        Me.opt_ChkKind_Extreme3.UseVisualStyleBackColor = True
        '
        'opt_ChkKind_RateChg3
        '
        Me.opt_ChkKind_RateChg3.Location = New System.Drawing.Point(4, 2)
        Me.opt_ChkKind_RateChg3.Name = "opt_ChkKind_RateChg3"
        Me.opt_ChkKind_RateChg3.Size = New System.Drawing.Size(68, 19)
        Me.opt_ChkKind_RateChg3.TabIndex = 0
        Me.opt_ChkKind_RateChg3.TabStop = True
        Me.opt_ChkKind_RateChg3.Tag = "2"
        Me.opt_ChkKind_RateChg3.Text = "変化率"
        Me.opt_ChkKind_RateChg3.UseVisualStyleBackColor = True
        '
        'nud_StartTemp5
        '
        Me.nud_StartTemp5.DecimalPlaces = 1
        Me.nud_StartTemp5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp5.Location = New System.Drawing.Point(572, 202)
        Me.nud_StartTemp5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp5.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp5.Name = "nud_StartTemp5"
        Me.nud_StartTemp5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp5.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp5.TabIndex = 68
        '
        'nud_EndTemp5
        '
        Me.nud_EndTemp5.DecimalPlaces = 1
        Me.nud_EndTemp5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp5.Location = New System.Drawing.Point(761, 203)
        Me.nud_EndTemp5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp5.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp5.Name = "nud_EndTemp5"
        Me.nud_EndTemp5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp5.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp5.TabIndex = 71
        '
        'nud_StartTemp4
        '
        Me.nud_StartTemp4.DecimalPlaces = 1
        Me.nud_StartTemp4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp4.Location = New System.Drawing.Point(572, 176)
        Me.nud_StartTemp4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp4.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp4.Name = "nud_StartTemp4"
        Me.nud_StartTemp4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp4.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp4.TabIndex = 55
        '
        'lab_StartTemp5
        '
        Me.lab_StartTemp5.Location = New System.Drawing.Point(509, 206)
        Me.lab_StartTemp5.Name = "lab_StartTemp5"
        Me.lab_StartTemp5.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp5.TabIndex = 67
        Me.lab_StartTemp5.Text = "開始温度"
        Me.lab_StartTemp5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_StartTemp3
        '
        Me.nud_StartTemp3.DecimalPlaces = 1
        Me.nud_StartTemp3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp3.Location = New System.Drawing.Point(572, 150)
        Me.nud_StartTemp3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp3.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp3.Name = "nud_StartTemp3"
        Me.nud_StartTemp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp3.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp3.TabIndex = 42
        '
        'cmb_InOutEnd5
        '
        Me.cmb_InOutEnd5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd5.FormattingEnabled = True
        Me.cmb_InOutEnd5.Location = New System.Drawing.Point(823, 202)
        Me.cmb_InOutEnd5.Name = "cmb_InOutEnd5"
        Me.cmb_InOutEnd5.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd5.TabIndex = 72
        '
        'nud_StartTemp2
        '
        Me.nud_StartTemp2.DecimalPlaces = 1
        Me.nud_StartTemp2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp2.Location = New System.Drawing.Point(572, 124)
        Me.nud_StartTemp2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp2.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp2.Name = "nud_StartTemp2"
        Me.nud_StartTemp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp2.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp2.TabIndex = 29
        '
        'nud_StartTemp1
        '
        Me.nud_StartTemp1.DecimalPlaces = 1
        Me.nud_StartTemp1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp1.Location = New System.Drawing.Point(572, 98)
        Me.nud_StartTemp1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp1.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp1.Name = "nud_StartTemp1"
        Me.nud_StartTemp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp1.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp1.TabIndex = 16
        '
        'lab_EndTemp5
        '
        Me.lab_EndTemp5.Location = New System.Drawing.Point(697, 206)
        Me.lab_EndTemp5.Name = "lab_EndTemp5"
        Me.lab_EndTemp5.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp5.TabIndex = 70
        Me.lab_EndTemp5.Text = "到達温度"
        Me.lab_EndTemp5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTemp4
        '
        Me.lab_StartTemp4.Location = New System.Drawing.Point(509, 180)
        Me.lab_StartTemp4.Name = "lab_StartTemp4"
        Me.lab_StartTemp4.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp4.TabIndex = 54
        Me.lab_StartTemp4.Text = "開始温度"
        Me.lab_StartTemp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutEnd4
        '
        Me.cmb_InOutEnd4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd4.FormattingEnabled = True
        Me.cmb_InOutEnd4.Location = New System.Drawing.Point(823, 177)
        Me.cmb_InOutEnd4.Name = "cmb_InOutEnd4"
        Me.cmb_InOutEnd4.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd4.TabIndex = 59
        '
        'cmb_InOutEnd3
        '
        Me.cmb_InOutEnd3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd3.FormattingEnabled = True
        Me.cmb_InOutEnd3.Location = New System.Drawing.Point(823, 151)
        Me.cmb_InOutEnd3.Name = "cmb_InOutEnd3"
        Me.cmb_InOutEnd3.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd3.TabIndex = 46
        '
        'lab_StartTemp3
        '
        Me.lab_StartTemp3.Location = New System.Drawing.Point(509, 154)
        Me.lab_StartTemp3.Name = "lab_StartTemp3"
        Me.lab_StartTemp3.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp3.TabIndex = 41
        Me.lab_StartTemp3.Text = "開始温度"
        Me.lab_StartTemp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutEnd2
        '
        Me.cmb_InOutEnd2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd2.FormattingEnabled = True
        Me.cmb_InOutEnd2.Location = New System.Drawing.Point(823, 124)
        Me.cmb_InOutEnd2.Name = "cmb_InOutEnd2"
        Me.cmb_InOutEnd2.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd2.TabIndex = 33
        '
        'nud_EndTemp4
        '
        Me.nud_EndTemp4.DecimalPlaces = 1
        Me.nud_EndTemp4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp4.Location = New System.Drawing.Point(761, 177)
        Me.nud_EndTemp4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp4.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp4.Name = "nud_EndTemp4"
        Me.nud_EndTemp4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp4.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp4.TabIndex = 58
        '
        'lab_StartTemp2
        '
        Me.lab_StartTemp2.Location = New System.Drawing.Point(509, 128)
        Me.lab_StartTemp2.Name = "lab_StartTemp2"
        Me.lab_StartTemp2.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp2.TabIndex = 28
        Me.lab_StartTemp2.Text = "開始温度"
        Me.lab_StartTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutEnd1
        '
        Me.cmb_InOutEnd1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd1.FormattingEnabled = True
        Me.cmb_InOutEnd1.Location = New System.Drawing.Point(823, 99)
        Me.cmb_InOutEnd1.Name = "cmb_InOutEnd1"
        Me.cmb_InOutEnd1.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd1.TabIndex = 20
        '
        'lab_EndTemp4
        '
        Me.lab_EndTemp4.Location = New System.Drawing.Point(697, 180)
        Me.lab_EndTemp4.Name = "lab_EndTemp4"
        Me.lab_EndTemp4.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp4.TabIndex = 57
        Me.lab_EndTemp4.Text = "到達温度"
        Me.lab_EndTemp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTemp1
        '
        Me.lab_StartTemp1.Location = New System.Drawing.Point(509, 103)
        Me.lab_StartTemp1.Name = "lab_StartTemp1"
        Me.lab_StartTemp1.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp1.TabIndex = 15
        Me.lab_StartTemp1.Text = "開始温度"
        Me.lab_StartTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutSta5
        '
        Me.cmb_InOutSta5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta5.FormattingEnabled = True
        Me.cmb_InOutSta5.Location = New System.Drawing.Point(634, 202)
        Me.cmb_InOutSta5.Name = "cmb_InOutSta5"
        Me.cmb_InOutSta5.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta5.TabIndex = 69
        '
        'cmb_InOutSta4
        '
        Me.cmb_InOutSta4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta4.FormattingEnabled = True
        Me.cmb_InOutSta4.Location = New System.Drawing.Point(634, 176)
        Me.cmb_InOutSta4.Name = "cmb_InOutSta4"
        Me.cmb_InOutSta4.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta4.TabIndex = 56
        '
        'cmb_InOutSta3
        '
        Me.cmb_InOutSta3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta3.FormattingEnabled = True
        Me.cmb_InOutSta3.Location = New System.Drawing.Point(634, 150)
        Me.cmb_InOutSta3.Name = "cmb_InOutSta3"
        Me.cmb_InOutSta3.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta3.TabIndex = 43
        '
        'nud_EndTemp3
        '
        Me.nud_EndTemp3.DecimalPlaces = 1
        Me.nud_EndTemp3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp3.Location = New System.Drawing.Point(761, 151)
        Me.nud_EndTemp3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp3.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp3.Name = "nud_EndTemp3"
        Me.nud_EndTemp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp3.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp3.TabIndex = 45
        '
        'cmb_InOutSta2
        '
        Me.cmb_InOutSta2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta2.FormattingEnabled = True
        Me.cmb_InOutSta2.Location = New System.Drawing.Point(634, 124)
        Me.cmb_InOutSta2.Name = "cmb_InOutSta2"
        Me.cmb_InOutSta2.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta2.TabIndex = 30
        '
        'lab_EndTemp3
        '
        Me.lab_EndTemp3.Location = New System.Drawing.Point(697, 154)
        Me.lab_EndTemp3.Name = "lab_EndTemp3"
        Me.lab_EndTemp3.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp3.TabIndex = 44
        Me.lab_EndTemp3.Text = "到達温度"
        Me.lab_EndTemp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutSta1
        '
        Me.cmb_InOutSta1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb_InOutSta1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta1.FormattingEnabled = True
        Me.cmb_InOutSta1.Location = New System.Drawing.Point(634, 98)
        Me.cmb_InOutSta1.Name = "cmb_InOutSta1"
        Me.cmb_InOutSta1.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta1.TabIndex = 17
        '
        'nud_EndTemp2
        '
        Me.nud_EndTemp2.DecimalPlaces = 1
        Me.nud_EndTemp2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp2.Location = New System.Drawing.Point(761, 125)
        Me.nud_EndTemp2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp2.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp2.Name = "nud_EndTemp2"
        Me.nud_EndTemp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp2.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp2.TabIndex = 32
        '
        'lab_EndTemp1
        '
        Me.lab_EndTemp1.Location = New System.Drawing.Point(697, 102)
        Me.lab_EndTemp1.Name = "lab_EndTemp1"
        Me.lab_EndTemp1.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp1.TabIndex = 18
        Me.lab_EndTemp1.Text = "到達温度"
        Me.lab_EndTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_EndTemp1
        '
        Me.nud_EndTemp1.DecimalPlaces = 1
        Me.nud_EndTemp1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp1.Location = New System.Drawing.Point(761, 99)
        Me.nud_EndTemp1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp1.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp1.Name = "nud_EndTemp1"
        Me.nud_EndTemp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp1.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp1.TabIndex = 19
        '
        'lab_EndTemp2
        '
        Me.lab_EndTemp2.Location = New System.Drawing.Point(697, 128)
        Me.lab_EndTemp2.Name = "lab_EndTemp2"
        Me.lab_EndTemp2.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp2.TabIndex = 31
        Me.lab_EndTemp2.Text = "到達温度"
        Me.lab_EndTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use5
        '
        Me.chk_Use5.AutoSize = True
        Me.chk_Use5.Location = New System.Drawing.Point(41, 207)
        Me.chk_Use5.Name = "chk_Use5"
        Me.chk_Use5.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use5.TabIndex = 61
        Me.chk_Use5.UseVisualStyleBackColor = True
        '
        'lab_No5
        '
        Me.lab_No5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No5.Location = New System.Drawing.Point(19, 206)
        Me.lab_No5.Name = "lab_No5"
        Me.lab_No5.Size = New System.Drawing.Size(16, 14)
        Me.lab_No5.TabIndex = 60
        Me.lab_No5.Text = "5"
        Me.lab_No5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use4
        '
        Me.chk_Use4.AutoSize = True
        Me.chk_Use4.Location = New System.Drawing.Point(41, 181)
        Me.chk_Use4.Name = "chk_Use4"
        Me.chk_Use4.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use4.TabIndex = 48
        Me.chk_Use4.UseVisualStyleBackColor = True
        '
        'lab_No4
        '
        Me.lab_No4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No4.Location = New System.Drawing.Point(19, 180)
        Me.lab_No4.Name = "lab_No4"
        Me.lab_No4.Size = New System.Drawing.Size(16, 14)
        Me.lab_No4.TabIndex = 47
        Me.lab_No4.Text = "4"
        Me.lab_No4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use3
        '
        Me.chk_Use3.AutoSize = True
        Me.chk_Use3.Location = New System.Drawing.Point(41, 155)
        Me.chk_Use3.Name = "chk_Use3"
        Me.chk_Use3.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use3.TabIndex = 35
        Me.chk_Use3.UseVisualStyleBackColor = True
        '
        'lab_No3
        '
        Me.lab_No3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No3.Location = New System.Drawing.Point(19, 154)
        Me.lab_No3.Name = "lab_No3"
        Me.lab_No3.Size = New System.Drawing.Size(16, 14)
        Me.lab_No3.TabIndex = 34
        Me.lab_No3.Text = "3"
        Me.lab_No3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use2
        '
        Me.chk_Use2.AutoSize = True
        Me.chk_Use2.Location = New System.Drawing.Point(41, 129)
        Me.chk_Use2.Name = "chk_Use2"
        Me.chk_Use2.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use2.TabIndex = 22
        Me.chk_Use2.UseVisualStyleBackColor = True
        '
        'lab_No2
        '
        Me.lab_No2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No2.Location = New System.Drawing.Point(19, 128)
        Me.lab_No2.Name = "lab_No2"
        Me.lab_No2.Size = New System.Drawing.Size(16, 14)
        Me.lab_No2.TabIndex = 21
        Me.lab_No2.Text = "2"
        Me.lab_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use1
        '
        Me.chk_Use1.AutoSize = True
        Me.chk_Use1.Location = New System.Drawing.Point(41, 103)
        Me.chk_Use1.Name = "chk_Use1"
        Me.chk_Use1.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use1.TabIndex = 9
        Me.chk_Use1.UseVisualStyleBackColor = True
        '
        'lab_No1
        '
        Me.lab_No1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No1.Location = New System.Drawing.Point(20, 102)
        Me.lab_No1.Name = "lab_No1"
        Me.lab_No1.Size = New System.Drawing.Size(16, 14)
        Me.lab_No1.TabIndex = 8
        Me.lab_No1.Text = "1"
        Me.lab_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTempSP1
        '
        Me.lab_StartTempSP1.Location = New System.Drawing.Point(70, 104)
        Me.lab_StartTempSP1.Name = "lab_StartTempSP1"
        Me.lab_StartTempSP1.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTempSP1.TabIndex = 10
        Me.lab_StartTempSP1.Text = "開始温度"
        Me.lab_StartTempSP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_StartTempSP1
        '
        Me.nud_StartTempSP1.DecimalPlaces = 1
        Me.nud_StartTempSP1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTempSP1.Location = New System.Drawing.Point(134, 101)
        Me.nud_StartTempSP1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTempSP1.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTempSP1.Name = "nud_StartTempSP1"
        Me.nud_StartTempSP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTempSP1.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTempSP1.TabIndex = 11
        Me.nud_StartTempSP1.Tag = "0"
        '
        'lab_EndTempSP1
        '
        Me.lab_EndTempSP1.Location = New System.Drawing.Point(196, 104)
        Me.lab_EndTempSP1.Name = "lab_EndTempSP1"
        Me.lab_EndTempSP1.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTempSP1.TabIndex = 12
        Me.lab_EndTempSP1.Text = "到達温度"
        Me.lab_EndTempSP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_EndTempSP1
        '
        Me.nud_EndTempSP1.DecimalPlaces = 1
        Me.nud_EndTempSP1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTempSP1.Location = New System.Drawing.Point(260, 101)
        Me.nud_EndTempSP1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTempSP1.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTempSP1.Name = "nud_EndTempSP1"
        Me.nud_EndTempSP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTempSP1.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTempSP1.TabIndex = 13
        Me.nud_EndTempSP1.Tag = "0"
        '
        'nud_EndTempSP5
        '
        Me.nud_EndTempSP5.DecimalPlaces = 1
        Me.nud_EndTempSP5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTempSP5.Location = New System.Drawing.Point(260, 205)
        Me.nud_EndTempSP5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTempSP5.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTempSP5.Name = "nud_EndTempSP5"
        Me.nud_EndTempSP5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTempSP5.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTempSP5.TabIndex = 65
        Me.nud_EndTempSP5.Tag = "4"
        '
        'lab_StartTempSP2
        '
        Me.lab_StartTempSP2.Location = New System.Drawing.Point(70, 130)
        Me.lab_StartTempSP2.Name = "lab_StartTempSP2"
        Me.lab_StartTempSP2.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTempSP2.TabIndex = 23
        Me.lab_StartTempSP2.Text = "開始温度"
        Me.lab_StartTempSP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_EndTempSP5
        '
        Me.lab_EndTempSP5.Location = New System.Drawing.Point(196, 208)
        Me.lab_EndTempSP5.Name = "lab_EndTempSP5"
        Me.lab_EndTempSP5.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTempSP5.TabIndex = 64
        Me.lab_EndTempSP5.Text = "到達温度"
        Me.lab_EndTempSP5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_StartTempSP2
        '
        Me.nud_StartTempSP2.DecimalPlaces = 1
        Me.nud_StartTempSP2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTempSP2.Location = New System.Drawing.Point(134, 127)
        Me.nud_StartTempSP2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTempSP2.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTempSP2.Name = "nud_StartTempSP2"
        Me.nud_StartTempSP2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTempSP2.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTempSP2.TabIndex = 24
        Me.nud_StartTempSP2.Tag = "1"
        '
        'nud_StartTempSP5
        '
        Me.nud_StartTempSP5.DecimalPlaces = 1
        Me.nud_StartTempSP5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTempSP5.Location = New System.Drawing.Point(134, 205)
        Me.nud_StartTempSP5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTempSP5.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTempSP5.Name = "nud_StartTempSP5"
        Me.nud_StartTempSP5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTempSP5.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTempSP5.TabIndex = 63
        Me.nud_StartTempSP5.Tag = "4"
        '
        'lab_EndTempSP2
        '
        Me.lab_EndTempSP2.Location = New System.Drawing.Point(196, 130)
        Me.lab_EndTempSP2.Name = "lab_EndTempSP2"
        Me.lab_EndTempSP2.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTempSP2.TabIndex = 25
        Me.lab_EndTempSP2.Text = "到達温度"
        Me.lab_EndTempSP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTempSP5
        '
        Me.lab_StartTempSP5.Location = New System.Drawing.Point(70, 208)
        Me.lab_StartTempSP5.Name = "lab_StartTempSP5"
        Me.lab_StartTempSP5.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTempSP5.TabIndex = 62
        Me.lab_StartTempSP5.Text = "開始温度"
        Me.lab_StartTempSP5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_EndTempSP2
        '
        Me.nud_EndTempSP2.DecimalPlaces = 1
        Me.nud_EndTempSP2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTempSP2.Location = New System.Drawing.Point(260, 127)
        Me.nud_EndTempSP2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTempSP2.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTempSP2.Name = "nud_EndTempSP2"
        Me.nud_EndTempSP2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTempSP2.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTempSP2.TabIndex = 26
        Me.nud_EndTempSP2.Tag = "1"
        '
        'nud_EndTempSP4
        '
        Me.nud_EndTempSP4.DecimalPlaces = 1
        Me.nud_EndTempSP4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTempSP4.Location = New System.Drawing.Point(260, 179)
        Me.nud_EndTempSP4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTempSP4.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTempSP4.Name = "nud_EndTempSP4"
        Me.nud_EndTempSP4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTempSP4.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTempSP4.TabIndex = 52
        Me.nud_EndTempSP4.Tag = "3"
        '
        'lab_StartTempSP3
        '
        Me.lab_StartTempSP3.Location = New System.Drawing.Point(70, 156)
        Me.lab_StartTempSP3.Name = "lab_StartTempSP3"
        Me.lab_StartTempSP3.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTempSP3.TabIndex = 36
        Me.lab_StartTempSP3.Text = "開始温度"
        Me.lab_StartTempSP3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_EndTempSP4
        '
        Me.lab_EndTempSP4.Location = New System.Drawing.Point(196, 182)
        Me.lab_EndTempSP4.Name = "lab_EndTempSP4"
        Me.lab_EndTempSP4.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTempSP4.TabIndex = 51
        Me.lab_EndTempSP4.Text = "到達温度"
        Me.lab_EndTempSP4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_StartTempSP3
        '
        Me.nud_StartTempSP3.DecimalPlaces = 1
        Me.nud_StartTempSP3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTempSP3.Location = New System.Drawing.Point(134, 153)
        Me.nud_StartTempSP3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTempSP3.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTempSP3.Name = "nud_StartTempSP3"
        Me.nud_StartTempSP3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTempSP3.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTempSP3.TabIndex = 37
        Me.nud_StartTempSP3.Tag = "2"
        '
        'nud_StartTempSP4
        '
        Me.nud_StartTempSP4.DecimalPlaces = 1
        Me.nud_StartTempSP4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTempSP4.Location = New System.Drawing.Point(134, 179)
        Me.nud_StartTempSP4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTempSP4.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTempSP4.Name = "nud_StartTempSP4"
        Me.nud_StartTempSP4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTempSP4.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTempSP4.TabIndex = 50
        Me.nud_StartTempSP4.Tag = "3"
        '
        'lab_EndTempSP3
        '
        Me.lab_EndTempSP3.Location = New System.Drawing.Point(196, 156)
        Me.lab_EndTempSP3.Name = "lab_EndTempSP3"
        Me.lab_EndTempSP3.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTempSP3.TabIndex = 38
        Me.lab_EndTempSP3.Text = "到達温度"
        Me.lab_EndTempSP3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTempSP4
        '
        Me.lab_StartTempSP4.Location = New System.Drawing.Point(70, 182)
        Me.lab_StartTempSP4.Name = "lab_StartTempSP4"
        Me.lab_StartTempSP4.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTempSP4.TabIndex = 49
        Me.lab_StartTempSP4.Text = "開始温度"
        Me.lab_StartTempSP4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_EndTempSP3
        '
        Me.nud_EndTempSP3.DecimalPlaces = 1
        Me.nud_EndTempSP3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTempSP3.Location = New System.Drawing.Point(260, 153)
        Me.nud_EndTempSP3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTempSP3.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTempSP3.Name = "nud_EndTempSP3"
        Me.nud_EndTempSP3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTempSP3.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTempSP3.TabIndex = 39
        Me.nud_EndTempSP3.Tag = "2"
        '
        'frmRCDispSet
        '
        Me.AcceptButton = Me.cmd_Ok
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmd_Cancel
        Me.ClientSize = New System.Drawing.Size(904, 268)
        Me.Controls.Add(Me.pnl_Kind5)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.pnl_Kind4)
        Me.Controls.Add(Me.pnl_Kind1)
        Me.Controls.Add(Me.pnl_Kind3)
        Me.Controls.Add(Me.pnl_Kind2)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.nud_StartTemp5)
        Me.Controls.Add(Me.chk_Use5)
        Me.Controls.Add(Me.nud_EndTemp5)
        Me.Controls.Add(Me.lab_No5)
        Me.Controls.Add(Me.chk_Use4)
        Me.Controls.Add(Me.nud_StartTemp4)
        Me.Controls.Add(Me.lab_No4)
        Me.Controls.Add(Me.chk_Use3)
        Me.Controls.Add(Me.lab_No3)
        Me.Controls.Add(Me.lab_StartTemp5)
        Me.Controls.Add(Me.chk_Use2)
        Me.Controls.Add(Me.nud_StartTemp3)
        Me.Controls.Add(Me.lab_No2)
        Me.Controls.Add(Me.chk_Use1)
        Me.Controls.Add(Me.cmb_InOutEnd5)
        Me.Controls.Add(Me.lab_No1)
        Me.Controls.Add(Me.nud_StartTemp2)
        Me.Controls.Add(Me.nud_StartTemp1)
        Me.Controls.Add(Me.lab_EndTemp5)
        Me.Controls.Add(Me.lab_StartTemp4)
        Me.Controls.Add(Me.cmb_InOutEnd4)
        Me.Controls.Add(Me.cmb_InOutEnd3)
        Me.Controls.Add(Me.lab_StartTempSP1)
        Me.Controls.Add(Me.lab_StartTemp3)
        Me.Controls.Add(Me.nud_StartTempSP1)
        Me.Controls.Add(Me.cmb_InOutEnd2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.nud_EndTemp4)
        Me.Controls.Add(Me.lab_EndTempSP1)
        Me.Controls.Add(Me.lab_StartTemp2)
        Me.Controls.Add(Me.cmb_DataKind)
        Me.Controls.Add(Me.cmb_InOutEnd1)
        Me.Controls.Add(Me.nud_EndTempSP1)
        Me.Controls.Add(Me.lab_EndTemp4)
        Me.Controls.Add(Me.lab_DataKind)
        Me.Controls.Add(Me.lab_StartTemp1)
        Me.Controls.Add(Me.nud_EndTempSP5)
        Me.Controls.Add(Me.cmb_InOutSta5)
        Me.Controls.Add(Me.lab_StartTime_H2)
        Me.Controls.Add(Me.cmb_InOutSta4)
        Me.Controls.Add(Me.lab_StartTempSP2)
        Me.Controls.Add(Me.cmb_InOutSta3)
        Me.Controls.Add(Me.nud_StartTime)
        Me.Controls.Add(Me.nud_EndTemp3)
        Me.Controls.Add(Me.lab_EndTempSP5)
        Me.Controls.Add(Me.cmb_InOutSta2)
        Me.Controls.Add(Me.lab_StartTime_H1)
        Me.Controls.Add(Me.lab_EndTemp3)
        Me.Controls.Add(Me.nud_StartTempSP2)
        Me.Controls.Add(Me.cmb_InOutSta1)
        Me.Controls.Add(Me.lab_StartTime)
        Me.Controls.Add(Me.nud_EndTemp2)
        Me.Controls.Add(Me.nud_StartTempSP5)
        Me.Controls.Add(Me.lab_EndTemp1)
        Me.Controls.Add(Me.cmb_Pattern)
        Me.Controls.Add(Me.nud_EndTemp1)
        Me.Controls.Add(Me.lab_EndTempSP2)
        Me.Controls.Add(Me.lab_EndTemp2)
        Me.Controls.Add(Me.lab_Pattern)
        Me.Controls.Add(Me.lab_StartTempSP5)
        Me.Controls.Add(Me.lab_StartTempSP4)
        Me.Controls.Add(Me.nud_EndTempSP2)
        Me.Controls.Add(Me.nud_EndTempSP3)
        Me.Controls.Add(Me.nud_EndTempSP4)
        Me.Controls.Add(Me.lab_EndTempSP3)
        Me.Controls.Add(Me.lab_StartTempSP3)
        Me.Controls.Add(Me.nud_StartTempSP4)
        Me.Controls.Add(Me.lab_EndTempSP4)
        Me.Controls.Add(Me.nud_StartTempSP3)
        Me.Controls.Add(Me.grb_RC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRCDispSet"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "変化率表示設定"
        Me.TopMost = True
        CType(Me.nud_StartTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grb_RC.ResumeLayout(False)
        Me.pnl_Kind5.ResumeLayout(False)
        Me.pnl_Kind1.ResumeLayout(False)
        Me.pnl_Kind4.ResumeLayout(False)
        Me.pnl_Kind2.ResumeLayout(False)
        Me.pnl_Kind3.ResumeLayout(False)
        CType(Me.nud_StartTemp5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTempSP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTempSP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTempSP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTempSP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTempSP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTempSP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTempSP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTempSP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTempSP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTempSP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb_Pattern As System.Windows.Forms.ComboBox
    Friend WithEvents lab_Pattern As System.Windows.Forms.Label
    Friend WithEvents lab_StartTime As System.Windows.Forms.Label
    Friend WithEvents lab_StartTime_H1 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTime_H2 As System.Windows.Forms.Label
    Friend WithEvents lab_DataKind As System.Windows.Forms.Label
    Friend WithEvents cmb_DataKind As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_Ok As System.Windows.Forms.Button
    Friend WithEvents cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents lab_No1 As System.Windows.Forms.Label
    Friend WithEvents chk_Use1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Use5 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No5 As System.Windows.Forms.Label
    Friend WithEvents chk_Use4 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No4 As System.Windows.Forms.Label
    Friend WithEvents chk_Use3 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No3 As System.Windows.Forms.Label
    Friend WithEvents chk_Use2 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No2 As System.Windows.Forms.Label
    Friend WithEvents grb_TEMPPV As System.Windows.Forms.GroupBox
    Friend WithEvents grb_Kind As System.Windows.Forms.GroupBox
    Friend WithEvents nud_EndTemp5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTemp5 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTemp5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTemp5 As System.Windows.Forms.Label
    Friend WithEvents nud_EndTemp4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTemp4 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTemp4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTemp4 As System.Windows.Forms.Label
    Friend WithEvents nud_EndTemp3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTemp3 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTemp3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTemp3 As System.Windows.Forms.Label
    Friend WithEvents nud_EndTemp2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTemp2 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTemp2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTemp2 As System.Windows.Forms.Label
    Friend WithEvents nud_EndTemp1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTemp1 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTemp1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTemp1 As System.Windows.Forms.Label
    Friend WithEvents pnl_Kind5 As System.Windows.Forms.Panel
    Friend WithEvents opt_ChkKind_Extreme5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_ChkKind_RateChg5 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_Kind4 As System.Windows.Forms.Panel
    Friend WithEvents pnl_Kind3 As System.Windows.Forms.Panel
    Friend WithEvents opt_ChkKind_Extreme3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_ChkKind_RateChg3 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_Kind2 As System.Windows.Forms.Panel
    Friend WithEvents opt_ChkKind_Extreme2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_ChkKind_RateChg2 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_Kind1 As System.Windows.Forms.Panel
    Friend WithEvents opt_ChkKind_Extreme1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_ChkKind_RateChg1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_InOutEnd5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutEnd4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutEnd3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutEnd2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutEnd1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutSta5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutSta4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutSta3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutSta2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_InOutSta1 As System.Windows.Forms.ComboBox
    Friend WithEvents grb_TEMPSV As System.Windows.Forms.GroupBox
    Friend WithEvents lab_StartTempSP1 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTempSP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTempSP1 As System.Windows.Forms.Label
    Friend WithEvents nud_EndTempSP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_EndTempSP5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTempSP2 As System.Windows.Forms.Label
    Friend WithEvents lab_EndTempSP5 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTempSP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_StartTempSP5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTempSP2 As System.Windows.Forms.Label
    Friend WithEvents lab_StartTempSP5 As System.Windows.Forms.Label
    Friend WithEvents nud_EndTempSP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_EndTempSP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_StartTempSP3 As System.Windows.Forms.Label
    Friend WithEvents lab_EndTempSP4 As System.Windows.Forms.Label
    Friend WithEvents nud_StartTempSP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_StartTempSP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_EndTempSP3 As System.Windows.Forms.Label
    Friend WithEvents lab_StartTempSP4 As System.Windows.Forms.Label
    Friend WithEvents nud_EndTempSP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents grb_RC As System.Windows.Forms.GroupBox
    Friend WithEvents opt_ChkKind_RateChg4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_ChkKind_Extreme4 As System.Windows.Forms.RadioButton
End Class
