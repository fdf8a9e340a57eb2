<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRCEdit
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmd_Ok = New System.Windows.Forms.Button()
        Me.cmd_Cancel = New System.Windows.Forms.Button()
        Me.grb_RC = New System.Windows.Forms.GroupBox()
        Me.grb_Kind = New System.Windows.Forms.GroupBox()
        Me.grb_TEMP = New System.Windows.Forms.GroupBox()
        Me.grb_TIME = New System.Windows.Forms.GroupBox()
        Me.chk_Use5 = New System.Windows.Forms.CheckBox()
        Me.lab_No5 = New System.Windows.Forms.Label()
        Me.chk_Use4 = New System.Windows.Forms.CheckBox()
        Me.lab_No4 = New System.Windows.Forms.Label()
        Me.chk_Use3 = New System.Windows.Forms.CheckBox()
        Me.lab_No3 = New System.Windows.Forms.Label()
        Me.chk_Use2 = New System.Windows.Forms.CheckBox()
        Me.lab_No2 = New System.Windows.Forms.Label()
        Me.chk_Use1 = New System.Windows.Forms.CheckBox()
        Me.lab_No1 = New System.Windows.Forms.Label()
        Me.pnl_Kind1 = New System.Windows.Forms.Panel()
        Me.opt_Edit_Temp1 = New System.Windows.Forms.RadioButton()
        Me.opt_Edit_Time1 = New System.Windows.Forms.RadioButton()
        Me.pnl_Kind2 = New System.Windows.Forms.Panel()
        Me.opt_Edit_Temp2 = New System.Windows.Forms.RadioButton()
        Me.opt_Edit_Time2 = New System.Windows.Forms.RadioButton()
        Me.pnl_Kind3 = New System.Windows.Forms.Panel()
        Me.opt_Edit_Temp3 = New System.Windows.Forms.RadioButton()
        Me.opt_Edit_Time3 = New System.Windows.Forms.RadioButton()
        Me.pnl_Kind4 = New System.Windows.Forms.Panel()
        Me.opt_Edit_Temp4 = New System.Windows.Forms.RadioButton()
        Me.opt_Edit_Time4 = New System.Windows.Forms.RadioButton()
        Me.pnl_Kind5 = New System.Windows.Forms.Panel()
        Me.opt_Edit_Temp5 = New System.Windows.Forms.RadioButton()
        Me.opt_Edit_Time5 = New System.Windows.Forms.RadioButton()
        Me.nud_EndTemp5 = New System.Windows.Forms.NumericUpDown()
        Me.cmb_InOutEnd5 = New System.Windows.Forms.ComboBox()
        Me.lab_EndTemp5 = New System.Windows.Forms.Label()
        Me.cmb_InOutEnd4 = New System.Windows.Forms.ComboBox()
        Me.nud_StartTemp5 = New System.Windows.Forms.NumericUpDown()
        Me.cmb_InOutEnd3 = New System.Windows.Forms.ComboBox()
        Me.lab_StartTemp5 = New System.Windows.Forms.Label()
        Me.cmb_InOutEnd2 = New System.Windows.Forms.ComboBox()
        Me.nud_EndTemp4 = New System.Windows.Forms.NumericUpDown()
        Me.cmb_InOutEnd1 = New System.Windows.Forms.ComboBox()
        Me.lab_EndTemp4 = New System.Windows.Forms.Label()
        Me.cmb_InOutSta5 = New System.Windows.Forms.ComboBox()
        Me.nud_StartTemp4 = New System.Windows.Forms.NumericUpDown()
        Me.cmb_InOutSta4 = New System.Windows.Forms.ComboBox()
        Me.lab_StartTemp4 = New System.Windows.Forms.Label()
        Me.cmb_InOutSta3 = New System.Windows.Forms.ComboBox()
        Me.nud_EndTemp3 = New System.Windows.Forms.NumericUpDown()
        Me.cmb_InOutSta2 = New System.Windows.Forms.ComboBox()
        Me.lab_EndTemp3 = New System.Windows.Forms.Label()
        Me.cmb_InOutSta1 = New System.Windows.Forms.ComboBox()
        Me.nud_StartTemp3 = New System.Windows.Forms.NumericUpDown()
        Me.lab_StartTemp1 = New System.Windows.Forms.Label()
        Me.lab_StartTemp3 = New System.Windows.Forms.Label()
        Me.nud_StartTemp1 = New System.Windows.Forms.NumericUpDown()
        Me.nud_EndTemp2 = New System.Windows.Forms.NumericUpDown()
        Me.lab_EndTemp1 = New System.Windows.Forms.Label()
        Me.lab_EndTemp2 = New System.Windows.Forms.Label()
        Me.nud_EndTemp1 = New System.Windows.Forms.NumericUpDown()
        Me.nud_StartTemp2 = New System.Windows.Forms.NumericUpDown()
        Me.lab_StartTemp2 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_T5 = New System.Windows.Forms.DateTimePicker()
        Me.lab_StartTime1 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_D5 = New System.Windows.Forms.DateTimePicker()
        Me.lab_EndTime1 = New System.Windows.Forms.Label()
        Me.dtp_StartTime_T5 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_StartTime_D1 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_StartTime_D5 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_StartTime_T1 = New System.Windows.Forms.DateTimePicker()
        Me.lab_EndTime5 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_D1 = New System.Windows.Forms.DateTimePicker()
        Me.lab_StartTime5 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_T1 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_EndTime_T4 = New System.Windows.Forms.DateTimePicker()
        Me.lab_StartTime2 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_D4 = New System.Windows.Forms.DateTimePicker()
        Me.lab_EndTime2 = New System.Windows.Forms.Label()
        Me.dtp_StartTime_T4 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_StartTime_D2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_StartTime_D4 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_StartTime_T2 = New System.Windows.Forms.DateTimePicker()
        Me.lab_EndTime4 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_D2 = New System.Windows.Forms.DateTimePicker()
        Me.lab_StartTime4 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_T2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_EndTime_T3 = New System.Windows.Forms.DateTimePicker()
        Me.lab_StartTime3 = New System.Windows.Forms.Label()
        Me.dtp_EndTime_D3 = New System.Windows.Forms.DateTimePicker()
        Me.lab_EndTime3 = New System.Windows.Forms.Label()
        Me.dtp_StartTime_T3 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_StartTime_D3 = New System.Windows.Forms.DateTimePicker()
        Me.grb_RC.SuspendLayout()
        Me.pnl_Kind1.SuspendLayout()
        Me.pnl_Kind2.SuspendLayout()
        Me.pnl_Kind3.SuspendLayout()
        Me.pnl_Kind4.SuspendLayout()
        Me.pnl_Kind5.SuspendLayout()
        CType(Me.nud_EndTemp5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_EndTemp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_StartTemp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(902, 179)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'cmd_Ok
        '
        Me.cmd_Ok.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmd_Ok.Location = New System.Drawing.Point(905, 182)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.Size = New System.Drawing.Size(67, 21)
        Me.cmd_Ok.TabIndex = 75
        Me.cmd_Ok.Text = "OK"
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmd_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Cancel.Location = New System.Drawing.Point(978, 182)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.Size = New System.Drawing.Size(67, 21)
        Me.cmd_Cancel.TabIndex = 76
        Me.cmd_Cancel.Text = "キャンセル"
        '
        'grb_RC
        '
        Me.grb_RC.Controls.Add(Me.grb_Kind)
        Me.grb_RC.Controls.Add(Me.grb_TEMP)
        Me.grb_RC.Controls.Add(Me.grb_TIME)
        Me.grb_RC.Location = New System.Drawing.Point(16, 14)
        Me.grb_RC.Name = "grb_RC"
        Me.grb_RC.Size = New System.Drawing.Size(1036, 164)
        Me.grb_RC.TabIndex = 0
        Me.grb_RC.TabStop = False
        Me.grb_RC.Text = "変化率"
        '
        'grb_Kind
        '
        Me.grb_Kind.Location = New System.Drawing.Point(49, 16)
        Me.grb_Kind.Name = "grb_Kind"
        Me.grb_Kind.Size = New System.Drawing.Size(137, 142)
        Me.grb_Kind.TabIndex = 10
        Me.grb_Kind.TabStop = False
        Me.grb_Kind.Text = "編集種別"
        '
        'grb_TEMP
        '
        Me.grb_TEMP.Location = New System.Drawing.Point(656, 16)
        Me.grb_TEMP.Name = "grb_TEMP"
        Me.grb_TEMP.Size = New System.Drawing.Size(376, 142)
        Me.grb_TEMP.TabIndex = 0
        Me.grb_TEMP.TabStop = False
        Me.grb_TEMP.Text = "判定温度"
        '
        'grb_TIME
        '
        Me.grb_TIME.Location = New System.Drawing.Point(190, 16)
        Me.grb_TIME.Name = "grb_TIME"
        Me.grb_TIME.Size = New System.Drawing.Size(463, 142)
        Me.grb_TIME.TabIndex = 11
        Me.grb_TIME.TabStop = False
        Me.grb_TIME.Text = "判定時間"
        '
        'chk_Use5
        '
        Me.chk_Use5.AutoSize = True
        Me.chk_Use5.Location = New System.Drawing.Point(45, 150)
        Me.chk_Use5.Name = "chk_Use5"
        Me.chk_Use5.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use5.TabIndex = 61
        Me.chk_Use5.UseVisualStyleBackColor = True
        '
        'lab_No5
        '
        Me.lab_No5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No5.Location = New System.Drawing.Point(23, 149)
        Me.lab_No5.Name = "lab_No5"
        Me.lab_No5.Size = New System.Drawing.Size(16, 14)
        Me.lab_No5.TabIndex = 60
        Me.lab_No5.Text = "5"
        Me.lab_No5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use4
        '
        Me.chk_Use4.AutoSize = True
        Me.chk_Use4.Location = New System.Drawing.Point(45, 124)
        Me.chk_Use4.Name = "chk_Use4"
        Me.chk_Use4.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use4.TabIndex = 46
        Me.chk_Use4.UseVisualStyleBackColor = True
        '
        'lab_No4
        '
        Me.lab_No4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No4.Location = New System.Drawing.Point(23, 123)
        Me.lab_No4.Name = "lab_No4"
        Me.lab_No4.Size = New System.Drawing.Size(16, 14)
        Me.lab_No4.TabIndex = 45
        Me.lab_No4.Text = "4"
        Me.lab_No4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use3
        '
        Me.chk_Use3.AutoSize = True
        Me.chk_Use3.Location = New System.Drawing.Point(45, 98)
        Me.chk_Use3.Name = "chk_Use3"
        Me.chk_Use3.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use3.TabIndex = 31
        Me.chk_Use3.UseVisualStyleBackColor = True
        '
        'lab_No3
        '
        Me.lab_No3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No3.Location = New System.Drawing.Point(23, 97)
        Me.lab_No3.Name = "lab_No3"
        Me.lab_No3.Size = New System.Drawing.Size(16, 14)
        Me.lab_No3.TabIndex = 30
        Me.lab_No3.Text = "3"
        Me.lab_No3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use2
        '
        Me.chk_Use2.AutoSize = True
        Me.chk_Use2.Location = New System.Drawing.Point(45, 72)
        Me.chk_Use2.Name = "chk_Use2"
        Me.chk_Use2.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use2.TabIndex = 16
        Me.chk_Use2.UseVisualStyleBackColor = True
        '
        'lab_No2
        '
        Me.lab_No2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No2.Location = New System.Drawing.Point(23, 71)
        Me.lab_No2.Name = "lab_No2"
        Me.lab_No2.Size = New System.Drawing.Size(16, 14)
        Me.lab_No2.TabIndex = 15
        Me.lab_No2.Text = "2"
        Me.lab_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Use1
        '
        Me.chk_Use1.AutoSize = True
        Me.chk_Use1.Location = New System.Drawing.Point(45, 46)
        Me.chk_Use1.Name = "chk_Use1"
        Me.chk_Use1.Size = New System.Drawing.Size(15, 14)
        Me.chk_Use1.TabIndex = 1
        Me.chk_Use1.UseVisualStyleBackColor = True
        '
        'lab_No1
        '
        Me.lab_No1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_No1.Location = New System.Drawing.Point(24, 45)
        Me.lab_No1.Name = "lab_No1"
        Me.lab_No1.Size = New System.Drawing.Size(16, 14)
        Me.lab_No1.TabIndex = 0
        Me.lab_No1.Text = "1"
        Me.lab_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnl_Kind1
        '
        Me.pnl_Kind1.Controls.Add(Me.opt_Edit_Temp1)
        Me.pnl_Kind1.Controls.Add(Me.opt_Edit_Time1)
        Me.pnl_Kind1.Location = New System.Drawing.Point(73, 42)
        Me.pnl_Kind1.Name = "pnl_Kind1"
        Me.pnl_Kind1.Size = New System.Drawing.Size(125, 23)
        Me.pnl_Kind1.TabIndex = 2
        '
        'opt_Edit_Temp1
        '
        Me.opt_Edit_Temp1.Location = New System.Drawing.Point(64, 2)
        Me.opt_Edit_Temp1.Name = "opt_Edit_Temp1"
        Me.opt_Edit_Temp1.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Temp1.TabIndex = 1
        Me.opt_Edit_Temp1.TabStop = True
        Me.opt_Edit_Temp1.Tag = "0"
        Me.opt_Edit_Temp1.Text = "温度"
        Me.opt_Edit_Temp1.UseVisualStyleBackColor = True
        '
        'opt_Edit_Time1
        '
        Me.opt_Edit_Time1.Location = New System.Drawing.Point(3, 2)
        Me.opt_Edit_Time1.Name = "opt_Edit_Time1"
        Me.opt_Edit_Time1.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Time1.TabIndex = 0
        Me.opt_Edit_Time1.TabStop = True
        Me.opt_Edit_Time1.Tag = "0"
        Me.opt_Edit_Time1.Text = "時間"
        Me.opt_Edit_Time1.UseVisualStyleBackColor = True
        '
        'pnl_Kind2
        '
        Me.pnl_Kind2.Controls.Add(Me.opt_Edit_Temp2)
        Me.pnl_Kind2.Controls.Add(Me.opt_Edit_Time2)
        Me.pnl_Kind2.Location = New System.Drawing.Point(73, 68)
        Me.pnl_Kind2.Name = "pnl_Kind2"
        Me.pnl_Kind2.Size = New System.Drawing.Size(125, 23)
        Me.pnl_Kind2.TabIndex = 17
        '
        'opt_Edit_Temp2
        '
        Me.opt_Edit_Temp2.Location = New System.Drawing.Point(65, 2)
        Me.opt_Edit_Temp2.Name = "opt_Edit_Temp2"
        Me.opt_Edit_Temp2.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Temp2.TabIndex = 1
        Me.opt_Edit_Temp2.TabStop = True
        Me.opt_Edit_Temp2.Tag = "1"
        Me.opt_Edit_Temp2.Text = "温度"
        Me.opt_Edit_Temp2.UseVisualStyleBackColor = True
        '
        'opt_Edit_Time2
        '
        Me.opt_Edit_Time2.Location = New System.Drawing.Point(3, 2)
        Me.opt_Edit_Time2.Name = "opt_Edit_Time2"
        Me.opt_Edit_Time2.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Time2.TabIndex = 0
        Me.opt_Edit_Time2.TabStop = True
        Me.opt_Edit_Time2.Tag = "1"
        Me.opt_Edit_Time2.Text = "時間"
        Me.opt_Edit_Time2.UseVisualStyleBackColor = True
        '
        'pnl_Kind3
        '
        Me.pnl_Kind3.Controls.Add(Me.opt_Edit_Temp3)
        Me.pnl_Kind3.Controls.Add(Me.opt_Edit_Time3)
        Me.pnl_Kind3.Location = New System.Drawing.Point(73, 94)
        Me.pnl_Kind3.Name = "pnl_Kind3"
        Me.pnl_Kind3.Size = New System.Drawing.Size(125, 23)
        Me.pnl_Kind3.TabIndex = 32
        '
        'opt_Edit_Temp3
        '
        Me.opt_Edit_Temp3.Location = New System.Drawing.Point(65, 2)
        Me.opt_Edit_Temp3.Name = "opt_Edit_Temp3"
        Me.opt_Edit_Temp3.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Temp3.TabIndex = 1
        Me.opt_Edit_Temp3.TabStop = True
        Me.opt_Edit_Temp3.Tag = "2"
        Me.opt_Edit_Temp3.Text = "温度"
        Me.opt_Edit_Temp3.UseVisualStyleBackColor = True
        '
        'opt_Edit_Time3
        '
        Me.opt_Edit_Time3.Location = New System.Drawing.Point(3, 2)
        Me.opt_Edit_Time3.Name = "opt_Edit_Time3"
        Me.opt_Edit_Time3.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Time3.TabIndex = 0
        Me.opt_Edit_Time3.TabStop = True
        Me.opt_Edit_Time3.Tag = "2"
        Me.opt_Edit_Time3.Text = "時間"
        Me.opt_Edit_Time3.UseVisualStyleBackColor = True
        '
        'pnl_Kind4
        '
        Me.pnl_Kind4.Controls.Add(Me.opt_Edit_Temp4)
        Me.pnl_Kind4.Controls.Add(Me.opt_Edit_Time4)
        Me.pnl_Kind4.Location = New System.Drawing.Point(73, 120)
        Me.pnl_Kind4.Name = "pnl_Kind4"
        Me.pnl_Kind4.Size = New System.Drawing.Size(125, 23)
        Me.pnl_Kind4.TabIndex = 47
        '
        'opt_Edit_Temp4
        '
        Me.opt_Edit_Temp4.Location = New System.Drawing.Point(65, 2)
        Me.opt_Edit_Temp4.Name = "opt_Edit_Temp4"
        Me.opt_Edit_Temp4.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Temp4.TabIndex = 1
        Me.opt_Edit_Temp4.TabStop = True
        Me.opt_Edit_Temp4.Tag = "3"
        Me.opt_Edit_Temp4.Text = "温度"
        Me.opt_Edit_Temp4.UseVisualStyleBackColor = True
        '
        'opt_Edit_Time4
        '
        Me.opt_Edit_Time4.Location = New System.Drawing.Point(3, 2)
        Me.opt_Edit_Time4.Name = "opt_Edit_Time4"
        Me.opt_Edit_Time4.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Time4.TabIndex = 0
        Me.opt_Edit_Time4.TabStop = True
        Me.opt_Edit_Time4.Tag = "3"
        Me.opt_Edit_Time4.Text = "時間"
        Me.opt_Edit_Time4.UseVisualStyleBackColor = True
        '
        'pnl_Kind5
        '
        Me.pnl_Kind5.Controls.Add(Me.opt_Edit_Temp5)
        Me.pnl_Kind5.Controls.Add(Me.opt_Edit_Time5)
        Me.pnl_Kind5.Location = New System.Drawing.Point(73, 146)
        Me.pnl_Kind5.Name = "pnl_Kind5"
        Me.pnl_Kind5.Size = New System.Drawing.Size(125, 23)
        Me.pnl_Kind5.TabIndex = 62
        '
        'opt_Edit_Temp5
        '
        Me.opt_Edit_Temp5.Location = New System.Drawing.Point(65, 2)
        Me.opt_Edit_Temp5.Name = "opt_Edit_Temp5"
        Me.opt_Edit_Temp5.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Temp5.TabIndex = 1
        Me.opt_Edit_Temp5.TabStop = True
        Me.opt_Edit_Temp5.Tag = "4"
        Me.opt_Edit_Temp5.Text = "温度"
        Me.opt_Edit_Temp5.UseVisualStyleBackColor = True
        '
        'opt_Edit_Time5
        '
        Me.opt_Edit_Time5.Location = New System.Drawing.Point(3, 2)
        Me.opt_Edit_Time5.Name = "opt_Edit_Time5"
        Me.opt_Edit_Time5.Size = New System.Drawing.Size(58, 19)
        Me.opt_Edit_Time5.TabIndex = 0
        Me.opt_Edit_Time5.TabStop = True
        Me.opt_Edit_Time5.Tag = "4"
        Me.opt_Edit_Time5.Text = "時間"
        Me.opt_Edit_Time5.UseVisualStyleBackColor = True
        '
        'nud_EndTemp5
        '
        Me.nud_EndTemp5.DecimalPlaces = 1
        Me.nud_EndTemp5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp5.Location = New System.Drawing.Point(924, 148)
        Me.nud_EndTemp5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp5.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp5.Name = "nud_EndTemp5"
        Me.nud_EndTemp5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp5.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp5.TabIndex = 73
        '
        'cmb_InOutEnd5
        '
        Me.cmb_InOutEnd5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd5.FormattingEnabled = True
        Me.cmb_InOutEnd5.Location = New System.Drawing.Point(985, 147)
        Me.cmb_InOutEnd5.Name = "cmb_InOutEnd5"
        Me.cmb_InOutEnd5.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd5.TabIndex = 74
        '
        'lab_EndTemp5
        '
        Me.lab_EndTemp5.Location = New System.Drawing.Point(860, 151)
        Me.lab_EndTemp5.Name = "lab_EndTemp5"
        Me.lab_EndTemp5.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp5.TabIndex = 72
        Me.lab_EndTemp5.Text = "到達温度"
        Me.lab_EndTemp5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutEnd4
        '
        Me.cmb_InOutEnd4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd4.FormattingEnabled = True
        Me.cmb_InOutEnd4.Location = New System.Drawing.Point(985, 121)
        Me.cmb_InOutEnd4.Name = "cmb_InOutEnd4"
        Me.cmb_InOutEnd4.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd4.TabIndex = 59
        '
        'nud_StartTemp5
        '
        Me.nud_StartTemp5.DecimalPlaces = 1
        Me.nud_StartTemp5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp5.Location = New System.Drawing.Point(742, 148)
        Me.nud_StartTemp5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp5.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp5.Name = "nud_StartTemp5"
        Me.nud_StartTemp5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp5.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp5.TabIndex = 70
        '
        'cmb_InOutEnd3
        '
        Me.cmb_InOutEnd3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd3.FormattingEnabled = True
        Me.cmb_InOutEnd3.Location = New System.Drawing.Point(985, 95)
        Me.cmb_InOutEnd3.Name = "cmb_InOutEnd3"
        Me.cmb_InOutEnd3.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd3.TabIndex = 44
        '
        'lab_StartTemp5
        '
        Me.lab_StartTemp5.Location = New System.Drawing.Point(678, 151)
        Me.lab_StartTemp5.Name = "lab_StartTemp5"
        Me.lab_StartTemp5.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp5.TabIndex = 69
        Me.lab_StartTemp5.Text = "開始温度"
        Me.lab_StartTemp5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutEnd2
        '
        Me.cmb_InOutEnd2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd2.FormattingEnabled = True
        Me.cmb_InOutEnd2.Location = New System.Drawing.Point(985, 69)
        Me.cmb_InOutEnd2.Name = "cmb_InOutEnd2"
        Me.cmb_InOutEnd2.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd2.TabIndex = 29
        '
        'nud_EndTemp4
        '
        Me.nud_EndTemp4.DecimalPlaces = 1
        Me.nud_EndTemp4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp4.Location = New System.Drawing.Point(924, 122)
        Me.nud_EndTemp4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp4.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp4.Name = "nud_EndTemp4"
        Me.nud_EndTemp4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp4.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp4.TabIndex = 58
        '
        'cmb_InOutEnd1
        '
        Me.cmb_InOutEnd1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutEnd1.FormattingEnabled = True
        Me.cmb_InOutEnd1.Location = New System.Drawing.Point(985, 43)
        Me.cmb_InOutEnd1.Name = "cmb_InOutEnd1"
        Me.cmb_InOutEnd1.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutEnd1.TabIndex = 14
        '
        'lab_EndTemp4
        '
        Me.lab_EndTemp4.Location = New System.Drawing.Point(860, 125)
        Me.lab_EndTemp4.Name = "lab_EndTemp4"
        Me.lab_EndTemp4.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp4.TabIndex = 57
        Me.lab_EndTemp4.Text = "到達温度"
        Me.lab_EndTemp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutSta5
        '
        Me.cmb_InOutSta5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta5.FormattingEnabled = True
        Me.cmb_InOutSta5.Location = New System.Drawing.Point(803, 147)
        Me.cmb_InOutSta5.Name = "cmb_InOutSta5"
        Me.cmb_InOutSta5.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta5.TabIndex = 71
        '
        'nud_StartTemp4
        '
        Me.nud_StartTemp4.DecimalPlaces = 1
        Me.nud_StartTemp4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp4.Location = New System.Drawing.Point(742, 122)
        Me.nud_StartTemp4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp4.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp4.Name = "nud_StartTemp4"
        Me.nud_StartTemp4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp4.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp4.TabIndex = 55
        '
        'cmb_InOutSta4
        '
        Me.cmb_InOutSta4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta4.FormattingEnabled = True
        Me.cmb_InOutSta4.Location = New System.Drawing.Point(803, 121)
        Me.cmb_InOutSta4.Name = "cmb_InOutSta4"
        Me.cmb_InOutSta4.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta4.TabIndex = 56
        '
        'lab_StartTemp4
        '
        Me.lab_StartTemp4.Location = New System.Drawing.Point(678, 125)
        Me.lab_StartTemp4.Name = "lab_StartTemp4"
        Me.lab_StartTemp4.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp4.TabIndex = 54
        Me.lab_StartTemp4.Text = "開始温度"
        Me.lab_StartTemp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutSta3
        '
        Me.cmb_InOutSta3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta3.FormattingEnabled = True
        Me.cmb_InOutSta3.Location = New System.Drawing.Point(803, 95)
        Me.cmb_InOutSta3.Name = "cmb_InOutSta3"
        Me.cmb_InOutSta3.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta3.TabIndex = 41
        '
        'nud_EndTemp3
        '
        Me.nud_EndTemp3.DecimalPlaces = 1
        Me.nud_EndTemp3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp3.Location = New System.Drawing.Point(924, 96)
        Me.nud_EndTemp3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp3.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp3.Name = "nud_EndTemp3"
        Me.nud_EndTemp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp3.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp3.TabIndex = 43
        '
        'cmb_InOutSta2
        '
        Me.cmb_InOutSta2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta2.FormattingEnabled = True
        Me.cmb_InOutSta2.Location = New System.Drawing.Point(803, 69)
        Me.cmb_InOutSta2.Name = "cmb_InOutSta2"
        Me.cmb_InOutSta2.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta2.TabIndex = 26
        '
        'lab_EndTemp3
        '
        Me.lab_EndTemp3.Location = New System.Drawing.Point(860, 99)
        Me.lab_EndTemp3.Name = "lab_EndTemp3"
        Me.lab_EndTemp3.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp3.TabIndex = 42
        Me.lab_EndTemp3.Text = "到達温度"
        Me.lab_EndTemp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_InOutSta1
        '
        Me.cmb_InOutSta1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_InOutSta1.FormattingEnabled = True
        Me.cmb_InOutSta1.Location = New System.Drawing.Point(803, 43)
        Me.cmb_InOutSta1.Name = "cmb_InOutSta1"
        Me.cmb_InOutSta1.Size = New System.Drawing.Size(48, 20)
        Me.cmb_InOutSta1.TabIndex = 11
        '
        'nud_StartTemp3
        '
        Me.nud_StartTemp3.DecimalPlaces = 1
        Me.nud_StartTemp3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp3.Location = New System.Drawing.Point(742, 96)
        Me.nud_StartTemp3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp3.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp3.Name = "nud_StartTemp3"
        Me.nud_StartTemp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp3.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp3.TabIndex = 40
        '
        'lab_StartTemp1
        '
        Me.lab_StartTemp1.Location = New System.Drawing.Point(678, 47)
        Me.lab_StartTemp1.Name = "lab_StartTemp1"
        Me.lab_StartTemp1.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp1.TabIndex = 9
        Me.lab_StartTemp1.Text = "開始温度"
        Me.lab_StartTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTemp3
        '
        Me.lab_StartTemp3.Location = New System.Drawing.Point(678, 99)
        Me.lab_StartTemp3.Name = "lab_StartTemp3"
        Me.lab_StartTemp3.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp3.TabIndex = 39
        Me.lab_StartTemp3.Text = "開始温度"
        Me.lab_StartTemp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_StartTemp1
        '
        Me.nud_StartTemp1.DecimalPlaces = 1
        Me.nud_StartTemp1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp1.Location = New System.Drawing.Point(742, 44)
        Me.nud_StartTemp1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp1.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp1.Name = "nud_StartTemp1"
        Me.nud_StartTemp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp1.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp1.TabIndex = 10
        '
        'nud_EndTemp2
        '
        Me.nud_EndTemp2.DecimalPlaces = 1
        Me.nud_EndTemp2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp2.Location = New System.Drawing.Point(924, 70)
        Me.nud_EndTemp2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp2.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp2.Name = "nud_EndTemp2"
        Me.nud_EndTemp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp2.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp2.TabIndex = 28
        '
        'lab_EndTemp1
        '
        Me.lab_EndTemp1.Location = New System.Drawing.Point(860, 47)
        Me.lab_EndTemp1.Name = "lab_EndTemp1"
        Me.lab_EndTemp1.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp1.TabIndex = 12
        Me.lab_EndTemp1.Text = "到達温度"
        Me.lab_EndTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_EndTemp2
        '
        Me.lab_EndTemp2.Location = New System.Drawing.Point(860, 73)
        Me.lab_EndTemp2.Name = "lab_EndTemp2"
        Me.lab_EndTemp2.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTemp2.TabIndex = 27
        Me.lab_EndTemp2.Text = "到達温度"
        Me.lab_EndTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_EndTemp1
        '
        Me.nud_EndTemp1.DecimalPlaces = 1
        Me.nud_EndTemp1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_EndTemp1.Location = New System.Drawing.Point(924, 44)
        Me.nud_EndTemp1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_EndTemp1.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_EndTemp1.Name = "nud_EndTemp1"
        Me.nud_EndTemp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_EndTemp1.Size = New System.Drawing.Size(56, 19)
        Me.nud_EndTemp1.TabIndex = 13
        '
        'nud_StartTemp2
        '
        Me.nud_StartTemp2.DecimalPlaces = 1
        Me.nud_StartTemp2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nud_StartTemp2.Location = New System.Drawing.Point(742, 70)
        Me.nud_StartTemp2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud_StartTemp2.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nud_StartTemp2.Name = "nud_StartTemp2"
        Me.nud_StartTemp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nud_StartTemp2.Size = New System.Drawing.Size(56, 19)
        Me.nud_StartTemp2.TabIndex = 25
        '
        'lab_StartTemp2
        '
        Me.lab_StartTemp2.Location = New System.Drawing.Point(678, 73)
        Me.lab_StartTemp2.Name = "lab_StartTemp2"
        Me.lab_StartTemp2.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTemp2.TabIndex = 24
        Me.lab_StartTemp2.Text = "開始温度"
        Me.lab_StartTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_T5
        '
        Me.dtp_EndTime_T5.CustomFormat = "HH:mm:ss"
        Me.dtp_EndTime_T5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_EndTime_T5.Location = New System.Drawing.Point(596, 147)
        Me.dtp_EndTime_T5.Name = "dtp_EndTime_T5"
        Me.dtp_EndTime_T5.ShowUpDown = True
        Me.dtp_EndTime_T5.Size = New System.Drawing.Size(67, 19)
        Me.dtp_EndTime_T5.TabIndex = 68
        '
        'lab_StartTime1
        '
        Me.lab_StartTime1.Location = New System.Drawing.Point(209, 46)
        Me.lab_StartTime1.Name = "lab_StartTime1"
        Me.lab_StartTime1.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTime1.TabIndex = 3
        Me.lab_StartTime1.Text = "開始時間"
        Me.lab_StartTime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_D5
        '
        Me.dtp_EndTime_D5.CustomFormat = "yyyy/MM/dd"
        Me.dtp_EndTime_D5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_EndTime_D5.Location = New System.Drawing.Point(502, 147)
        Me.dtp_EndTime_D5.Name = "dtp_EndTime_D5"
        Me.dtp_EndTime_D5.Size = New System.Drawing.Size(88, 19)
        Me.dtp_EndTime_D5.TabIndex = 67
        '
        'lab_EndTime1
        '
        Me.lab_EndTime1.Location = New System.Drawing.Point(440, 46)
        Me.lab_EndTime1.Name = "lab_EndTime1"
        Me.lab_EndTime1.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTime1.TabIndex = 6
        Me.lab_EndTime1.Text = "到達時間"
        Me.lab_EndTime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_StartTime_T5
        '
        Me.dtp_StartTime_T5.CustomFormat = "HH:mm:ss"
        Me.dtp_StartTime_T5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_StartTime_T5.Location = New System.Drawing.Point(367, 147)
        Me.dtp_StartTime_T5.Name = "dtp_StartTime_T5"
        Me.dtp_StartTime_T5.ShowUpDown = True
        Me.dtp_StartTime_T5.Size = New System.Drawing.Size(67, 19)
        Me.dtp_StartTime_T5.TabIndex = 65
        '
        'dtp_StartTime_D1
        '
        Me.dtp_StartTime_D1.CustomFormat = "yyyy/MM/dd"
        Me.dtp_StartTime_D1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_StartTime_D1.Location = New System.Drawing.Point(273, 43)
        Me.dtp_StartTime_D1.Name = "dtp_StartTime_D1"
        Me.dtp_StartTime_D1.Size = New System.Drawing.Size(88, 19)
        Me.dtp_StartTime_D1.TabIndex = 4
        '
        'dtp_StartTime_D5
        '
        Me.dtp_StartTime_D5.CustomFormat = "yyyy/MM/dd"
        Me.dtp_StartTime_D5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_StartTime_D5.Location = New System.Drawing.Point(273, 147)
        Me.dtp_StartTime_D5.Name = "dtp_StartTime_D5"
        Me.dtp_StartTime_D5.Size = New System.Drawing.Size(88, 19)
        Me.dtp_StartTime_D5.TabIndex = 64
        '
        'dtp_StartTime_T1
        '
        Me.dtp_StartTime_T1.CustomFormat = "HH:mm:ss"
        Me.dtp_StartTime_T1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_StartTime_T1.Location = New System.Drawing.Point(367, 43)
        Me.dtp_StartTime_T1.Name = "dtp_StartTime_T1"
        Me.dtp_StartTime_T1.ShowUpDown = True
        Me.dtp_StartTime_T1.Size = New System.Drawing.Size(67, 19)
        Me.dtp_StartTime_T1.TabIndex = 5
        '
        'lab_EndTime5
        '
        Me.lab_EndTime5.Location = New System.Drawing.Point(440, 150)
        Me.lab_EndTime5.Name = "lab_EndTime5"
        Me.lab_EndTime5.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTime5.TabIndex = 66
        Me.lab_EndTime5.Text = "到達時間"
        Me.lab_EndTime5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_D1
        '
        Me.dtp_EndTime_D1.CustomFormat = "yyyy/MM/dd"
        Me.dtp_EndTime_D1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_EndTime_D1.Location = New System.Drawing.Point(502, 43)
        Me.dtp_EndTime_D1.Name = "dtp_EndTime_D1"
        Me.dtp_EndTime_D1.Size = New System.Drawing.Size(88, 19)
        Me.dtp_EndTime_D1.TabIndex = 7
        '
        'lab_StartTime5
        '
        Me.lab_StartTime5.Location = New System.Drawing.Point(209, 150)
        Me.lab_StartTime5.Name = "lab_StartTime5"
        Me.lab_StartTime5.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTime5.TabIndex = 63
        Me.lab_StartTime5.Text = "開始時間"
        Me.lab_StartTime5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_T1
        '
        Me.dtp_EndTime_T1.CustomFormat = "HH:mm:ss"
        Me.dtp_EndTime_T1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_EndTime_T1.Location = New System.Drawing.Point(596, 43)
        Me.dtp_EndTime_T1.Name = "dtp_EndTime_T1"
        Me.dtp_EndTime_T1.ShowUpDown = True
        Me.dtp_EndTime_T1.Size = New System.Drawing.Size(67, 19)
        Me.dtp_EndTime_T1.TabIndex = 8
        '
        'dtp_EndTime_T4
        '
        Me.dtp_EndTime_T4.CustomFormat = "HH:mm:ss"
        Me.dtp_EndTime_T4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_EndTime_T4.Location = New System.Drawing.Point(596, 121)
        Me.dtp_EndTime_T4.Name = "dtp_EndTime_T4"
        Me.dtp_EndTime_T4.ShowUpDown = True
        Me.dtp_EndTime_T4.Size = New System.Drawing.Size(67, 19)
        Me.dtp_EndTime_T4.TabIndex = 53
        '
        'lab_StartTime2
        '
        Me.lab_StartTime2.Location = New System.Drawing.Point(209, 72)
        Me.lab_StartTime2.Name = "lab_StartTime2"
        Me.lab_StartTime2.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTime2.TabIndex = 18
        Me.lab_StartTime2.Text = "開始時間"
        Me.lab_StartTime2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_D4
        '
        Me.dtp_EndTime_D4.CustomFormat = "yyyy/MM/dd"
        Me.dtp_EndTime_D4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_EndTime_D4.Location = New System.Drawing.Point(502, 121)
        Me.dtp_EndTime_D4.Name = "dtp_EndTime_D4"
        Me.dtp_EndTime_D4.Size = New System.Drawing.Size(88, 19)
        Me.dtp_EndTime_D4.TabIndex = 52
        '
        'lab_EndTime2
        '
        Me.lab_EndTime2.Location = New System.Drawing.Point(440, 72)
        Me.lab_EndTime2.Name = "lab_EndTime2"
        Me.lab_EndTime2.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTime2.TabIndex = 21
        Me.lab_EndTime2.Text = "到達時間"
        Me.lab_EndTime2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_StartTime_T4
        '
        Me.dtp_StartTime_T4.CustomFormat = "HH:mm:ss"
        Me.dtp_StartTime_T4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_StartTime_T4.Location = New System.Drawing.Point(367, 121)
        Me.dtp_StartTime_T4.Name = "dtp_StartTime_T4"
        Me.dtp_StartTime_T4.ShowUpDown = True
        Me.dtp_StartTime_T4.Size = New System.Drawing.Size(67, 19)
        Me.dtp_StartTime_T4.TabIndex = 50
        '
        'dtp_StartTime_D2
        '
        Me.dtp_StartTime_D2.CustomFormat = "yyyy/MM/dd"
        Me.dtp_StartTime_D2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_StartTime_D2.Location = New System.Drawing.Point(273, 69)
        Me.dtp_StartTime_D2.Name = "dtp_StartTime_D2"
        Me.dtp_StartTime_D2.Size = New System.Drawing.Size(88, 19)
        Me.dtp_StartTime_D2.TabIndex = 19
        '
        'dtp_StartTime_D4
        '
        Me.dtp_StartTime_D4.CustomFormat = "yyyy/MM/dd"
        Me.dtp_StartTime_D4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_StartTime_D4.Location = New System.Drawing.Point(273, 121)
        Me.dtp_StartTime_D4.Name = "dtp_StartTime_D4"
        Me.dtp_StartTime_D4.Size = New System.Drawing.Size(88, 19)
        Me.dtp_StartTime_D4.TabIndex = 49
        '
        'dtp_StartTime_T2
        '
        Me.dtp_StartTime_T2.CustomFormat = "HH:mm:ss"
        Me.dtp_StartTime_T2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_StartTime_T2.Location = New System.Drawing.Point(367, 69)
        Me.dtp_StartTime_T2.Name = "dtp_StartTime_T2"
        Me.dtp_StartTime_T2.ShowUpDown = True
        Me.dtp_StartTime_T2.Size = New System.Drawing.Size(67, 19)
        Me.dtp_StartTime_T2.TabIndex = 20
        '
        'lab_EndTime4
        '
        Me.lab_EndTime4.Location = New System.Drawing.Point(440, 124)
        Me.lab_EndTime4.Name = "lab_EndTime4"
        Me.lab_EndTime4.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTime4.TabIndex = 51
        Me.lab_EndTime4.Text = "到達時間"
        Me.lab_EndTime4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_D2
        '
        Me.dtp_EndTime_D2.CustomFormat = "yyyy/MM/dd"
        Me.dtp_EndTime_D2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_EndTime_D2.Location = New System.Drawing.Point(502, 69)
        Me.dtp_EndTime_D2.Name = "dtp_EndTime_D2"
        Me.dtp_EndTime_D2.Size = New System.Drawing.Size(88, 19)
        Me.dtp_EndTime_D2.TabIndex = 22
        '
        'lab_StartTime4
        '
        Me.lab_StartTime4.Location = New System.Drawing.Point(209, 124)
        Me.lab_StartTime4.Name = "lab_StartTime4"
        Me.lab_StartTime4.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTime4.TabIndex = 48
        Me.lab_StartTime4.Text = "開始時間"
        Me.lab_StartTime4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_T2
        '
        Me.dtp_EndTime_T2.CustomFormat = "HH:mm:ss"
        Me.dtp_EndTime_T2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_EndTime_T2.Location = New System.Drawing.Point(596, 69)
        Me.dtp_EndTime_T2.Name = "dtp_EndTime_T2"
        Me.dtp_EndTime_T2.ShowUpDown = True
        Me.dtp_EndTime_T2.Size = New System.Drawing.Size(67, 19)
        Me.dtp_EndTime_T2.TabIndex = 23
        '
        'dtp_EndTime_T3
        '
        Me.dtp_EndTime_T3.CustomFormat = "HH:mm:ss"
        Me.dtp_EndTime_T3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_EndTime_T3.Location = New System.Drawing.Point(596, 95)
        Me.dtp_EndTime_T3.Name = "dtp_EndTime_T3"
        Me.dtp_EndTime_T3.ShowUpDown = True
        Me.dtp_EndTime_T3.Size = New System.Drawing.Size(67, 19)
        Me.dtp_EndTime_T3.TabIndex = 38
        '
        'lab_StartTime3
        '
        Me.lab_StartTime3.Location = New System.Drawing.Point(209, 98)
        Me.lab_StartTime3.Name = "lab_StartTime3"
        Me.lab_StartTime3.Size = New System.Drawing.Size(58, 13)
        Me.lab_StartTime3.TabIndex = 33
        Me.lab_StartTime3.Text = "開始時間"
        Me.lab_StartTime3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_EndTime_D3
        '
        Me.dtp_EndTime_D3.CustomFormat = "yyyy/MM/dd"
        Me.dtp_EndTime_D3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_EndTime_D3.Location = New System.Drawing.Point(502, 95)
        Me.dtp_EndTime_D3.Name = "dtp_EndTime_D3"
        Me.dtp_EndTime_D3.Size = New System.Drawing.Size(88, 19)
        Me.dtp_EndTime_D3.TabIndex = 37
        '
        'lab_EndTime3
        '
        Me.lab_EndTime3.Location = New System.Drawing.Point(440, 98)
        Me.lab_EndTime3.Name = "lab_EndTime3"
        Me.lab_EndTime3.Size = New System.Drawing.Size(58, 13)
        Me.lab_EndTime3.TabIndex = 36
        Me.lab_EndTime3.Text = "到達時間"
        Me.lab_EndTime3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_StartTime_T3
        '
        Me.dtp_StartTime_T3.CustomFormat = "HH:mm:ss"
        Me.dtp_StartTime_T3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_StartTime_T3.Location = New System.Drawing.Point(367, 95)
        Me.dtp_StartTime_T3.Name = "dtp_StartTime_T3"
        Me.dtp_StartTime_T3.ShowUpDown = True
        Me.dtp_StartTime_T3.Size = New System.Drawing.Size(67, 19)
        Me.dtp_StartTime_T3.TabIndex = 35
        '
        'dtp_StartTime_D3
        '
        Me.dtp_StartTime_D3.CustomFormat = "yyyy/MM/dd"
        Me.dtp_StartTime_D3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_StartTime_D3.Location = New System.Drawing.Point(273, 95)
        Me.dtp_StartTime_D3.Name = "dtp_StartTime_D3"
        Me.dtp_StartTime_D3.Size = New System.Drawing.Size(88, 19)
        Me.dtp_StartTime_D3.TabIndex = 34
        '
        'frmRCEdit
        '
        Me.AcceptButton = Me.cmd_Ok
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmd_Cancel
        Me.ClientSize = New System.Drawing.Size(1064, 213)
        Me.Controls.Add(Me.pnl_Kind5)
        Me.Controls.Add(Me.pnl_Kind4)
        Me.Controls.Add(Me.pnl_Kind3)
        Me.Controls.Add(Me.pnl_Kind2)
        Me.Controls.Add(Me.pnl_Kind1)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.nud_EndTemp5)
        Me.Controls.Add(Me.dtp_EndTime_T5)
        Me.Controls.Add(Me.cmb_InOutEnd5)
        Me.Controls.Add(Me.lab_EndTemp5)
        Me.Controls.Add(Me.lab_StartTime1)
        Me.Controls.Add(Me.cmb_InOutEnd4)
        Me.Controls.Add(Me.nud_StartTemp5)
        Me.Controls.Add(Me.dtp_EndTime_D5)
        Me.Controls.Add(Me.cmb_InOutEnd3)
        Me.Controls.Add(Me.lab_StartTemp5)
        Me.Controls.Add(Me.cmb_InOutEnd2)
        Me.Controls.Add(Me.lab_EndTime1)
        Me.Controls.Add(Me.nud_EndTemp4)
        Me.Controls.Add(Me.cmb_InOutEnd1)
        Me.Controls.Add(Me.dtp_StartTime_T5)
        Me.Controls.Add(Me.lab_EndTemp4)
        Me.Controls.Add(Me.dtp_StartTime_D1)
        Me.Controls.Add(Me.cmb_InOutSta5)
        Me.Controls.Add(Me.nud_StartTemp4)
        Me.Controls.Add(Me.dtp_StartTime_D5)
        Me.Controls.Add(Me.cmb_InOutSta4)
        Me.Controls.Add(Me.lab_StartTemp4)
        Me.Controls.Add(Me.dtp_StartTime_T1)
        Me.Controls.Add(Me.cmb_InOutSta3)
        Me.Controls.Add(Me.nud_EndTemp3)
        Me.Controls.Add(Me.lab_EndTime5)
        Me.Controls.Add(Me.cmb_InOutSta2)
        Me.Controls.Add(Me.lab_EndTemp3)
        Me.Controls.Add(Me.dtp_EndTime_D1)
        Me.Controls.Add(Me.cmb_InOutSta1)
        Me.Controls.Add(Me.nud_StartTemp3)
        Me.Controls.Add(Me.lab_StartTime5)
        Me.Controls.Add(Me.lab_StartTemp1)
        Me.Controls.Add(Me.chk_Use5)
        Me.Controls.Add(Me.lab_StartTemp3)
        Me.Controls.Add(Me.dtp_EndTime_T1)
        Me.Controls.Add(Me.nud_StartTemp1)
        Me.Controls.Add(Me.nud_EndTemp2)
        Me.Controls.Add(Me.dtp_EndTime_T4)
        Me.Controls.Add(Me.lab_EndTemp1)
        Me.Controls.Add(Me.lab_No5)
        Me.Controls.Add(Me.lab_EndTemp2)
        Me.Controls.Add(Me.lab_StartTime2)
        Me.Controls.Add(Me.nud_EndTemp1)
        Me.Controls.Add(Me.chk_Use4)
        Me.Controls.Add(Me.nud_StartTemp2)
        Me.Controls.Add(Me.dtp_EndTime_D4)
        Me.Controls.Add(Me.lab_StartTemp2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lab_EndTime2)
        Me.Controls.Add(Me.lab_No4)
        Me.Controls.Add(Me.dtp_StartTime_T4)
        Me.Controls.Add(Me.lab_No1)
        Me.Controls.Add(Me.dtp_StartTime_D2)
        Me.Controls.Add(Me.chk_Use3)
        Me.Controls.Add(Me.dtp_StartTime_D4)
        Me.Controls.Add(Me.chk_Use1)
        Me.Controls.Add(Me.dtp_StartTime_T2)
        Me.Controls.Add(Me.lab_No3)
        Me.Controls.Add(Me.lab_EndTime4)
        Me.Controls.Add(Me.lab_No2)
        Me.Controls.Add(Me.dtp_EndTime_D2)
        Me.Controls.Add(Me.chk_Use2)
        Me.Controls.Add(Me.lab_StartTime4)
        Me.Controls.Add(Me.dtp_EndTime_T2)
        Me.Controls.Add(Me.dtp_StartTime_D3)
        Me.Controls.Add(Me.dtp_EndTime_T3)
        Me.Controls.Add(Me.dtp_StartTime_T3)
        Me.Controls.Add(Me.lab_StartTime3)
        Me.Controls.Add(Me.lab_EndTime3)
        Me.Controls.Add(Me.dtp_EndTime_D3)
        Me.Controls.Add(Me.grb_RC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRCEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "変化率表示条件編集"
        Me.TopMost = True
        Me.grb_RC.ResumeLayout(False)
        Me.pnl_Kind1.ResumeLayout(False)
        Me.pnl_Kind2.ResumeLayout(False)
        Me.pnl_Kind3.ResumeLayout(False)
        Me.pnl_Kind4.ResumeLayout(False)
        Me.pnl_Kind5.ResumeLayout(False)
        CType(Me.nud_EndTemp5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_EndTemp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_StartTemp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_Ok As System.Windows.Forms.Button
    Friend WithEvents cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents grb_RC As System.Windows.Forms.GroupBox
    Friend WithEvents grb_Kind As System.Windows.Forms.GroupBox
    Friend WithEvents grb_TEMP As System.Windows.Forms.GroupBox
    Friend WithEvents grb_TIME As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Use5 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No5 As System.Windows.Forms.Label
    Friend WithEvents chk_Use4 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No4 As System.Windows.Forms.Label
    Friend WithEvents chk_Use3 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No3 As System.Windows.Forms.Label
    Friend WithEvents chk_Use2 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No2 As System.Windows.Forms.Label
    Friend WithEvents chk_Use1 As System.Windows.Forms.CheckBox
    Friend WithEvents lab_No1 As System.Windows.Forms.Label
    Friend WithEvents pnl_Kind5 As System.Windows.Forms.Panel
    Friend WithEvents opt_Edit_Temp5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Edit_Time5 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_Kind4 As System.Windows.Forms.Panel
    Friend WithEvents opt_Edit_Temp4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Edit_Time4 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_Kind3 As System.Windows.Forms.Panel
    Friend WithEvents opt_Edit_Temp3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Edit_Time3 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_Kind2 As System.Windows.Forms.Panel
    Friend WithEvents opt_Edit_Temp2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Edit_Time2 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_Kind1 As System.Windows.Forms.Panel
    Friend WithEvents opt_Edit_Temp1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Edit_Time1 As System.Windows.Forms.RadioButton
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
    Friend WithEvents dtp_EndTime_T5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_EndTime_D5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_T5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_D5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lab_EndTime5 As System.Windows.Forms.Label
    Friend WithEvents lab_StartTime5 As System.Windows.Forms.Label
    Friend WithEvents dtp_EndTime_T4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_EndTime_D4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_T4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_D4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lab_EndTime4 As System.Windows.Forms.Label
    Friend WithEvents lab_StartTime4 As System.Windows.Forms.Label
    Friend WithEvents dtp_EndTime_T3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_EndTime_D3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_T3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_D3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lab_EndTime3 As System.Windows.Forms.Label
    Friend WithEvents lab_StartTime3 As System.Windows.Forms.Label
    Friend WithEvents dtp_EndTime_T2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_EndTime_D2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_T2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_D2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lab_EndTime2 As System.Windows.Forms.Label
    Friend WithEvents lab_StartTime2 As System.Windows.Forms.Label
    Friend WithEvents dtp_EndTime_T1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_EndTime_D1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_T1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartTime_D1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lab_EndTime1 As System.Windows.Forms.Label
    Friend WithEvents lab_StartTime1 As System.Windows.Forms.Label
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
End Class
