Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSM_FILE = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_FILE_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_CAMERA_Dir = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_FILE_Memo_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM_FILE_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_FILE_MergeLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM_FILE_End = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Init = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Init_Line = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Init_RC = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_RC = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_RC_PtnNone = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_RC_Ptn1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_RC_Ptn2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_RC_Ptn3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_RC_Ptn4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_RC_Ptn5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Disp_ClearRC = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Help_Ver = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JapaneseJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txt_ChbName = New System.Windows.Forms.TextBox()
        Me.lab_ChbName_H = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GrB_Graph = New System.Windows.Forms.GroupBox()
        Me.GrB_RC = New System.Windows.Forms.GroupBox()
        Me.cmd_RCEdit = New System.Windows.Forms.Button()
        Me.cmd_RCEditClear = New System.Windows.Forms.Button()
        Me.pnl_RC = New System.Windows.Forms.Panel()
        Me.grb_RC4 = New System.Windows.Forms.GroupBox()
        Me.txt_RC4 = New System.Windows.Forms.TextBox()
        Me.lab_RC4_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaTemp4 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaTemp4_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaDate4 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaDate4_H = New System.Windows.Forms.Label()
        Me.txt_RCEndTemp4 = New System.Windows.Forms.TextBox()
        Me.lab_RCEndTemp4_H = New System.Windows.Forms.Label()
        Me.txt_RCStartTemp4 = New System.Windows.Forms.TextBox()
        Me.lab_RCStartTemp4_H = New System.Windows.Forms.Label()
        Me.lab_RCEndDate4_H = New System.Windows.Forms.Label()
        Me.lab_RCStartDate4_H = New System.Windows.Forms.Label()
        Me.txt_RCStartDate4 = New System.Windows.Forms.TextBox()
        Me.txt_RCEndDate4 = New System.Windows.Forms.TextBox()
        Me.grb_RC5 = New System.Windows.Forms.GroupBox()
        Me.txt_RC5 = New System.Windows.Forms.TextBox()
        Me.lab_RC5_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaTemp5 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaTemp5_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaDate5 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaDate5_H = New System.Windows.Forms.Label()
        Me.txt_RCEndTemp5 = New System.Windows.Forms.TextBox()
        Me.lab_RCEndTemp5_H = New System.Windows.Forms.Label()
        Me.txt_RCStartTemp5 = New System.Windows.Forms.TextBox()
        Me.lab_RCStartTemp5_H = New System.Windows.Forms.Label()
        Me.lab_RCEndDate5_H = New System.Windows.Forms.Label()
        Me.txt_RCEndDate5 = New System.Windows.Forms.TextBox()
        Me.txt_RCStartDate5 = New System.Windows.Forms.TextBox()
        Me.lab_RCStartDate5_H = New System.Windows.Forms.Label()
        Me.grb_RC3 = New System.Windows.Forms.GroupBox()
        Me.txt_RC3 = New System.Windows.Forms.TextBox()
        Me.lab_RC3_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaTemp3 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaTemp3_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaDate3 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaDate3_H = New System.Windows.Forms.Label()
        Me.txt_RCEndTemp3 = New System.Windows.Forms.TextBox()
        Me.lab_RCEndTemp3_H = New System.Windows.Forms.Label()
        Me.txt_RCStartTemp3 = New System.Windows.Forms.TextBox()
        Me.lab_RCStartTemp3_H = New System.Windows.Forms.Label()
        Me.lab_RCEndDate3_H = New System.Windows.Forms.Label()
        Me.lab_RCStartDate3_H = New System.Windows.Forms.Label()
        Me.txt_RCStartDate3 = New System.Windows.Forms.TextBox()
        Me.txt_RCEndDate3 = New System.Windows.Forms.TextBox()
        Me.grb_RC2 = New System.Windows.Forms.GroupBox()
        Me.txt_RC2 = New System.Windows.Forms.TextBox()
        Me.lab_RC2_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaTemp2 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaTemp2_H = New System.Windows.Forms.Label()
        Me.txt_RCdeltaDate2 = New System.Windows.Forms.TextBox()
        Me.lab_RCdeltaDate2_H = New System.Windows.Forms.Label()
        Me.txt_RCEndTemp2 = New System.Windows.Forms.TextBox()
        Me.lab_RCEndTemp2_H = New System.Windows.Forms.Label()
        Me.txt_RCStartTemp2 = New System.Windows.Forms.TextBox()
        Me.lab_RCStartTemp2_H = New System.Windows.Forms.Label()
        Me.lab_RCEndDate2_H = New System.Windows.Forms.Label()
        Me.lab_RCStartDate2_H = New System.Windows.Forms.Label()
        Me.txt_RCStartDate2 = New System.Windows.Forms.TextBox()
        Me.txt_RCEndDate2 = New System.Windows.Forms.TextBox()
        Me.grb_RC1 = New System.Windows.Forms.GroupBox()
        Me.txt_RC1 = New System.Windows.Forms.TextBox()
        Me.txt_RCdeltaTemp1 = New System.Windows.Forms.TextBox()
        Me.txt_RCdeltaDate1 = New System.Windows.Forms.TextBox()
        Me.txt_RCEndTemp1 = New System.Windows.Forms.TextBox()
        Me.txt_RCStartTemp1 = New System.Windows.Forms.TextBox()
        Me.txt_RCEndDate1 = New System.Windows.Forms.TextBox()
        Me.txt_RCStartDate1 = New System.Windows.Forms.TextBox()
        Me.lab_RC1_H = New System.Windows.Forms.Label()
        Me.lab_RCdeltaTemp1_H = New System.Windows.Forms.Label()
        Me.lab_RCEndTemp1_H = New System.Windows.Forms.Label()
        Me.lab_RCStartTemp1_H = New System.Windows.Forms.Label()
        Me.lab_RCEndDate1_H = New System.Windows.Forms.Label()
        Me.lab_RCStartDate1_H = New System.Windows.Forms.Label()
        Me.lab_RCdeltaDate1_H = New System.Windows.Forms.Label()
        Me.GrB_State = New System.Windows.Forms.GroupBox()
        Me.lab_ECO_C = New System.Windows.Forms.Label()
        Me.lab_ECO_H = New System.Windows.Forms.Label()
        Me.lab_RUN_C = New System.Windows.Forms.Label()
        Me.lab_WARNING_C = New System.Windows.Forms.Label()
        Me.lab_RUN_H = New System.Windows.Forms.Label()
        Me.lab_ALARM_C = New System.Windows.Forms.Label()
        Me.lab_WARNING_H = New System.Windows.Forms.Label()
        Me.lab_STOP_C = New System.Windows.Forms.Label()
        Me.lab_ALARM_H = New System.Windows.Forms.Label()
        Me.lab_OFF_C = New System.Windows.Forms.Label()
        Me.lab_STOP_H = New System.Windows.Forms.Label()
        Me.pic_State = New System.Windows.Forms.PictureBox()
        Me.lab_OFF_H = New System.Windows.Forms.Label()
        Me.cmd_RightP = New System.Windows.Forms.Button()
        Me.cmd_LeftP = New System.Windows.Forms.Button()
        Me.cmd_Left = New System.Windows.Forms.Button()
        Me.cmd_Right = New System.Windows.Forms.Button()
        Me.CHK_Exp = New System.Windows.Forms.CheckBox()
        Me.cmd_Undo = New System.Windows.Forms.Button()
        Me.GrB_Init = New System.Windows.Forms.GroupBox()
        Me.dtp_SetStartTime_T = New System.Windows.Forms.DateTimePicker()
        Me.dtp_SetStartTime_D = New System.Windows.Forms.DateTimePicker()
        Me.cmd_Init = New System.Windows.Forms.Button()
        Me.cmb_Graph_Days = New System.Windows.Forms.ComboBox()
        Me.nup_Graph_Pres_Max = New System.Windows.Forms.NumericUpDown()
        Me.nup_Graph_Humi_Max = New System.Windows.Forms.NumericUpDown()
        Me.nup_Graph_Pres_Min = New System.Windows.Forms.NumericUpDown()
        Me.nup_Graph_Humi_Min = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.nup_Graph_Temp_Max = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lab_SetStartTime_H = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.nup_Graph_Temp_Min = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GrB_NowData = New System.Windows.Forms.GroupBox()
        Me.lab_State = New System.Windows.Forms.Label()
        Me.lab_State_H = New System.Windows.Forms.Label()
        Me.GrB_Select_G = New System.Windows.Forms.GroupBox()
        Me.cmd_ComBef_G = New System.Windows.Forms.Button()
        Me.cmd_ComNext_G = New System.Windows.Forms.Button()
        Me.cmd_DataBef_G = New System.Windows.Forms.Button()
        Me.cmd_DataNext_G = New System.Windows.Forms.Button()
        Me.txt_Memo = New System.Windows.Forms.TextBox()
        Me.Lab_Memo_H = New System.Windows.Forms.Label()
        Me.lab_DateTime = New System.Windows.Forms.Label()
        Me.lab_DateTime_H = New System.Windows.Forms.Label()
        Me.lab_Mlti10 = New System.Windows.Forms.Label()
        Me.lab_Mlti8 = New System.Windows.Forms.Label()
        Me.lab_Mlti9 = New System.Windows.Forms.Label()
        Me.lab_Mlti6 = New System.Windows.Forms.Label()
        Me.lab_Mlti7 = New System.Windows.Forms.Label()
        Me.lab_Mlti10_H = New System.Windows.Forms.Label()
        Me.lab_Mlti5 = New System.Windows.Forms.Label()
        Me.lab_Mlti9_H = New System.Windows.Forms.Label()
        Me.lab_Mlti8_H = New System.Windows.Forms.Label()
        Me.lab_Mlti7_H = New System.Windows.Forms.Label()
        Me.lab_Mlti6_H = New System.Windows.Forms.Label()
        Me.lab_Mlti5_H = New System.Windows.Forms.Label()
        Me.lab_Mlti4 = New System.Windows.Forms.Label()
        Me.lab_Mlti3 = New System.Windows.Forms.Label()
        Me.lab_Mlti4_H = New System.Windows.Forms.Label()
        Me.lab_Mlti3_H = New System.Windows.Forms.Label()
        Me.lab_Mlti2 = New System.Windows.Forms.Label()
        Me.lab_Mlti1 = New System.Windows.Forms.Label()
        Me.lab_Mlti2_H = New System.Windows.Forms.Label()
        Me.lab_Mlti1_H = New System.Windows.Forms.Label()
        Me.pic_Graph = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.cmd_Print = New System.Windows.Forms.Button()
        Me.cmd_Graph = New System.Windows.Forms.Button()
        Me.cmd_List = New System.Windows.Forms.Button()
        Me.GrB_List = New System.Windows.Forms.GroupBox()
        Me.GrB_Select_L = New System.Windows.Forms.GroupBox()
        Me.cmd_ComBef_L = New System.Windows.Forms.Button()
        Me.cmd_AlarmBef_L = New System.Windows.Forms.Button()
        Me.cmd_ComNext_L = New System.Windows.Forms.Button()
        Me.cmd_AlarmNext_L = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cmd_Search_L = New System.Windows.Forms.Button()
        Me.dtp_SearchDate_T = New System.Windows.Forms.DateTimePicker()
        Me.dtp_SearchDate_D = New System.Windows.Forms.DateTimePicker()
        Me.lab_EndTime_H = New System.Windows.Forms.Label()
        Me.lab_Sampling_H = New System.Windows.Forms.Label()
        Me.lab_StartTime_H = New System.Windows.Forms.Label()
        Me.lab_FileMemo_H = New System.Windows.Forms.Label()
        Me.lab_LogCnt_H = New System.Windows.Forms.Label()
        Me.txt_EndTime = New System.Windows.Forms.TextBox()
        Me.txt_Sampling = New System.Windows.Forms.TextBox()
        Me.txt_StartTime = New System.Windows.Forms.TextBox()
        Me.txt_FileMemo = New System.Windows.Forms.TextBox()
        Me.txt_LogCnt = New System.Windows.Forms.TextBox()
        Me.lab_Type_H = New System.Windows.Forms.Label()
        Me.txt_Type = New System.Windows.Forms.TextBox()
        Me.ReloadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cmd_Camera = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.GrB_Graph.SuspendLayout()
        Me.GrB_RC.SuspendLayout()
        Me.pnl_RC.SuspendLayout()
        Me.grb_RC4.SuspendLayout()
        Me.grb_RC5.SuspendLayout()
        Me.grb_RC3.SuspendLayout()
        Me.grb_RC2.SuspendLayout()
        Me.grb_RC1.SuspendLayout()
        Me.GrB_State.SuspendLayout()
        CType(Me.pic_State, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Init.SuspendLayout()
        CType(Me.nup_Graph_Pres_Max, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nup_Graph_Humi_Max, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nup_Graph_Pres_Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nup_Graph_Humi_Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nup_Graph_Temp_Max, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nup_Graph_Temp_Min, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_NowData.SuspendLayout()
        Me.GrB_Select_G.SuspendLayout()
        CType(Me.pic_Graph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_List.SuspendLayout()
        Me.GrB_Select_L.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_FILE, Me.TSM_Init, Me.TSM_Disp, Me.TSM_Help, Me.LanguageLToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1014, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSM_FILE
        '
        Me.TSM_FILE.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_FILE_Open, Me.TSM_CAMERA_Dir, Me.TSM_FILE_Memo_Save, Me.ToolStripSeparator2, Me.TSM_FILE_CSV, Me.TSM_FILE_MergeLog, Me.ToolStripSeparator1, Me.TSM_FILE_End})
        Me.TSM_FILE.Name = "TSM_FILE"
        Me.TSM_FILE.Size = New System.Drawing.Size(66, 20)
        Me.TSM_FILE.Text = "ファイル(&F)"
        '
        'TSM_FILE_Open
        '
        Me.TSM_FILE_Open.Name = "TSM_FILE_Open"
        Me.TSM_FILE_Open.Size = New System.Drawing.Size(163, 22)
        Me.TSM_FILE_Open.Text = "開く(&O)"
        '
        'TSM_CAMERA_Dir
        '
        Me.TSM_CAMERA_Dir.Name = "TSM_CAMERA_Dir"
        Me.TSM_CAMERA_Dir.Size = New System.Drawing.Size(163, 22)
        Me.TSM_CAMERA_Dir.Text = "画像フォルダの選択"
        Me.TSM_CAMERA_Dir.Visible = False
        '
        'TSM_FILE_Memo_Save
        '
        Me.TSM_FILE_Memo_Save.Enabled = False
        Me.TSM_FILE_Memo_Save.Name = "TSM_FILE_Memo_Save"
        Me.TSM_FILE_Memo_Save.Size = New System.Drawing.Size(163, 22)
        Me.TSM_FILE_Memo_Save.Text = "メモ保存(&M)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'TSM_FILE_CSV
        '
        Me.TSM_FILE_CSV.Name = "TSM_FILE_CSV"
        Me.TSM_FILE_CSV.ShowShortcutKeys = False
        Me.TSM_FILE_CSV.Size = New System.Drawing.Size(163, 22)
        Me.TSM_FILE_CSV.Text = "エクスポート(&E)"
        '
        'TSM_FILE_MergeLog
        '
        Me.TSM_FILE_MergeLog.Name = "TSM_FILE_MergeLog"
        Me.TSM_FILE_MergeLog.Size = New System.Drawing.Size(163, 22)
        Me.TSM_FILE_MergeLog.Text = "結合(&C)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'TSM_FILE_End
        '
        Me.TSM_FILE_End.Name = "TSM_FILE_End"
        Me.TSM_FILE_End.ShowShortcutKeys = False
        Me.TSM_FILE_End.Size = New System.Drawing.Size(163, 22)
        Me.TSM_FILE_End.Text = "終了(&E)"
        '
        'TSM_Init
        '
        Me.TSM_Init.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Init_Line, Me.TSM_Init_RC})
        Me.TSM_Init.Name = "TSM_Init"
        Me.TSM_Init.Size = New System.Drawing.Size(56, 20)
        Me.TSM_Init.Text = "設定(&S)"
        '
        'TSM_Init_Line
        '
        Me.TSM_Init_Line.Name = "TSM_Init_Line"
        Me.TSM_Init_Line.Size = New System.Drawing.Size(157, 22)
        Me.TSM_Init_Line.Text = "グラフ表示罫線(&L)"
        '
        'TSM_Init_RC
        '
        Me.TSM_Init_RC.Name = "TSM_Init_RC"
        Me.TSM_Init_RC.Size = New System.Drawing.Size(157, 22)
        Me.TSM_Init_RC.Text = "変化率表示(&R)"
        '
        'TSM_Disp
        '
        Me.TSM_Disp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Disp_RC, Me.TSM_Disp_ClearRC})
        Me.TSM_Disp.Name = "TSM_Disp"
        Me.TSM_Disp.Size = New System.Drawing.Size(57, 20)
        Me.TSM_Disp.Text = "表示(&D)"
        '
        'TSM_Disp_RC
        '
        Me.TSM_Disp_RC.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Disp_RC_PtnNone, Me.TSM_Disp_RC_Ptn1, Me.TSM_Disp_RC_Ptn2, Me.TSM_Disp_RC_Ptn3, Me.TSM_Disp_RC_Ptn4, Me.TSM_Disp_RC_Ptn5})
        Me.TSM_Disp_RC.Name = "TSM_Disp_RC"
        Me.TSM_Disp_RC.Size = New System.Drawing.Size(158, 22)
        Me.TSM_Disp_RC.Text = "変化率表示(&R)"
        '
        'TSM_Disp_RC_PtnNone
        '
        Me.TSM_Disp_RC_PtnNone.Name = "TSM_Disp_RC_PtnNone"
        Me.TSM_Disp_RC_PtnNone.Size = New System.Drawing.Size(142, 22)
        Me.TSM_Disp_RC_PtnNone.Text = "パターンなし(&N)"
        '
        'TSM_Disp_RC_Ptn1
        '
        Me.TSM_Disp_RC_Ptn1.Name = "TSM_Disp_RC_Ptn1"
        Me.TSM_Disp_RC_Ptn1.Size = New System.Drawing.Size(142, 22)
        Me.TSM_Disp_RC_Ptn1.Text = "パターン1(&1)"
        '
        'TSM_Disp_RC_Ptn2
        '
        Me.TSM_Disp_RC_Ptn2.Name = "TSM_Disp_RC_Ptn2"
        Me.TSM_Disp_RC_Ptn2.Size = New System.Drawing.Size(142, 22)
        Me.TSM_Disp_RC_Ptn2.Text = "パターン2(&2)"
        '
        'TSM_Disp_RC_Ptn3
        '
        Me.TSM_Disp_RC_Ptn3.Name = "TSM_Disp_RC_Ptn3"
        Me.TSM_Disp_RC_Ptn3.Size = New System.Drawing.Size(142, 22)
        Me.TSM_Disp_RC_Ptn3.Text = "パターン3(&3)"
        '
        'TSM_Disp_RC_Ptn4
        '
        Me.TSM_Disp_RC_Ptn4.Name = "TSM_Disp_RC_Ptn4"
        Me.TSM_Disp_RC_Ptn4.Size = New System.Drawing.Size(142, 22)
        Me.TSM_Disp_RC_Ptn4.Text = "パターン4(&4)"
        '
        'TSM_Disp_RC_Ptn5
        '
        Me.TSM_Disp_RC_Ptn5.Name = "TSM_Disp_RC_Ptn5"
        Me.TSM_Disp_RC_Ptn5.Size = New System.Drawing.Size(142, 22)
        Me.TSM_Disp_RC_Ptn5.Text = "パターン5(&5)"
        '
        'TSM_Disp_ClearRC
        '
        Me.TSM_Disp_ClearRC.Name = "TSM_Disp_ClearRC"
        Me.TSM_Disp_ClearRC.Size = New System.Drawing.Size(158, 22)
        Me.TSM_Disp_ClearRC.Text = "変化率非表示(&C)"
        '
        'TSM_Help
        '
        Me.TSM_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Help_Ver})
        Me.TSM_Help.Name = "TSM_Help"
        Me.TSM_Help.Size = New System.Drawing.Size(78, 20)
        Me.TSM_Help.Text = "バージョン(&V)"
        '
        'TSM_Help_Ver
        '
        Me.TSM_Help_Ver.Name = "TSM_Help_Ver"
        Me.TSM_Help_Ver.Size = New System.Drawing.Size(155, 22)
        Me.TSM_Help_Ver.Text = "バージョン情報(&A)"
        '
        'LanguageLToolStripMenuItem
        '
        Me.LanguageLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JapaneseJToolStripMenuItem, Me.EnglishEToolStripMenuItem})
        Me.LanguageLToolStripMenuItem.Name = "LanguageLToolStripMenuItem"
        Me.LanguageLToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.LanguageLToolStripMenuItem.Text = "Language(&L)"
        '
        'JapaneseJToolStripMenuItem
        '
        Me.JapaneseJToolStripMenuItem.Name = "JapaneseJToolStripMenuItem"
        Me.JapaneseJToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.JapaneseJToolStripMenuItem.Text = "Japanese(&J)"
        '
        'EnglishEToolStripMenuItem
        '
        Me.EnglishEToolStripMenuItem.Name = "EnglishEToolStripMenuItem"
        Me.EnglishEToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.EnglishEToolStripMenuItem.Text = "English(&E)"
        '
        'txt_ChbName
        '
        Me.txt_ChbName.Location = New System.Drawing.Point(364, 31)
        Me.txt_ChbName.MaxLength = 10
        Me.txt_ChbName.Name = "txt_ChbName"
        Me.txt_ChbName.ReadOnly = True
        Me.txt_ChbName.Size = New System.Drawing.Size(120, 19)
        Me.txt_ChbName.TabIndex = 2
        Me.txt_ChbName.TabStop = False
        Me.txt_ChbName.Text = "1234123456"
        '
        'lab_ChbName_H
        '
        Me.lab_ChbName_H.Location = New System.Drawing.Point(236, 31)
        Me.lab_ChbName_H.Name = "lab_ChbName_H"
        Me.lab_ChbName_H.Size = New System.Drawing.Size(125, 18)
        Me.lab_ChbName_H.TabIndex = 1
        Me.lab_ChbName_H.Text = "製造番号"
        Me.lab_ChbName_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'GrB_Graph
        '
        Me.GrB_Graph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrB_Graph.Controls.Add(Me.GrB_RC)
        Me.GrB_Graph.Controls.Add(Me.GrB_State)
        Me.GrB_Graph.Controls.Add(Me.cmd_RightP)
        Me.GrB_Graph.Controls.Add(Me.cmd_LeftP)
        Me.GrB_Graph.Controls.Add(Me.cmd_Left)
        Me.GrB_Graph.Controls.Add(Me.cmd_Right)
        Me.GrB_Graph.Controls.Add(Me.CHK_Exp)
        Me.GrB_Graph.Controls.Add(Me.cmd_Undo)
        Me.GrB_Graph.Controls.Add(Me.GrB_Init)
        Me.GrB_Graph.Controls.Add(Me.GrB_NowData)
        Me.GrB_Graph.Controls.Add(Me.pic_Graph)
        Me.GrB_Graph.Location = New System.Drawing.Point(5, 90)
        Me.GrB_Graph.Name = "GrB_Graph"
        Me.GrB_Graph.Size = New System.Drawing.Size(1006, 616)
        Me.GrB_Graph.TabIndex = 16
        Me.GrB_Graph.TabStop = False
        '
        'GrB_RC
        '
        Me.GrB_RC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrB_RC.Controls.Add(Me.cmd_RCEdit)
        Me.GrB_RC.Controls.Add(Me.cmd_RCEditClear)
        Me.GrB_RC.Controls.Add(Me.pnl_RC)
        Me.GrB_RC.Location = New System.Drawing.Point(774, 9)
        Me.GrB_RC.Name = "GrB_RC"
        Me.GrB_RC.Size = New System.Drawing.Size(227, 605)
        Me.GrB_RC.TabIndex = 9
        Me.GrB_RC.TabStop = False
        Me.GrB_RC.Text = "変化率"
        '
        'cmd_RCEdit
        '
        Me.cmd_RCEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_RCEdit.Location = New System.Drawing.Point(5, 569)
        Me.cmd_RCEdit.Name = "cmd_RCEdit"
        Me.cmd_RCEdit.Size = New System.Drawing.Size(97, 29)
        Me.cmd_RCEdit.TabIndex = 1
        Me.cmd_RCEdit.Text = "表示条件編集"
        Me.cmd_RCEdit.UseVisualStyleBackColor = True
        '
        'cmd_RCEditClear
        '
        Me.cmd_RCEditClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_RCEditClear.Location = New System.Drawing.Point(106, 569)
        Me.cmd_RCEditClear.Name = "cmd_RCEditClear"
        Me.cmd_RCEditClear.Size = New System.Drawing.Size(100, 29)
        Me.cmd_RCEditClear.TabIndex = 2
        Me.cmd_RCEditClear.Text = "パターン再読込み"
        Me.cmd_RCEditClear.UseVisualStyleBackColor = True
        '
        'pnl_RC
        '
        Me.pnl_RC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_RC.AutoScroll = True
        Me.pnl_RC.Controls.Add(Me.grb_RC4)
        Me.pnl_RC.Controls.Add(Me.grb_RC5)
        Me.pnl_RC.Controls.Add(Me.grb_RC3)
        Me.pnl_RC.Controls.Add(Me.grb_RC2)
        Me.pnl_RC.Controls.Add(Me.grb_RC1)
        Me.pnl_RC.Location = New System.Drawing.Point(2, 16)
        Me.pnl_RC.Name = "pnl_RC"
        Me.pnl_RC.Size = New System.Drawing.Size(220, 547)
        Me.pnl_RC.TabIndex = 0
        '
        'grb_RC4
        '
        Me.grb_RC4.Controls.Add(Me.txt_RC4)
        Me.grb_RC4.Controls.Add(Me.lab_RC4_H)
        Me.grb_RC4.Controls.Add(Me.txt_RCdeltaTemp4)
        Me.grb_RC4.Controls.Add(Me.lab_RCdeltaTemp4_H)
        Me.grb_RC4.Controls.Add(Me.txt_RCdeltaDate4)
        Me.grb_RC4.Controls.Add(Me.lab_RCdeltaDate4_H)
        Me.grb_RC4.Controls.Add(Me.txt_RCEndTemp4)
        Me.grb_RC4.Controls.Add(Me.lab_RCEndTemp4_H)
        Me.grb_RC4.Controls.Add(Me.txt_RCStartTemp4)
        Me.grb_RC4.Controls.Add(Me.lab_RCStartTemp4_H)
        Me.grb_RC4.Controls.Add(Me.lab_RCEndDate4_H)
        Me.grb_RC4.Controls.Add(Me.lab_RCStartDate4_H)
        Me.grb_RC4.Controls.Add(Me.txt_RCStartDate4)
        Me.grb_RC4.Controls.Add(Me.txt_RCEndDate4)
        Me.grb_RC4.Location = New System.Drawing.Point(3, 538)
        Me.grb_RC4.Name = "grb_RC4"
        Me.grb_RC4.Size = New System.Drawing.Size(195, 175)
        Me.grb_RC4.TabIndex = 5
        Me.grb_RC4.TabStop = False
        Me.grb_RC4.Text = "4"
        '
        'txt_RC4
        '
        Me.txt_RC4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RC4.Location = New System.Drawing.Point(77, 149)
        Me.txt_RC4.MaxLength = 10
        Me.txt_RC4.Name = "txt_RC4"
        Me.txt_RC4.ReadOnly = True
        Me.txt_RC4.Size = New System.Drawing.Size(100, 22)
        Me.txt_RC4.TabIndex = 13
        Me.txt_RC4.TabStop = False
        Me.txt_RC4.Text = "---"
        Me.txt_RC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RC4_H
        '
        Me.lab_RC4_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RC4_H.Location = New System.Drawing.Point(9, 149)
        Me.lab_RC4_H.Name = "lab_RC4_H"
        Me.lab_RC4_H.Size = New System.Drawing.Size(66, 20)
        Me.lab_RC4_H.TabIndex = 12
        Me.lab_RC4_H.Text = "変化率"
        Me.lab_RC4_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCdeltaTemp4
        '
        Me.txt_RCdeltaTemp4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaTemp4.Location = New System.Drawing.Point(110, 123)
        Me.txt_RCdeltaTemp4.MaxLength = 10
        Me.txt_RCdeltaTemp4.Name = "txt_RCdeltaTemp4"
        Me.txt_RCdeltaTemp4.ReadOnly = True
        Me.txt_RCdeltaTemp4.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaTemp4.TabIndex = 11
        Me.txt_RCdeltaTemp4.TabStop = False
        Me.txt_RCdeltaTemp4.Text = "---"
        Me.txt_RCdeltaTemp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaTemp4_H
        '
        Me.lab_RCdeltaTemp4_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaTemp4_H.Location = New System.Drawing.Point(4, 127)
        Me.lab_RCdeltaTemp4_H.Name = "lab_RCdeltaTemp4_H"
        Me.lab_RCdeltaTemp4_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaTemp4_H.TabIndex = 10
        Me.lab_RCdeltaTemp4_H.Text = "到達-開始(値)"
        Me.lab_RCdeltaTemp4_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCdeltaDate4
        '
        Me.txt_RCdeltaDate4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaDate4.Location = New System.Drawing.Point(110, 102)
        Me.txt_RCdeltaDate4.MaxLength = 10
        Me.txt_RCdeltaDate4.Name = "txt_RCdeltaDate4"
        Me.txt_RCdeltaDate4.ReadOnly = True
        Me.txt_RCdeltaDate4.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaDate4.TabIndex = 9
        Me.txt_RCdeltaDate4.TabStop = False
        Me.txt_RCdeltaDate4.Text = "---"
        Me.txt_RCdeltaDate4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaDate4_H
        '
        Me.lab_RCdeltaDate4_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaDate4_H.Location = New System.Drawing.Point(4, 105)
        Me.lab_RCdeltaDate4_H.Name = "lab_RCdeltaDate4_H"
        Me.lab_RCdeltaDate4_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaDate4_H.TabIndex = 8
        Me.lab_RCdeltaDate4_H.Text = "到達-開始(時間)"
        Me.lab_RCdeltaDate4_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCEndTemp4
        '
        Me.txt_RCEndTemp4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndTemp4.Location = New System.Drawing.Point(62, 79)
        Me.txt_RCEndTemp4.MaxLength = 10
        Me.txt_RCEndTemp4.Name = "txt_RCEndTemp4"
        Me.txt_RCEndTemp4.ReadOnly = True
        Me.txt_RCEndTemp4.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCEndTemp4.TabIndex = 7
        Me.txt_RCEndTemp4.TabStop = False
        Me.txt_RCEndTemp4.Text = "---"
        Me.txt_RCEndTemp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCEndTemp4_H
        '
        Me.lab_RCEndTemp4_H.Location = New System.Drawing.Point(3, 83)
        Me.lab_RCEndTemp4_H.Name = "lab_RCEndTemp4_H"
        Me.lab_RCEndTemp4_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndTemp4_H.TabIndex = 6
        Me.lab_RCEndTemp4_H.Text = "到達温度"
        Me.lab_RCEndTemp4_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCStartTemp4
        '
        Me.txt_RCStartTemp4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartTemp4.Location = New System.Drawing.Point(62, 58)
        Me.txt_RCStartTemp4.MaxLength = 10
        Me.txt_RCStartTemp4.Name = "txt_RCStartTemp4"
        Me.txt_RCStartTemp4.ReadOnly = True
        Me.txt_RCStartTemp4.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCStartTemp4.TabIndex = 5
        Me.txt_RCStartTemp4.TabStop = False
        Me.txt_RCStartTemp4.Text = "---"
        Me.txt_RCStartTemp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCStartTemp4_H
        '
        Me.lab_RCStartTemp4_H.Location = New System.Drawing.Point(3, 61)
        Me.lab_RCStartTemp4_H.Name = "lab_RCStartTemp4_H"
        Me.lab_RCStartTemp4_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartTemp4_H.TabIndex = 4
        Me.lab_RCStartTemp4_H.Text = "開始温度"
        Me.lab_RCStartTemp4_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCEndDate4_H
        '
        Me.lab_RCEndDate4_H.Location = New System.Drawing.Point(3, 39)
        Me.lab_RCEndDate4_H.Name = "lab_RCEndDate4_H"
        Me.lab_RCEndDate4_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndDate4_H.TabIndex = 2
        Me.lab_RCEndDate4_H.Text = "到達時間"
        Me.lab_RCEndDate4_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCStartDate4_H
        '
        Me.lab_RCStartDate4_H.Location = New System.Drawing.Point(3, 17)
        Me.lab_RCStartDate4_H.Name = "lab_RCStartDate4_H"
        Me.lab_RCStartDate4_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartDate4_H.TabIndex = 0
        Me.lab_RCStartDate4_H.Text = "開始時間"
        Me.lab_RCStartDate4_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCStartDate4
        '
        Me.txt_RCStartDate4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartDate4.Location = New System.Drawing.Point(62, 14)
        Me.txt_RCStartDate4.MaxLength = 10
        Me.txt_RCStartDate4.Name = "txt_RCStartDate4"
        Me.txt_RCStartDate4.ReadOnly = True
        Me.txt_RCStartDate4.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCStartDate4.TabIndex = 1
        Me.txt_RCStartDate4.TabStop = False
        Me.txt_RCStartDate4.Text = "---"
        '
        'txt_RCEndDate4
        '
        Me.txt_RCEndDate4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndDate4.Location = New System.Drawing.Point(62, 35)
        Me.txt_RCEndDate4.MaxLength = 10
        Me.txt_RCEndDate4.Name = "txt_RCEndDate4"
        Me.txt_RCEndDate4.ReadOnly = True
        Me.txt_RCEndDate4.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCEndDate4.TabIndex = 3
        Me.txt_RCEndDate4.TabStop = False
        Me.txt_RCEndDate4.Text = "---"
        '
        'grb_RC5
        '
        Me.grb_RC5.Controls.Add(Me.txt_RC5)
        Me.grb_RC5.Controls.Add(Me.lab_RC5_H)
        Me.grb_RC5.Controls.Add(Me.txt_RCdeltaTemp5)
        Me.grb_RC5.Controls.Add(Me.lab_RCdeltaTemp5_H)
        Me.grb_RC5.Controls.Add(Me.txt_RCdeltaDate5)
        Me.grb_RC5.Controls.Add(Me.lab_RCdeltaDate5_H)
        Me.grb_RC5.Controls.Add(Me.txt_RCEndTemp5)
        Me.grb_RC5.Controls.Add(Me.lab_RCEndTemp5_H)
        Me.grb_RC5.Controls.Add(Me.txt_RCStartTemp5)
        Me.grb_RC5.Controls.Add(Me.lab_RCStartTemp5_H)
        Me.grb_RC5.Controls.Add(Me.lab_RCEndDate5_H)
        Me.grb_RC5.Controls.Add(Me.txt_RCEndDate5)
        Me.grb_RC5.Controls.Add(Me.txt_RCStartDate5)
        Me.grb_RC5.Controls.Add(Me.lab_RCStartDate5_H)
        Me.grb_RC5.Location = New System.Drawing.Point(3, 717)
        Me.grb_RC5.Name = "grb_RC5"
        Me.grb_RC5.Size = New System.Drawing.Size(195, 175)
        Me.grb_RC5.TabIndex = 6
        Me.grb_RC5.TabStop = False
        Me.grb_RC5.Text = "5"
        '
        'txt_RC5
        '
        Me.txt_RC5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RC5.Location = New System.Drawing.Point(77, 149)
        Me.txt_RC5.MaxLength = 10
        Me.txt_RC5.Name = "txt_RC5"
        Me.txt_RC5.ReadOnly = True
        Me.txt_RC5.Size = New System.Drawing.Size(100, 22)
        Me.txt_RC5.TabIndex = 13
        Me.txt_RC5.TabStop = False
        Me.txt_RC5.Text = "---"
        Me.txt_RC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RC5_H
        '
        Me.lab_RC5_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RC5_H.Location = New System.Drawing.Point(9, 149)
        Me.lab_RC5_H.Name = "lab_RC5_H"
        Me.lab_RC5_H.Size = New System.Drawing.Size(66, 20)
        Me.lab_RC5_H.TabIndex = 12
        Me.lab_RC5_H.Text = "変化率"
        Me.lab_RC5_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCdeltaTemp5
        '
        Me.txt_RCdeltaTemp5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaTemp5.Location = New System.Drawing.Point(110, 123)
        Me.txt_RCdeltaTemp5.MaxLength = 10
        Me.txt_RCdeltaTemp5.Name = "txt_RCdeltaTemp5"
        Me.txt_RCdeltaTemp5.ReadOnly = True
        Me.txt_RCdeltaTemp5.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaTemp5.TabIndex = 11
        Me.txt_RCdeltaTemp5.TabStop = False
        Me.txt_RCdeltaTemp5.Text = "---"
        Me.txt_RCdeltaTemp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaTemp5_H
        '
        Me.lab_RCdeltaTemp5_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaTemp5_H.Location = New System.Drawing.Point(4, 127)
        Me.lab_RCdeltaTemp5_H.Name = "lab_RCdeltaTemp5_H"
        Me.lab_RCdeltaTemp5_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaTemp5_H.TabIndex = 10
        Me.lab_RCdeltaTemp5_H.Text = "到達-開始(値)"
        Me.lab_RCdeltaTemp5_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCdeltaDate5
        '
        Me.txt_RCdeltaDate5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaDate5.Location = New System.Drawing.Point(110, 102)
        Me.txt_RCdeltaDate5.MaxLength = 10
        Me.txt_RCdeltaDate5.Name = "txt_RCdeltaDate5"
        Me.txt_RCdeltaDate5.ReadOnly = True
        Me.txt_RCdeltaDate5.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaDate5.TabIndex = 9
        Me.txt_RCdeltaDate5.TabStop = False
        Me.txt_RCdeltaDate5.Text = "---"
        Me.txt_RCdeltaDate5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaDate5_H
        '
        Me.lab_RCdeltaDate5_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaDate5_H.Location = New System.Drawing.Point(4, 105)
        Me.lab_RCdeltaDate5_H.Name = "lab_RCdeltaDate5_H"
        Me.lab_RCdeltaDate5_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaDate5_H.TabIndex = 8
        Me.lab_RCdeltaDate5_H.Text = "到達-開始(時間)"
        Me.lab_RCdeltaDate5_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCEndTemp5
        '
        Me.txt_RCEndTemp5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndTemp5.Location = New System.Drawing.Point(62, 79)
        Me.txt_RCEndTemp5.MaxLength = 10
        Me.txt_RCEndTemp5.Name = "txt_RCEndTemp5"
        Me.txt_RCEndTemp5.ReadOnly = True
        Me.txt_RCEndTemp5.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCEndTemp5.TabIndex = 7
        Me.txt_RCEndTemp5.TabStop = False
        Me.txt_RCEndTemp5.Text = "---"
        Me.txt_RCEndTemp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCEndTemp5_H
        '
        Me.lab_RCEndTemp5_H.Location = New System.Drawing.Point(3, 83)
        Me.lab_RCEndTemp5_H.Name = "lab_RCEndTemp5_H"
        Me.lab_RCEndTemp5_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndTemp5_H.TabIndex = 6
        Me.lab_RCEndTemp5_H.Text = "到達温度"
        Me.lab_RCEndTemp5_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCStartTemp5
        '
        Me.txt_RCStartTemp5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartTemp5.Location = New System.Drawing.Point(62, 58)
        Me.txt_RCStartTemp5.MaxLength = 10
        Me.txt_RCStartTemp5.Name = "txt_RCStartTemp5"
        Me.txt_RCStartTemp5.ReadOnly = True
        Me.txt_RCStartTemp5.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCStartTemp5.TabIndex = 5
        Me.txt_RCStartTemp5.TabStop = False
        Me.txt_RCStartTemp5.Text = "---"
        Me.txt_RCStartTemp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCStartTemp5_H
        '
        Me.lab_RCStartTemp5_H.Location = New System.Drawing.Point(3, 61)
        Me.lab_RCStartTemp5_H.Name = "lab_RCStartTemp5_H"
        Me.lab_RCStartTemp5_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartTemp5_H.TabIndex = 4
        Me.lab_RCStartTemp5_H.Text = "開始温度"
        Me.lab_RCStartTemp5_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCEndDate5_H
        '
        Me.lab_RCEndDate5_H.Location = New System.Drawing.Point(3, 39)
        Me.lab_RCEndDate5_H.Name = "lab_RCEndDate5_H"
        Me.lab_RCEndDate5_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndDate5_H.TabIndex = 2
        Me.lab_RCEndDate5_H.Text = "到達時間"
        Me.lab_RCEndDate5_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCEndDate5
        '
        Me.txt_RCEndDate5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndDate5.Location = New System.Drawing.Point(62, 35)
        Me.txt_RCEndDate5.MaxLength = 10
        Me.txt_RCEndDate5.Name = "txt_RCEndDate5"
        Me.txt_RCEndDate5.ReadOnly = True
        Me.txt_RCEndDate5.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCEndDate5.TabIndex = 3
        Me.txt_RCEndDate5.TabStop = False
        Me.txt_RCEndDate5.Text = "---"
        '
        'txt_RCStartDate5
        '
        Me.txt_RCStartDate5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartDate5.Location = New System.Drawing.Point(62, 14)
        Me.txt_RCStartDate5.MaxLength = 10
        Me.txt_RCStartDate5.Name = "txt_RCStartDate5"
        Me.txt_RCStartDate5.ReadOnly = True
        Me.txt_RCStartDate5.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCStartDate5.TabIndex = 1
        Me.txt_RCStartDate5.TabStop = False
        Me.txt_RCStartDate5.Text = "---"
        '
        'lab_RCStartDate5_H
        '
        Me.lab_RCStartDate5_H.Location = New System.Drawing.Point(3, 17)
        Me.lab_RCStartDate5_H.Name = "lab_RCStartDate5_H"
        Me.lab_RCStartDate5_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartDate5_H.TabIndex = 0
        Me.lab_RCStartDate5_H.Text = "開始時間"
        Me.lab_RCStartDate5_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grb_RC3
        '
        Me.grb_RC3.Controls.Add(Me.txt_RC3)
        Me.grb_RC3.Controls.Add(Me.lab_RC3_H)
        Me.grb_RC3.Controls.Add(Me.txt_RCdeltaTemp3)
        Me.grb_RC3.Controls.Add(Me.lab_RCdeltaTemp3_H)
        Me.grb_RC3.Controls.Add(Me.txt_RCdeltaDate3)
        Me.grb_RC3.Controls.Add(Me.lab_RCdeltaDate3_H)
        Me.grb_RC3.Controls.Add(Me.txt_RCEndTemp3)
        Me.grb_RC3.Controls.Add(Me.lab_RCEndTemp3_H)
        Me.grb_RC3.Controls.Add(Me.txt_RCStartTemp3)
        Me.grb_RC3.Controls.Add(Me.lab_RCStartTemp3_H)
        Me.grb_RC3.Controls.Add(Me.lab_RCEndDate3_H)
        Me.grb_RC3.Controls.Add(Me.lab_RCStartDate3_H)
        Me.grb_RC3.Controls.Add(Me.txt_RCStartDate3)
        Me.grb_RC3.Controls.Add(Me.txt_RCEndDate3)
        Me.grb_RC3.Location = New System.Drawing.Point(4, 359)
        Me.grb_RC3.Name = "grb_RC3"
        Me.grb_RC3.Size = New System.Drawing.Size(195, 175)
        Me.grb_RC3.TabIndex = 2
        Me.grb_RC3.TabStop = False
        Me.grb_RC3.Text = "3"
        '
        'txt_RC3
        '
        Me.txt_RC3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RC3.Location = New System.Drawing.Point(77, 149)
        Me.txt_RC3.MaxLength = 10
        Me.txt_RC3.Name = "txt_RC3"
        Me.txt_RC3.ReadOnly = True
        Me.txt_RC3.Size = New System.Drawing.Size(100, 22)
        Me.txt_RC3.TabIndex = 13
        Me.txt_RC3.TabStop = False
        Me.txt_RC3.Text = "2.0 ℃/分"
        Me.txt_RC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RC3_H
        '
        Me.lab_RC3_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RC3_H.Location = New System.Drawing.Point(9, 149)
        Me.lab_RC3_H.Name = "lab_RC3_H"
        Me.lab_RC3_H.Size = New System.Drawing.Size(66, 20)
        Me.lab_RC3_H.TabIndex = 12
        Me.lab_RC3_H.Text = "変化率"
        Me.lab_RC3_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCdeltaTemp3
        '
        Me.txt_RCdeltaTemp3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaTemp3.Location = New System.Drawing.Point(110, 123)
        Me.txt_RCdeltaTemp3.MaxLength = 10
        Me.txt_RCdeltaTemp3.Name = "txt_RCdeltaTemp3"
        Me.txt_RCdeltaTemp3.ReadOnly = True
        Me.txt_RCdeltaTemp3.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaTemp3.TabIndex = 11
        Me.txt_RCdeltaTemp3.TabStop = False
        Me.txt_RCdeltaTemp3.Text = "100.0 ℃"
        Me.txt_RCdeltaTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaTemp3_H
        '
        Me.lab_RCdeltaTemp3_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaTemp3_H.Location = New System.Drawing.Point(4, 127)
        Me.lab_RCdeltaTemp3_H.Name = "lab_RCdeltaTemp3_H"
        Me.lab_RCdeltaTemp3_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaTemp3_H.TabIndex = 10
        Me.lab_RCdeltaTemp3_H.Text = "到達-開始(値)"
        Me.lab_RCdeltaTemp3_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCdeltaDate3
        '
        Me.txt_RCdeltaDate3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaDate3.Location = New System.Drawing.Point(110, 102)
        Me.txt_RCdeltaDate3.MaxLength = 10
        Me.txt_RCdeltaDate3.Name = "txt_RCdeltaDate3"
        Me.txt_RCdeltaDate3.ReadOnly = True
        Me.txt_RCdeltaDate3.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaDate3.TabIndex = 9
        Me.txt_RCdeltaDate3.TabStop = False
        Me.txt_RCdeltaDate3.Text = "40 分"
        Me.txt_RCdeltaDate3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaDate3_H
        '
        Me.lab_RCdeltaDate3_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaDate3_H.Location = New System.Drawing.Point(4, 105)
        Me.lab_RCdeltaDate3_H.Name = "lab_RCdeltaDate3_H"
        Me.lab_RCdeltaDate3_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaDate3_H.TabIndex = 8
        Me.lab_RCdeltaDate3_H.Text = "到達-開始(時間)"
        Me.lab_RCdeltaDate3_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCEndTemp3
        '
        Me.txt_RCEndTemp3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndTemp3.Location = New System.Drawing.Point(62, 79)
        Me.txt_RCEndTemp3.MaxLength = 10
        Me.txt_RCEndTemp3.Name = "txt_RCEndTemp3"
        Me.txt_RCEndTemp3.ReadOnly = True
        Me.txt_RCEndTemp3.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCEndTemp3.TabIndex = 7
        Me.txt_RCEndTemp3.TabStop = False
        Me.txt_RCEndTemp3.Text = "-26.0 ℃"
        Me.txt_RCEndTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCEndTemp3_H
        '
        Me.lab_RCEndTemp3_H.Location = New System.Drawing.Point(3, 83)
        Me.lab_RCEndTemp3_H.Name = "lab_RCEndTemp3_H"
        Me.lab_RCEndTemp3_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndTemp3_H.TabIndex = 6
        Me.lab_RCEndTemp3_H.Text = "到達温度"
        Me.lab_RCEndTemp3_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCStartTemp3
        '
        Me.txt_RCStartTemp3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartTemp3.Location = New System.Drawing.Point(62, 58)
        Me.txt_RCStartTemp3.MaxLength = 10
        Me.txt_RCStartTemp3.Name = "txt_RCStartTemp3"
        Me.txt_RCStartTemp3.ReadOnly = True
        Me.txt_RCStartTemp3.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCStartTemp3.TabIndex = 5
        Me.txt_RCStartTemp3.TabStop = False
        Me.txt_RCStartTemp3.Text = "86.0 ℃"
        Me.txt_RCStartTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCStartTemp3_H
        '
        Me.lab_RCStartTemp3_H.Location = New System.Drawing.Point(3, 61)
        Me.lab_RCStartTemp3_H.Name = "lab_RCStartTemp3_H"
        Me.lab_RCStartTemp3_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartTemp3_H.TabIndex = 4
        Me.lab_RCStartTemp3_H.Text = "開始温度"
        Me.lab_RCStartTemp3_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCEndDate3_H
        '
        Me.lab_RCEndDate3_H.Location = New System.Drawing.Point(3, 39)
        Me.lab_RCEndDate3_H.Name = "lab_RCEndDate3_H"
        Me.lab_RCEndDate3_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndDate3_H.TabIndex = 2
        Me.lab_RCEndDate3_H.Text = "到達時間"
        Me.lab_RCEndDate3_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCStartDate3_H
        '
        Me.lab_RCStartDate3_H.Location = New System.Drawing.Point(3, 17)
        Me.lab_RCStartDate3_H.Name = "lab_RCStartDate3_H"
        Me.lab_RCStartDate3_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartDate3_H.TabIndex = 0
        Me.lab_RCStartDate3_H.Text = "開始時間"
        Me.lab_RCStartDate3_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCStartDate3
        '
        Me.txt_RCStartDate3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartDate3.Location = New System.Drawing.Point(62, 14)
        Me.txt_RCStartDate3.MaxLength = 10
        Me.txt_RCStartDate3.Name = "txt_RCStartDate3"
        Me.txt_RCStartDate3.ReadOnly = True
        Me.txt_RCStartDate3.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCStartDate3.TabIndex = 1
        Me.txt_RCStartDate3.TabStop = False
        Me.txt_RCStartDate3.Text = "2011/10/07 15:08:00"
        '
        'txt_RCEndDate3
        '
        Me.txt_RCEndDate3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndDate3.Location = New System.Drawing.Point(62, 35)
        Me.txt_RCEndDate3.MaxLength = 10
        Me.txt_RCEndDate3.Name = "txt_RCEndDate3"
        Me.txt_RCEndDate3.ReadOnly = True
        Me.txt_RCEndDate3.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCEndDate3.TabIndex = 3
        Me.txt_RCEndDate3.TabStop = False
        Me.txt_RCEndDate3.Text = "2011/10/07 15:48:00"
        '
        'grb_RC2
        '
        Me.grb_RC2.Controls.Add(Me.txt_RC2)
        Me.grb_RC2.Controls.Add(Me.lab_RC2_H)
        Me.grb_RC2.Controls.Add(Me.txt_RCdeltaTemp2)
        Me.grb_RC2.Controls.Add(Me.lab_RCdeltaTemp2_H)
        Me.grb_RC2.Controls.Add(Me.txt_RCdeltaDate2)
        Me.grb_RC2.Controls.Add(Me.lab_RCdeltaDate2_H)
        Me.grb_RC2.Controls.Add(Me.txt_RCEndTemp2)
        Me.grb_RC2.Controls.Add(Me.lab_RCEndTemp2_H)
        Me.grb_RC2.Controls.Add(Me.txt_RCStartTemp2)
        Me.grb_RC2.Controls.Add(Me.lab_RCStartTemp2_H)
        Me.grb_RC2.Controls.Add(Me.lab_RCEndDate2_H)
        Me.grb_RC2.Controls.Add(Me.lab_RCStartDate2_H)
        Me.grb_RC2.Controls.Add(Me.txt_RCStartDate2)
        Me.grb_RC2.Controls.Add(Me.txt_RCEndDate2)
        Me.grb_RC2.Location = New System.Drawing.Point(4, 180)
        Me.grb_RC2.Name = "grb_RC2"
        Me.grb_RC2.Size = New System.Drawing.Size(195, 175)
        Me.grb_RC2.TabIndex = 1
        Me.grb_RC2.TabStop = False
        Me.grb_RC2.Text = "2"
        '
        'txt_RC2
        '
        Me.txt_RC2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RC2.Location = New System.Drawing.Point(77, 149)
        Me.txt_RC2.MaxLength = 10
        Me.txt_RC2.Name = "txt_RC2"
        Me.txt_RC2.ReadOnly = True
        Me.txt_RC2.Size = New System.Drawing.Size(100, 22)
        Me.txt_RC2.TabIndex = 13
        Me.txt_RC2.TabStop = False
        Me.txt_RC2.Text = "2.0 ℃/分"
        Me.txt_RC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RC2_H
        '
        Me.lab_RC2_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RC2_H.Location = New System.Drawing.Point(9, 149)
        Me.lab_RC2_H.Name = "lab_RC2_H"
        Me.lab_RC2_H.Size = New System.Drawing.Size(66, 20)
        Me.lab_RC2_H.TabIndex = 12
        Me.lab_RC2_H.Text = "変化率"
        Me.lab_RC2_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCdeltaTemp2
        '
        Me.txt_RCdeltaTemp2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaTemp2.Location = New System.Drawing.Point(110, 123)
        Me.txt_RCdeltaTemp2.MaxLength = 10
        Me.txt_RCdeltaTemp2.Name = "txt_RCdeltaTemp2"
        Me.txt_RCdeltaTemp2.ReadOnly = True
        Me.txt_RCdeltaTemp2.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaTemp2.TabIndex = 11
        Me.txt_RCdeltaTemp2.TabStop = False
        Me.txt_RCdeltaTemp2.Text = "100.0 ℃"
        Me.txt_RCdeltaTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaTemp2_H
        '
        Me.lab_RCdeltaTemp2_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaTemp2_H.Location = New System.Drawing.Point(4, 127)
        Me.lab_RCdeltaTemp2_H.Name = "lab_RCdeltaTemp2_H"
        Me.lab_RCdeltaTemp2_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaTemp2_H.TabIndex = 10
        Me.lab_RCdeltaTemp2_H.Text = "到達-開始(値)"
        Me.lab_RCdeltaTemp2_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCdeltaDate2
        '
        Me.txt_RCdeltaDate2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaDate2.Location = New System.Drawing.Point(110, 102)
        Me.txt_RCdeltaDate2.MaxLength = 10
        Me.txt_RCdeltaDate2.Name = "txt_RCdeltaDate2"
        Me.txt_RCdeltaDate2.ReadOnly = True
        Me.txt_RCdeltaDate2.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaDate2.TabIndex = 9
        Me.txt_RCdeltaDate2.TabStop = False
        Me.txt_RCdeltaDate2.Text = "40 分"
        Me.txt_RCdeltaDate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCdeltaDate2_H
        '
        Me.lab_RCdeltaDate2_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaDate2_H.Location = New System.Drawing.Point(4, 105)
        Me.lab_RCdeltaDate2_H.Name = "lab_RCdeltaDate2_H"
        Me.lab_RCdeltaDate2_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaDate2_H.TabIndex = 8
        Me.lab_RCdeltaDate2_H.Text = "到達-開始(時間)"
        Me.lab_RCdeltaDate2_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_RCEndTemp2
        '
        Me.txt_RCEndTemp2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndTemp2.Location = New System.Drawing.Point(62, 79)
        Me.txt_RCEndTemp2.MaxLength = 10
        Me.txt_RCEndTemp2.Name = "txt_RCEndTemp2"
        Me.txt_RCEndTemp2.ReadOnly = True
        Me.txt_RCEndTemp2.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCEndTemp2.TabIndex = 7
        Me.txt_RCEndTemp2.TabStop = False
        Me.txt_RCEndTemp2.Text = "86.0 ℃"
        Me.txt_RCEndTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCEndTemp2_H
        '
        Me.lab_RCEndTemp2_H.Location = New System.Drawing.Point(3, 83)
        Me.lab_RCEndTemp2_H.Name = "lab_RCEndTemp2_H"
        Me.lab_RCEndTemp2_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndTemp2_H.TabIndex = 6
        Me.lab_RCEndTemp2_H.Text = "到達温度"
        Me.lab_RCEndTemp2_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCStartTemp2
        '
        Me.txt_RCStartTemp2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartTemp2.Location = New System.Drawing.Point(62, 58)
        Me.txt_RCStartTemp2.MaxLength = 10
        Me.txt_RCStartTemp2.Name = "txt_RCStartTemp2"
        Me.txt_RCStartTemp2.ReadOnly = True
        Me.txt_RCStartTemp2.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCStartTemp2.TabIndex = 5
        Me.txt_RCStartTemp2.TabStop = False
        Me.txt_RCStartTemp2.Text = "-26.0 ℃"
        Me.txt_RCStartTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lab_RCStartTemp2_H
        '
        Me.lab_RCStartTemp2_H.Location = New System.Drawing.Point(3, 61)
        Me.lab_RCStartTemp2_H.Name = "lab_RCStartTemp2_H"
        Me.lab_RCStartTemp2_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartTemp2_H.TabIndex = 4
        Me.lab_RCStartTemp2_H.Text = "開始温度"
        Me.lab_RCStartTemp2_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCEndDate2_H
        '
        Me.lab_RCEndDate2_H.Location = New System.Drawing.Point(3, 39)
        Me.lab_RCEndDate2_H.Name = "lab_RCEndDate2_H"
        Me.lab_RCEndDate2_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndDate2_H.TabIndex = 2
        Me.lab_RCEndDate2_H.Text = "到達時間"
        Me.lab_RCEndDate2_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCStartDate2_H
        '
        Me.lab_RCStartDate2_H.Location = New System.Drawing.Point(3, 17)
        Me.lab_RCStartDate2_H.Name = "lab_RCStartDate2_H"
        Me.lab_RCStartDate2_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartDate2_H.TabIndex = 0
        Me.lab_RCStartDate2_H.Text = "開始時間"
        Me.lab_RCStartDate2_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RCStartDate2
        '
        Me.txt_RCStartDate2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartDate2.Location = New System.Drawing.Point(62, 14)
        Me.txt_RCStartDate2.MaxLength = 10
        Me.txt_RCStartDate2.Name = "txt_RCStartDate2"
        Me.txt_RCStartDate2.ReadOnly = True
        Me.txt_RCStartDate2.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCStartDate2.TabIndex = 1
        Me.txt_RCStartDate2.TabStop = False
        Me.txt_RCStartDate2.Text = "2011/10/07 13:38:00"
        '
        'txt_RCEndDate2
        '
        Me.txt_RCEndDate2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndDate2.Location = New System.Drawing.Point(62, 35)
        Me.txt_RCEndDate2.MaxLength = 10
        Me.txt_RCEndDate2.Name = "txt_RCEndDate2"
        Me.txt_RCEndDate2.ReadOnly = True
        Me.txt_RCEndDate2.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCEndDate2.TabIndex = 3
        Me.txt_RCEndDate2.TabStop = False
        Me.txt_RCEndDate2.Text = "2011/10/07 14:18:00"
        '
        'grb_RC1
        '
        Me.grb_RC1.Controls.Add(Me.txt_RC1)
        Me.grb_RC1.Controls.Add(Me.txt_RCdeltaTemp1)
        Me.grb_RC1.Controls.Add(Me.txt_RCdeltaDate1)
        Me.grb_RC1.Controls.Add(Me.txt_RCEndTemp1)
        Me.grb_RC1.Controls.Add(Me.txt_RCStartTemp1)
        Me.grb_RC1.Controls.Add(Me.txt_RCEndDate1)
        Me.grb_RC1.Controls.Add(Me.txt_RCStartDate1)
        Me.grb_RC1.Controls.Add(Me.lab_RC1_H)
        Me.grb_RC1.Controls.Add(Me.lab_RCdeltaTemp1_H)
        Me.grb_RC1.Controls.Add(Me.lab_RCEndTemp1_H)
        Me.grb_RC1.Controls.Add(Me.lab_RCStartTemp1_H)
        Me.grb_RC1.Controls.Add(Me.lab_RCEndDate1_H)
        Me.grb_RC1.Controls.Add(Me.lab_RCStartDate1_H)
        Me.grb_RC1.Controls.Add(Me.lab_RCdeltaDate1_H)
        Me.grb_RC1.Location = New System.Drawing.Point(4, 1)
        Me.grb_RC1.Name = "grb_RC1"
        Me.grb_RC1.Size = New System.Drawing.Size(195, 175)
        Me.grb_RC1.TabIndex = 0
        Me.grb_RC1.TabStop = False
        Me.grb_RC1.Text = "1"
        '
        'txt_RC1
        '
        Me.txt_RC1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RC1.Location = New System.Drawing.Point(77, 149)
        Me.txt_RC1.MaxLength = 10
        Me.txt_RC1.Name = "txt_RC1"
        Me.txt_RC1.ReadOnly = True
        Me.txt_RC1.Size = New System.Drawing.Size(100, 22)
        Me.txt_RC1.TabIndex = 13
        Me.txt_RC1.TabStop = False
        Me.txt_RC1.Text = "3.0 ℃/分"
        Me.txt_RC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_RCdeltaTemp1
        '
        Me.txt_RCdeltaTemp1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaTemp1.Location = New System.Drawing.Point(110, 123)
        Me.txt_RCdeltaTemp1.MaxLength = 10
        Me.txt_RCdeltaTemp1.Name = "txt_RCdeltaTemp1"
        Me.txt_RCdeltaTemp1.ReadOnly = True
        Me.txt_RCdeltaTemp1.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaTemp1.TabIndex = 11
        Me.txt_RCdeltaTemp1.TabStop = False
        Me.txt_RCdeltaTemp1.Text = "⊿ 1000.0 ℃"
        Me.txt_RCdeltaTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_RCdeltaDate1
        '
        Me.txt_RCdeltaDate1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCdeltaDate1.Location = New System.Drawing.Point(110, 102)
        Me.txt_RCdeltaDate1.MaxLength = 10
        Me.txt_RCdeltaDate1.Name = "txt_RCdeltaDate1"
        Me.txt_RCdeltaDate1.ReadOnly = True
        Me.txt_RCdeltaDate1.Size = New System.Drawing.Size(81, 20)
        Me.txt_RCdeltaDate1.TabIndex = 9
        Me.txt_RCdeltaDate1.TabStop = False
        Me.txt_RCdeltaDate1.Text = "20 分"
        Me.txt_RCdeltaDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_RCEndTemp1
        '
        Me.txt_RCEndTemp1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndTemp1.Location = New System.Drawing.Point(62, 79)
        Me.txt_RCEndTemp1.MaxLength = 10
        Me.txt_RCEndTemp1.Name = "txt_RCEndTemp1"
        Me.txt_RCEndTemp1.ReadOnly = True
        Me.txt_RCEndTemp1.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCEndTemp1.TabIndex = 7
        Me.txt_RCEndTemp1.TabStop = False
        Me.txt_RCEndTemp1.Text = "-40.0 ℃"
        Me.txt_RCEndTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_RCStartTemp1
        '
        Me.txt_RCStartTemp1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartTemp1.Location = New System.Drawing.Point(62, 58)
        Me.txt_RCStartTemp1.MaxLength = 10
        Me.txt_RCStartTemp1.Name = "txt_RCStartTemp1"
        Me.txt_RCStartTemp1.ReadOnly = True
        Me.txt_RCStartTemp1.Size = New System.Drawing.Size(64, 20)
        Me.txt_RCStartTemp1.TabIndex = 5
        Me.txt_RCStartTemp1.TabStop = False
        Me.txt_RCStartTemp1.Text = "20.0 ℃"
        Me.txt_RCStartTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_RCEndDate1
        '
        Me.txt_RCEndDate1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCEndDate1.Location = New System.Drawing.Point(62, 35)
        Me.txt_RCEndDate1.MaxLength = 10
        Me.txt_RCEndDate1.Name = "txt_RCEndDate1"
        Me.txt_RCEndDate1.ReadOnly = True
        Me.txt_RCEndDate1.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCEndDate1.TabIndex = 3
        Me.txt_RCEndDate1.TabStop = False
        Me.txt_RCEndDate1.Text = "2011/10/07 11:28:00"
        '
        'txt_RCStartDate1
        '
        Me.txt_RCStartDate1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_RCStartDate1.Location = New System.Drawing.Point(62, 14)
        Me.txt_RCStartDate1.MaxLength = 10
        Me.txt_RCStartDate1.Name = "txt_RCStartDate1"
        Me.txt_RCStartDate1.ReadOnly = True
        Me.txt_RCStartDate1.Size = New System.Drawing.Size(129, 20)
        Me.txt_RCStartDate1.TabIndex = 1
        Me.txt_RCStartDate1.TabStop = False
        Me.txt_RCStartDate1.Text = "2011/10/07 11:08:00"
        '
        'lab_RC1_H
        '
        Me.lab_RC1_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RC1_H.Location = New System.Drawing.Point(9, 149)
        Me.lab_RC1_H.Name = "lab_RC1_H"
        Me.lab_RC1_H.Size = New System.Drawing.Size(66, 20)
        Me.lab_RC1_H.TabIndex = 12
        Me.lab_RC1_H.Text = "変化率"
        Me.lab_RC1_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCdeltaTemp1_H
        '
        Me.lab_RCdeltaTemp1_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaTemp1_H.Location = New System.Drawing.Point(4, 127)
        Me.lab_RCdeltaTemp1_H.Name = "lab_RCdeltaTemp1_H"
        Me.lab_RCdeltaTemp1_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaTemp1_H.TabIndex = 10
        Me.lab_RCdeltaTemp1_H.Text = "到達-開始(値)"
        Me.lab_RCdeltaTemp1_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_RCEndTemp1_H
        '
        Me.lab_RCEndTemp1_H.Location = New System.Drawing.Point(3, 83)
        Me.lab_RCEndTemp1_H.Name = "lab_RCEndTemp1_H"
        Me.lab_RCEndTemp1_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndTemp1_H.TabIndex = 6
        Me.lab_RCEndTemp1_H.Text = "到達温度"
        Me.lab_RCEndTemp1_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCStartTemp1_H
        '
        Me.lab_RCStartTemp1_H.Location = New System.Drawing.Point(3, 61)
        Me.lab_RCStartTemp1_H.Name = "lab_RCStartTemp1_H"
        Me.lab_RCStartTemp1_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartTemp1_H.TabIndex = 4
        Me.lab_RCStartTemp1_H.Text = "開始温度"
        Me.lab_RCStartTemp1_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCEndDate1_H
        '
        Me.lab_RCEndDate1_H.Location = New System.Drawing.Point(3, 39)
        Me.lab_RCEndDate1_H.Name = "lab_RCEndDate1_H"
        Me.lab_RCEndDate1_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCEndDate1_H.TabIndex = 2
        Me.lab_RCEndDate1_H.Text = "到達時間"
        Me.lab_RCEndDate1_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCStartDate1_H
        '
        Me.lab_RCStartDate1_H.Location = New System.Drawing.Point(3, 17)
        Me.lab_RCStartDate1_H.Name = "lab_RCStartDate1_H"
        Me.lab_RCStartDate1_H.Size = New System.Drawing.Size(55, 12)
        Me.lab_RCStartDate1_H.TabIndex = 0
        Me.lab_RCStartDate1_H.Text = "開始時間"
        Me.lab_RCStartDate1_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RCdeltaDate1_H
        '
        Me.lab_RCdeltaDate1_H.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_RCdeltaDate1_H.Location = New System.Drawing.Point(4, 105)
        Me.lab_RCdeltaDate1_H.Name = "lab_RCdeltaDate1_H"
        Me.lab_RCdeltaDate1_H.Size = New System.Drawing.Size(100, 12)
        Me.lab_RCdeltaDate1_H.TabIndex = 8
        Me.lab_RCdeltaDate1_H.Text = "到達-開始(時間)"
        Me.lab_RCdeltaDate1_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrB_State
        '
        Me.GrB_State.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrB_State.Controls.Add(Me.lab_ECO_C)
        Me.GrB_State.Controls.Add(Me.lab_ECO_H)
        Me.GrB_State.Controls.Add(Me.lab_RUN_C)
        Me.GrB_State.Controls.Add(Me.lab_WARNING_C)
        Me.GrB_State.Controls.Add(Me.lab_RUN_H)
        Me.GrB_State.Controls.Add(Me.lab_ALARM_C)
        Me.GrB_State.Controls.Add(Me.lab_WARNING_H)
        Me.GrB_State.Controls.Add(Me.lab_STOP_C)
        Me.GrB_State.Controls.Add(Me.lab_ALARM_H)
        Me.GrB_State.Controls.Add(Me.lab_OFF_C)
        Me.GrB_State.Controls.Add(Me.lab_STOP_H)
        Me.GrB_State.Controls.Add(Me.pic_State)
        Me.GrB_State.Controls.Add(Me.lab_OFF_H)
        Me.GrB_State.Location = New System.Drawing.Point(9, 348)
        Me.GrB_State.Name = "GrB_State"
        Me.GrB_State.Size = New System.Drawing.Size(665, 68)
        Me.GrB_State.TabIndex = 0
        Me.GrB_State.TabStop = False
        Me.GrB_State.Text = "運転状態"
        '
        'lab_ECO_C
        '
        Me.lab_ECO_C.BackColor = System.Drawing.Color.Green
        Me.lab_ECO_C.Location = New System.Drawing.Point(509, 48)
        Me.lab_ECO_C.Name = "lab_ECO_C"
        Me.lab_ECO_C.Size = New System.Drawing.Size(16, 12)
        Me.lab_ECO_C.TabIndex = 11
        Me.lab_ECO_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_ECO_H
        '
        Me.lab_ECO_H.Location = New System.Drawing.Point(428, 48)
        Me.lab_ECO_H.Name = "lab_ECO_H"
        Me.lab_ECO_H.Size = New System.Drawing.Size(78, 12)
        Me.lab_ECO_H.TabIndex = 10
        Me.lab_ECO_H.Text = "省エネ運転中："
        Me.lab_ECO_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RUN_C
        '
        Me.lab_RUN_C.BackColor = System.Drawing.Color.Blue
        Me.lab_RUN_C.Location = New System.Drawing.Point(597, 48)
        Me.lab_RUN_C.Name = "lab_RUN_C"
        Me.lab_RUN_C.Size = New System.Drawing.Size(16, 12)
        Me.lab_RUN_C.TabIndex = 9
        Me.lab_RUN_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_WARNING_C
        '
        Me.lab_WARNING_C.BackColor = System.Drawing.Color.Pink
        Me.lab_WARNING_C.Location = New System.Drawing.Point(399, 48)
        Me.lab_WARNING_C.Name = "lab_WARNING_C"
        Me.lab_WARNING_C.Size = New System.Drawing.Size(16, 12)
        Me.lab_WARNING_C.TabIndex = 7
        Me.lab_WARNING_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_RUN_H
        '
        Me.lab_RUN_H.Location = New System.Drawing.Point(530, 48)
        Me.lab_RUN_H.Name = "lab_RUN_H"
        Me.lab_RUN_H.Size = New System.Drawing.Size(64, 12)
        Me.lab_RUN_H.TabIndex = 8
        Me.lab_RUN_H.Text = "運転中："
        Me.lab_RUN_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_ALARM_C
        '
        Me.lab_ALARM_C.BackColor = System.Drawing.Color.Red
        Me.lab_ALARM_C.Location = New System.Drawing.Point(287, 48)
        Me.lab_ALARM_C.Name = "lab_ALARM_C"
        Me.lab_ALARM_C.Size = New System.Drawing.Size(16, 12)
        Me.lab_ALARM_C.TabIndex = 5
        Me.lab_ALARM_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_WARNING_H
        '
        Me.lab_WARNING_H.Location = New System.Drawing.Point(318, 48)
        Me.lab_WARNING_H.Name = "lab_WARNING_H"
        Me.lab_WARNING_H.Size = New System.Drawing.Size(78, 12)
        Me.lab_WARNING_H.TabIndex = 6
        Me.lab_WARNING_H.Text = "WARNING："
        Me.lab_WARNING_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_STOP_C
        '
        Me.lab_STOP_C.BackColor = System.Drawing.Color.Yellow
        Me.lab_STOP_C.Location = New System.Drawing.Point(199, 48)
        Me.lab_STOP_C.Name = "lab_STOP_C"
        Me.lab_STOP_C.Size = New System.Drawing.Size(16, 12)
        Me.lab_STOP_C.TabIndex = 3
        Me.lab_STOP_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_ALARM_H
        '
        Me.lab_ALARM_H.Location = New System.Drawing.Point(220, 48)
        Me.lab_ALARM_H.Name = "lab_ALARM_H"
        Me.lab_ALARM_H.Size = New System.Drawing.Size(64, 12)
        Me.lab_ALARM_H.TabIndex = 4
        Me.lab_ALARM_H.Text = "ALARM："
        Me.lab_ALARM_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_OFF_C
        '
        Me.lab_OFF_C.BackColor = System.Drawing.Color.Black
        Me.lab_OFF_C.Location = New System.Drawing.Point(107, 48)
        Me.lab_OFF_C.Name = "lab_OFF_C"
        Me.lab_OFF_C.Size = New System.Drawing.Size(16, 12)
        Me.lab_OFF_C.TabIndex = 1
        Me.lab_OFF_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_STOP_H
        '
        Me.lab_STOP_H.Location = New System.Drawing.Point(132, 48)
        Me.lab_STOP_H.Name = "lab_STOP_H"
        Me.lab_STOP_H.Size = New System.Drawing.Size(64, 12)
        Me.lab_STOP_H.TabIndex = 2
        Me.lab_STOP_H.Text = "停止中："
        Me.lab_STOP_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pic_State
        '
        Me.pic_State.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pic_State.BackColor = System.Drawing.Color.White
        Me.pic_State.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_State.Location = New System.Drawing.Point(50, 19)
        Me.pic_State.Name = "pic_State"
        Me.pic_State.Size = New System.Drawing.Size(605, 20)
        Me.pic_State.TabIndex = 3
        Me.pic_State.TabStop = False
        '
        'lab_OFF_H
        '
        Me.lab_OFF_H.Location = New System.Drawing.Point(40, 48)
        Me.lab_OFF_H.Name = "lab_OFF_H"
        Me.lab_OFF_H.Size = New System.Drawing.Size(64, 12)
        Me.lab_OFF_H.TabIndex = 0
        Me.lab_OFF_H.Text = "電源(切)："
        Me.lab_OFF_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_RightP
        '
        Me.cmd_RightP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_RightP.FlatAppearance.BorderSize = 0
        Me.cmd_RightP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_RightP.Location = New System.Drawing.Point(746, 349)
        Me.cmd_RightP.Name = "cmd_RightP"
        Me.cmd_RightP.Size = New System.Drawing.Size(22, 22)
        Me.cmd_RightP.TabIndex = 4
        Me.cmd_RightP.Tag = "4"
        Me.cmd_RightP.UseVisualStyleBackColor = True
        '
        'cmd_LeftP
        '
        Me.cmd_LeftP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_LeftP.FlatAppearance.BorderSize = 0
        Me.cmd_LeftP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_LeftP.Location = New System.Drawing.Point(677, 349)
        Me.cmd_LeftP.Name = "cmd_LeftP"
        Me.cmd_LeftP.Size = New System.Drawing.Size(22, 22)
        Me.cmd_LeftP.TabIndex = 1
        Me.cmd_LeftP.Tag = "1"
        Me.cmd_LeftP.UseVisualStyleBackColor = True
        '
        'cmd_Left
        '
        Me.cmd_Left.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_Left.FlatAppearance.BorderSize = 0
        Me.cmd_Left.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Left.Location = New System.Drawing.Point(700, 349)
        Me.cmd_Left.Name = "cmd_Left"
        Me.cmd_Left.Size = New System.Drawing.Size(22, 22)
        Me.cmd_Left.TabIndex = 2
        Me.cmd_Left.Tag = "2"
        Me.cmd_Left.UseVisualStyleBackColor = True
        '
        'cmd_Right
        '
        Me.cmd_Right.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_Right.FlatAppearance.BorderSize = 0
        Me.cmd_Right.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Right.Location = New System.Drawing.Point(723, 349)
        Me.cmd_Right.Name = "cmd_Right"
        Me.cmd_Right.Size = New System.Drawing.Size(22, 22)
        Me.cmd_Right.TabIndex = 3
        Me.cmd_Right.Tag = "3"
        Me.cmd_Right.UseVisualStyleBackColor = True
        '
        'CHK_Exp
        '
        Me.CHK_Exp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CHK_Exp.Appearance = System.Windows.Forms.Appearance.Button
        Me.CHK_Exp.Location = New System.Drawing.Point(680, 374)
        Me.CHK_Exp.Name = "CHK_Exp"
        Me.CHK_Exp.Size = New System.Drawing.Size(87, 23)
        Me.CHK_Exp.TabIndex = 5
        Me.CHK_Exp.Text = "CheckBox1"
        Me.CHK_Exp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHK_Exp.UseVisualStyleBackColor = True
        '
        'cmd_Undo
        '
        Me.cmd_Undo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_Undo.Location = New System.Drawing.Point(680, 399)
        Me.cmd_Undo.Name = "cmd_Undo"
        Me.cmd_Undo.Size = New System.Drawing.Size(87, 23)
        Me.cmd_Undo.TabIndex = 6
        Me.cmd_Undo.Text = "Reset   Zoom"
        Me.cmd_Undo.UseVisualStyleBackColor = True
        '
        'GrB_Init
        '
        Me.GrB_Init.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrB_Init.Controls.Add(Me.dtp_SetStartTime_T)
        Me.GrB_Init.Controls.Add(Me.dtp_SetStartTime_D)
        Me.GrB_Init.Controls.Add(Me.cmd_Init)
        Me.GrB_Init.Controls.Add(Me.cmb_Graph_Days)
        Me.GrB_Init.Controls.Add(Me.nup_Graph_Pres_Max)
        Me.GrB_Init.Controls.Add(Me.nup_Graph_Humi_Max)
        Me.GrB_Init.Controls.Add(Me.nup_Graph_Pres_Min)
        Me.GrB_Init.Controls.Add(Me.nup_Graph_Humi_Min)
        Me.GrB_Init.Controls.Add(Me.Label30)
        Me.GrB_Init.Controls.Add(Me.nup_Graph_Temp_Max)
        Me.GrB_Init.Controls.Add(Me.Label28)
        Me.GrB_Init.Controls.Add(Me.lab_SetStartTime_H)
        Me.GrB_Init.Controls.Add(Me.Label31)
        Me.GrB_Init.Controls.Add(Me.Label29)
        Me.GrB_Init.Controls.Add(Me.nup_Graph_Temp_Min)
        Me.GrB_Init.Controls.Add(Me.Label27)
        Me.GrB_Init.Controls.Add(Me.Label26)
        Me.GrB_Init.Controls.Add(Me.Label25)
        Me.GrB_Init.Location = New System.Drawing.Point(8, 554)
        Me.GrB_Init.Name = "GrB_Init"
        Me.GrB_Init.Size = New System.Drawing.Size(758, 60)
        Me.GrB_Init.TabIndex = 8
        Me.GrB_Init.TabStop = False
        Me.GrB_Init.Text = "表示設定"
        '
        'dtp_SetStartTime_T
        '
        Me.dtp_SetStartTime_T.CustomFormat = "HH:mm"
        Me.dtp_SetStartTime_T.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_SetStartTime_T.Location = New System.Drawing.Point(601, 35)
        Me.dtp_SetStartTime_T.Name = "dtp_SetStartTime_T"
        Me.dtp_SetStartTime_T.ShowUpDown = True
        Me.dtp_SetStartTime_T.Size = New System.Drawing.Size(54, 19)
        Me.dtp_SetStartTime_T.TabIndex = 16
        '
        'dtp_SetStartTime_D
        '
        Me.dtp_SetStartTime_D.CustomFormat = "yyyy/MM/dd"
        Me.dtp_SetStartTime_D.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_SetStartTime_D.Location = New System.Drawing.Point(507, 35)
        Me.dtp_SetStartTime_D.Name = "dtp_SetStartTime_D"
        Me.dtp_SetStartTime_D.Size = New System.Drawing.Size(88, 19)
        Me.dtp_SetStartTime_D.TabIndex = 15
        '
        'cmd_Init
        '
        Me.cmd_Init.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Init.Location = New System.Drawing.Point(672, 19)
        Me.cmd_Init.Name = "cmd_Init"
        Me.cmd_Init.Size = New System.Drawing.Size(65, 29)
        Me.cmd_Init.TabIndex = 17
        Me.cmd_Init.Text = "設定"
        Me.cmd_Init.UseVisualStyleBackColor = True
        '
        'cmb_Graph_Days
        '
        Me.cmb_Graph_Days.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Graph_Days.FormattingEnabled = True
        Me.cmb_Graph_Days.Location = New System.Drawing.Point(423, 34)
        Me.cmb_Graph_Days.Name = "cmb_Graph_Days"
        Me.cmb_Graph_Days.Size = New System.Drawing.Size(74, 20)
        Me.cmb_Graph_Days.TabIndex = 13
        '
        'nup_Graph_Pres_Max
        '
        Me.nup_Graph_Pres_Max.Location = New System.Drawing.Point(360, 35)
        Me.nup_Graph_Pres_Max.Maximum = New Decimal(New Integer() {2026, 0, 0, 0})
        Me.nup_Graph_Pres_Max.Minimum = New Decimal(New Integer() {89, 0, 0, -2147483648})
        Me.nup_Graph_Pres_Max.Name = "nup_Graph_Pres_Max"
        Me.nup_Graph_Pres_Max.Size = New System.Drawing.Size(55, 19)
        Me.nup_Graph_Pres_Max.TabIndex = 11
        Me.nup_Graph_Pres_Max.Value = New Decimal(New Integer() {2026, 0, 0, 0})
        Me.nup_Graph_Pres_Max.Visible = False
        '
        'nup_Graph_Humi_Max
        '
        Me.nup_Graph_Humi_Max.Location = New System.Drawing.Point(220, 35)
        Me.nup_Graph_Humi_Max.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.nup_Graph_Humi_Max.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nup_Graph_Humi_Max.Name = "nup_Graph_Humi_Max"
        Me.nup_Graph_Humi_Max.Size = New System.Drawing.Size(55, 19)
        Me.nup_Graph_Humi_Max.TabIndex = 7
        Me.nup_Graph_Humi_Max.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nup_Graph_Humi_Max.Visible = False
        '
        'nup_Graph_Pres_Min
        '
        Me.nup_Graph_Pres_Min.Location = New System.Drawing.Point(283, 35)
        Me.nup_Graph_Pres_Min.Maximum = New Decimal(New Integer() {2016, 0, 0, 0})
        Me.nup_Graph_Pres_Min.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nup_Graph_Pres_Min.Name = "nup_Graph_Pres_Min"
        Me.nup_Graph_Pres_Min.Size = New System.Drawing.Size(55, 19)
        Me.nup_Graph_Pres_Min.TabIndex = 9
        Me.nup_Graph_Pres_Min.Value = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nup_Graph_Pres_Min.Visible = False
        '
        'nup_Graph_Humi_Min
        '
        Me.nup_Graph_Humi_Min.Location = New System.Drawing.Point(144, 35)
        Me.nup_Graph_Humi_Min.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nup_Graph_Humi_Min.Name = "nup_Graph_Humi_Min"
        Me.nup_Graph_Humi_Min.Size = New System.Drawing.Size(55, 19)
        Me.nup_Graph_Humi_Min.TabIndex = 5
        Me.nup_Graph_Humi_Min.Value = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nup_Graph_Humi_Min.Visible = False
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(340, 38)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(18, 12)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "～"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Visible = False
        '
        'nup_Graph_Temp_Max
        '
        Me.nup_Graph_Temp_Max.Location = New System.Drawing.Point(81, 35)
        Me.nup_Graph_Temp_Max.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nup_Graph_Temp_Max.Minimum = New Decimal(New Integer() {89, 0, 0, -2147483648})
        Me.nup_Graph_Temp_Max.Name = "nup_Graph_Temp_Max"
        Me.nup_Graph_Temp_Max.Size = New System.Drawing.Size(55, 19)
        Me.nup_Graph_Temp_Max.TabIndex = 3
        Me.nup_Graph_Temp_Max.Value = New Decimal(New Integer() {999, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(200, 37)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 12)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "～"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Visible = False
        '
        'lab_SetStartTime_H
        '
        Me.lab_SetStartTime_H.Location = New System.Drawing.Point(506, 19)
        Me.lab_SetStartTime_H.Name = "lab_SetStartTime_H"
        Me.lab_SetStartTime_H.Size = New System.Drawing.Size(112, 12)
        Me.lab_SetStartTime_H.TabIndex = 14
        Me.lab_SetStartTime_H.Text = "開始日時"
        Me.lab_SetStartTime_H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(421, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 12)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "範囲指定"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(281, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(122, 14)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "圧力(hPa)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Visible = False
        '
        'nup_Graph_Temp_Min
        '
        Me.nup_Graph_Temp_Min.Location = New System.Drawing.Point(6, 35)
        Me.nup_Graph_Temp_Min.Maximum = New Decimal(New Integer() {989, 0, 0, 0})
        Me.nup_Graph_Temp_Min.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.nup_Graph_Temp_Min.Name = "nup_Graph_Temp_Min"
        Me.nup_Graph_Temp_Min.Size = New System.Drawing.Size(55, 19)
        Me.nup_Graph_Temp_Min.TabIndex = 1
        Me.nup_Graph_Temp_Min.Value = New Decimal(New Integer() {989, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(145, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(122, 12)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "湿度(%rh)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(61, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "～"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(13, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(122, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "温度(℃)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrB_NowData
        '
        Me.GrB_NowData.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrB_NowData.AutoSize = True
        Me.GrB_NowData.Controls.Add(Me.cmd_Camera)
        Me.GrB_NowData.Controls.Add(Me.lab_State)
        Me.GrB_NowData.Controls.Add(Me.lab_State_H)
        Me.GrB_NowData.Controls.Add(Me.GrB_Select_G)
        Me.GrB_NowData.Controls.Add(Me.txt_Memo)
        Me.GrB_NowData.Controls.Add(Me.Lab_Memo_H)
        Me.GrB_NowData.Controls.Add(Me.lab_DateTime)
        Me.GrB_NowData.Controls.Add(Me.lab_DateTime_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti10)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti8)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti9)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti6)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti7)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti10_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti5)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti9_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti8_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti7_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti6_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti5_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti4)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti3)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti4_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti3_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti2)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti1)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti2_H)
        Me.GrB_NowData.Controls.Add(Me.lab_Mlti1_H)
        Me.GrB_NowData.Location = New System.Drawing.Point(9, 420)
        Me.GrB_NowData.Name = "GrB_NowData"
        Me.GrB_NowData.Size = New System.Drawing.Size(757, 151)
        Me.GrB_NowData.TabIndex = 7
        Me.GrB_NowData.TabStop = False
        Me.GrB_NowData.Text = "位置情報"
        '
        'lab_State
        '
        Me.lab_State.Location = New System.Drawing.Point(120, 40)
        Me.lab_State.Name = "lab_State"
        Me.lab_State.Size = New System.Drawing.Size(145, 12)
        Me.lab_State.TabIndex = 4
        Me.lab_State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_State_H
        '
        Me.lab_State_H.Location = New System.Drawing.Point(14, 40)
        Me.lab_State_H.Name = "lab_State_H"
        Me.lab_State_H.Size = New System.Drawing.Size(103, 12)
        Me.lab_State_H.TabIndex = 3
        Me.lab_State_H.Text = "運転状態 :"
        Me.lab_State_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrB_Select_G
        '
        Me.GrB_Select_G.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrB_Select_G.Controls.Add(Me.cmd_ComBef_G)
        Me.GrB_Select_G.Controls.Add(Me.cmd_ComNext_G)
        Me.GrB_Select_G.Controls.Add(Me.cmd_DataBef_G)
        Me.GrB_Select_G.Controls.Add(Me.cmd_DataNext_G)
        Me.GrB_Select_G.Location = New System.Drawing.Point(641, 9)
        Me.GrB_Select_G.Name = "GrB_Select_G"
        Me.GrB_Select_G.Size = New System.Drawing.Size(110, 114)
        Me.GrB_Select_G.TabIndex = 26
        Me.GrB_Select_G.TabStop = False
        Me.GrB_Select_G.Text = "選択"
        '
        'cmd_ComBef_G
        '
        Me.cmd_ComBef_G.Location = New System.Drawing.Point(8, 63)
        Me.cmd_ComBef_G.Name = "cmd_ComBef_G"
        Me.cmd_ComBef_G.Size = New System.Drawing.Size(95, 23)
        Me.cmd_ComBef_G.TabIndex = 2
        Me.cmd_ComBef_G.Text = "前コメント"
        Me.cmd_ComBef_G.UseVisualStyleBackColor = True
        '
        'cmd_ComNext_G
        '
        Me.cmd_ComNext_G.Location = New System.Drawing.Point(8, 87)
        Me.cmd_ComNext_G.Name = "cmd_ComNext_G"
        Me.cmd_ComNext_G.Size = New System.Drawing.Size(95, 23)
        Me.cmd_ComNext_G.TabIndex = 3
        Me.cmd_ComNext_G.Text = "次コメント"
        Me.cmd_ComNext_G.UseVisualStyleBackColor = True
        '
        'cmd_DataBef_G
        '
        Me.cmd_DataBef_G.Location = New System.Drawing.Point(8, 15)
        Me.cmd_DataBef_G.Name = "cmd_DataBef_G"
        Me.cmd_DataBef_G.Size = New System.Drawing.Size(95, 23)
        Me.cmd_DataBef_G.TabIndex = 0
        Me.cmd_DataBef_G.Text = "前データ"
        Me.cmd_DataBef_G.UseVisualStyleBackColor = True
        '
        'cmd_DataNext_G
        '
        Me.cmd_DataNext_G.Location = New System.Drawing.Point(8, 39)
        Me.cmd_DataNext_G.Name = "cmd_DataNext_G"
        Me.cmd_DataNext_G.Size = New System.Drawing.Size(95, 23)
        Me.cmd_DataNext_G.TabIndex = 1
        Me.cmd_DataNext_G.Text = "次データ"
        Me.cmd_DataNext_G.UseVisualStyleBackColor = True
        '
        'txt_Memo
        '
        Me.txt_Memo.Location = New System.Drawing.Point(309, 22)
        Me.txt_Memo.Multiline = True
        Me.txt_Memo.Name = "txt_Memo"
        Me.txt_Memo.Size = New System.Drawing.Size(313, 30)
        Me.txt_Memo.TabIndex = 5
        '
        'Lab_Memo_H
        '
        Me.Lab_Memo_H.Location = New System.Drawing.Point(239, 23)
        Me.Lab_Memo_H.Name = "Lab_Memo_H"
        Me.Lab_Memo_H.Size = New System.Drawing.Size(64, 11)
        Me.Lab_Memo_H.TabIndex = 2
        Me.Lab_Memo_H.Text = "メモ"
        Me.Lab_Memo_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_DateTime
        '
        Me.lab_DateTime.Location = New System.Drawing.Point(120, 23)
        Me.lab_DateTime.Name = "lab_DateTime"
        Me.lab_DateTime.Size = New System.Drawing.Size(145, 14)
        Me.lab_DateTime.TabIndex = 1
        Me.lab_DateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_DateTime_H
        '
        Me.lab_DateTime_H.Location = New System.Drawing.Point(14, 23)
        Me.lab_DateTime_H.Name = "lab_DateTime_H"
        Me.lab_DateTime_H.Size = New System.Drawing.Size(103, 12)
        Me.lab_DateTime_H.TabIndex = 0
        Me.lab_DateTime_H.Text = "日時"
        Me.lab_DateTime_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti10
        '
        Me.lab_Mlti10.AutoSize = True
        Me.lab_Mlti10.Location = New System.Drawing.Point(264, 105)
        Me.lab_Mlti10.Name = "lab_Mlti10"
        Me.lab_Mlti10.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti10.TabIndex = 25
        Me.lab_Mlti10.Text = "-#,##0.0"
        Me.lab_Mlti10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti8
        '
        Me.lab_Mlti8.AutoSize = True
        Me.lab_Mlti8.Location = New System.Drawing.Point(582, 85)
        Me.lab_Mlti8.Name = "lab_Mlti8"
        Me.lab_Mlti8.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti8.TabIndex = 21
        Me.lab_Mlti8.Text = "-#,##0.0"
        Me.lab_Mlti8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti9
        '
        Me.lab_Mlti9.AutoSize = True
        Me.lab_Mlti9.Location = New System.Drawing.Point(105, 105)
        Me.lab_Mlti9.Name = "lab_Mlti9"
        Me.lab_Mlti9.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti9.TabIndex = 23
        Me.lab_Mlti9.Text = "-#,##0.0"
        Me.lab_Mlti9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti6
        '
        Me.lab_Mlti6.AutoSize = True
        Me.lab_Mlti6.Location = New System.Drawing.Point(264, 85)
        Me.lab_Mlti6.Name = "lab_Mlti6"
        Me.lab_Mlti6.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti6.TabIndex = 17
        Me.lab_Mlti6.Text = "-#,##0.0"
        Me.lab_Mlti6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti7
        '
        Me.lab_Mlti7.AutoSize = True
        Me.lab_Mlti7.Location = New System.Drawing.Point(423, 85)
        Me.lab_Mlti7.Name = "lab_Mlti7"
        Me.lab_Mlti7.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti7.TabIndex = 19
        Me.lab_Mlti7.Text = "-#,##0.0"
        Me.lab_Mlti7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti10_H
        '
        Me.lab_Mlti10_H.Location = New System.Drawing.Point(164, 105)
        Me.lab_Mlti10_H.Name = "lab_Mlti10_H"
        Me.lab_Mlti10_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti10_H.TabIndex = 24
        Me.lab_Mlti10_H.Text = "汎用項目１０"
        Me.lab_Mlti10_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti5
        '
        Me.lab_Mlti5.AutoSize = True
        Me.lab_Mlti5.Location = New System.Drawing.Point(105, 85)
        Me.lab_Mlti5.Name = "lab_Mlti5"
        Me.lab_Mlti5.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti5.TabIndex = 15
        Me.lab_Mlti5.Text = "-#,##0.0"
        Me.lab_Mlti5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti9_H
        '
        Me.lab_Mlti9_H.Location = New System.Drawing.Point(5, 105)
        Me.lab_Mlti9_H.Name = "lab_Mlti9_H"
        Me.lab_Mlti9_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti9_H.TabIndex = 22
        Me.lab_Mlti9_H.Text = "汎用項目９"
        Me.lab_Mlti9_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti8_H
        '
        Me.lab_Mlti8_H.Location = New System.Drawing.Point(482, 85)
        Me.lab_Mlti8_H.Name = "lab_Mlti8_H"
        Me.lab_Mlti8_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti8_H.TabIndex = 20
        Me.lab_Mlti8_H.Text = "汎用項目８"
        Me.lab_Mlti8_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti7_H
        '
        Me.lab_Mlti7_H.Location = New System.Drawing.Point(323, 85)
        Me.lab_Mlti7_H.Name = "lab_Mlti7_H"
        Me.lab_Mlti7_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti7_H.TabIndex = 18
        Me.lab_Mlti7_H.Text = "汎用項目７"
        Me.lab_Mlti7_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti6_H
        '
        Me.lab_Mlti6_H.Location = New System.Drawing.Point(164, 85)
        Me.lab_Mlti6_H.Name = "lab_Mlti6_H"
        Me.lab_Mlti6_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti6_H.TabIndex = 16
        Me.lab_Mlti6_H.Text = "汎用項目６"
        Me.lab_Mlti6_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti5_H
        '
        Me.lab_Mlti5_H.Location = New System.Drawing.Point(5, 85)
        Me.lab_Mlti5_H.Name = "lab_Mlti5_H"
        Me.lab_Mlti5_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti5_H.TabIndex = 14
        Me.lab_Mlti5_H.Text = "汎用項目５"
        Me.lab_Mlti5_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti4
        '
        Me.lab_Mlti4.AutoSize = True
        Me.lab_Mlti4.Location = New System.Drawing.Point(582, 65)
        Me.lab_Mlti4.Name = "lab_Mlti4"
        Me.lab_Mlti4.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti4.TabIndex = 13
        Me.lab_Mlti4.Text = "-#,##0.0"
        Me.lab_Mlti4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti3
        '
        Me.lab_Mlti3.AutoSize = True
        Me.lab_Mlti3.Location = New System.Drawing.Point(423, 65)
        Me.lab_Mlti3.Name = "lab_Mlti3"
        Me.lab_Mlti3.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti3.TabIndex = 11
        Me.lab_Mlti3.Text = "-#,##0.0"
        Me.lab_Mlti3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti4_H
        '
        Me.lab_Mlti4_H.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_Mlti4_H.Location = New System.Drawing.Point(482, 65)
        Me.lab_Mlti4_H.Name = "lab_Mlti4_H"
        Me.lab_Mlti4_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti4_H.TabIndex = 12
        Me.lab_Mlti4_H.Text = "汎用項目４"
        Me.lab_Mlti4_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti3_H
        '
        Me.lab_Mlti3_H.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lab_Mlti3_H.Location = New System.Drawing.Point(323, 65)
        Me.lab_Mlti3_H.Name = "lab_Mlti3_H"
        Me.lab_Mlti3_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti3_H.TabIndex = 10
        Me.lab_Mlti3_H.Text = "汎用項目３"
        Me.lab_Mlti3_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti2
        '
        Me.lab_Mlti2.AutoSize = True
        Me.lab_Mlti2.Location = New System.Drawing.Point(264, 65)
        Me.lab_Mlti2.Name = "lab_Mlti2"
        Me.lab_Mlti2.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti2.TabIndex = 9
        Me.lab_Mlti2.Text = "-#,##0.0"
        Me.lab_Mlti2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti1
        '
        Me.lab_Mlti1.AutoSize = True
        Me.lab_Mlti1.Location = New System.Drawing.Point(105, 65)
        Me.lab_Mlti1.Name = "lab_Mlti1"
        Me.lab_Mlti1.Size = New System.Drawing.Size(45, 12)
        Me.lab_Mlti1.TabIndex = 7
        Me.lab_Mlti1.Text = "-#,##0.0"
        Me.lab_Mlti1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti2_H
        '
        Me.lab_Mlti2_H.Location = New System.Drawing.Point(164, 65)
        Me.lab_Mlti2_H.Name = "lab_Mlti2_H"
        Me.lab_Mlti2_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti2_H.TabIndex = 8
        Me.lab_Mlti2_H.Text = "汎用項目２"
        Me.lab_Mlti2_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Mlti1_H
        '
        Me.lab_Mlti1_H.Location = New System.Drawing.Point(5, 65)
        Me.lab_Mlti1_H.Name = "lab_Mlti1_H"
        Me.lab_Mlti1_H.Size = New System.Drawing.Size(98, 12)
        Me.lab_Mlti1_H.TabIndex = 6
        Me.lab_Mlti1_H.Text = "汎用項目１"
        Me.lab_Mlti1_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pic_Graph
        '
        Me.pic_Graph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pic_Graph.BackColor = System.Drawing.Color.White
        Me.pic_Graph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_Graph.Location = New System.Drawing.Point(9, 9)
        Me.pic_Graph.Name = "pic_Graph"
        Me.pic_Graph.Size = New System.Drawing.Size(967, 335)
        Me.pic_Graph.TabIndex = 0
        Me.pic_Graph.TabStop = False
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmd_Print
        '
        Me.cmd_Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Print.FlatAppearance.BorderSize = 0
        Me.cmd_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Print.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd_Print.Location = New System.Drawing.Point(753, 26)
        Me.cmd_Print.Name = "cmd_Print"
        Me.cmd_Print.Size = New System.Drawing.Size(79, 26)
        Me.cmd_Print.TabIndex = 11
        Me.cmd_Print.Text = "印字"
        Me.cmd_Print.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Print.UseVisualStyleBackColor = True
        '
        'cmd_Graph
        '
        Me.cmd_Graph.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Graph.FlatAppearance.BorderSize = 0
        Me.cmd_Graph.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Graph.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd_Graph.Location = New System.Drawing.Point(923, 26)
        Me.cmd_Graph.Name = "cmd_Graph"
        Me.cmd_Graph.Size = New System.Drawing.Size(79, 26)
        Me.cmd_Graph.TabIndex = 13
        Me.cmd_Graph.Text = "グラフ"
        Me.cmd_Graph.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Graph.UseVisualStyleBackColor = True
        '
        'cmd_List
        '
        Me.cmd_List.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_List.FlatAppearance.BorderSize = 0
        Me.cmd_List.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_List.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd_List.Location = New System.Drawing.Point(838, 26)
        Me.cmd_List.Name = "cmd_List"
        Me.cmd_List.Size = New System.Drawing.Size(79, 26)
        Me.cmd_List.TabIndex = 12
        Me.cmd_List.Text = "リスト"
        Me.cmd_List.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_List.UseVisualStyleBackColor = True
        '
        'GrB_List
        '
        Me.GrB_List.Controls.Add(Me.GrB_Select_L)
        Me.GrB_List.Controls.Add(Me.DataGridView1)
        Me.GrB_List.Controls.Add(Me.cmd_Search_L)
        Me.GrB_List.Controls.Add(Me.dtp_SearchDate_T)
        Me.GrB_List.Controls.Add(Me.dtp_SearchDate_D)
        Me.GrB_List.Location = New System.Drawing.Point(5, 90)
        Me.GrB_List.Name = "GrB_List"
        Me.GrB_List.Size = New System.Drawing.Size(778, 616)
        Me.GrB_List.TabIndex = 17
        Me.GrB_List.TabStop = False
        '
        'GrB_Select_L
        '
        Me.GrB_Select_L.Controls.Add(Me.cmd_ComBef_L)
        Me.GrB_Select_L.Controls.Add(Me.cmd_AlarmBef_L)
        Me.GrB_Select_L.Controls.Add(Me.cmd_ComNext_L)
        Me.GrB_Select_L.Controls.Add(Me.cmd_AlarmNext_L)
        Me.GrB_Select_L.Location = New System.Drawing.Point(356, 13)
        Me.GrB_Select_L.Name = "GrB_Select_L"
        Me.GrB_Select_L.Size = New System.Drawing.Size(415, 48)
        Me.GrB_Select_L.TabIndex = 3
        Me.GrB_Select_L.TabStop = False
        Me.GrB_Select_L.Text = "選択"
        '
        'cmd_ComBef_L
        '
        Me.cmd_ComBef_L.Location = New System.Drawing.Point(213, 17)
        Me.cmd_ComBef_L.Name = "cmd_ComBef_L"
        Me.cmd_ComBef_L.Size = New System.Drawing.Size(95, 23)
        Me.cmd_ComBef_L.TabIndex = 2
        Me.cmd_ComBef_L.Text = "前コメント"
        Me.cmd_ComBef_L.UseVisualStyleBackColor = True
        '
        'cmd_AlarmBef_L
        '
        Me.cmd_AlarmBef_L.Location = New System.Drawing.Point(12, 17)
        Me.cmd_AlarmBef_L.Name = "cmd_AlarmBef_L"
        Me.cmd_AlarmBef_L.Size = New System.Drawing.Size(95, 23)
        Me.cmd_AlarmBef_L.TabIndex = 0
        Me.cmd_AlarmBef_L.Text = "前ALARM"
        Me.cmd_AlarmBef_L.UseVisualStyleBackColor = True
        '
        'cmd_ComNext_L
        '
        Me.cmd_ComNext_L.Location = New System.Drawing.Point(314, 17)
        Me.cmd_ComNext_L.Name = "cmd_ComNext_L"
        Me.cmd_ComNext_L.Size = New System.Drawing.Size(95, 23)
        Me.cmd_ComNext_L.TabIndex = 3
        Me.cmd_ComNext_L.Text = "次コメント"
        Me.cmd_ComNext_L.UseVisualStyleBackColor = True
        '
        'cmd_AlarmNext_L
        '
        Me.cmd_AlarmNext_L.Location = New System.Drawing.Point(113, 17)
        Me.cmd_AlarmNext_L.Name = "cmd_AlarmNext_L"
        Me.cmd_AlarmNext_L.Size = New System.Drawing.Size(95, 23)
        Me.cmd_AlarmNext_L.TabIndex = 1
        Me.cmd_AlarmNext_L.Text = "次ALARM"
        Me.cmd_AlarmNext_L.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(5, 68)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(768, 543)
        Me.DataGridView1.StandardTab = True
        Me.DataGridView1.TabIndex = 4
        '
        'cmd_Search_L
        '
        Me.cmd_Search_L.Location = New System.Drawing.Point(178, 30)
        Me.cmd_Search_L.Name = "cmd_Search_L"
        Me.cmd_Search_L.Size = New System.Drawing.Size(95, 23)
        Me.cmd_Search_L.TabIndex = 2
        Me.cmd_Search_L.Text = "日時検索"
        Me.cmd_Search_L.UseVisualStyleBackColor = True
        '
        'dtp_SearchDate_T
        '
        Me.dtp_SearchDate_T.CustomFormat = "HH:mm:ss"
        Me.dtp_SearchDate_T.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_SearchDate_T.Location = New System.Drawing.Point(103, 31)
        Me.dtp_SearchDate_T.Name = "dtp_SearchDate_T"
        Me.dtp_SearchDate_T.ShowUpDown = True
        Me.dtp_SearchDate_T.Size = New System.Drawing.Size(69, 19)
        Me.dtp_SearchDate_T.TabIndex = 1
        '
        'dtp_SearchDate_D
        '
        Me.dtp_SearchDate_D.CustomFormat = "yyyy/MM/dd"
        Me.dtp_SearchDate_D.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_SearchDate_D.Location = New System.Drawing.Point(8, 31)
        Me.dtp_SearchDate_D.Name = "dtp_SearchDate_D"
        Me.dtp_SearchDate_D.Size = New System.Drawing.Size(88, 19)
        Me.dtp_SearchDate_D.TabIndex = 0
        '
        'lab_EndTime_H
        '
        Me.lab_EndTime_H.Location = New System.Drawing.Point(238, 54)
        Me.lab_EndTime_H.Name = "lab_EndTime_H"
        Me.lab_EndTime_H.Size = New System.Drawing.Size(122, 18)
        Me.lab_EndTime_H.TabIndex = 7
        Me.lab_EndTime_H.Text = "終端レコード時間"
        Me.lab_EndTime_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_Sampling_H
        '
        Me.lab_Sampling_H.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_Sampling_H.Location = New System.Drawing.Point(789, 54)
        Me.lab_Sampling_H.Name = "lab_Sampling_H"
        Me.lab_Sampling_H.Size = New System.Drawing.Size(126, 18)
        Me.lab_Sampling_H.TabIndex = 3
        Me.lab_Sampling_H.Text = "サンプリング周期"
        Me.lab_Sampling_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_StartTime_H
        '
        Me.lab_StartTime_H.Location = New System.Drawing.Point(0, 54)
        Me.lab_StartTime_H.Name = "lab_StartTime_H"
        Me.lab_StartTime_H.Size = New System.Drawing.Size(106, 18)
        Me.lab_StartTime_H.TabIndex = 5
        Me.lab_StartTime_H.Text = "先頭レコード時間"
        Me.lab_StartTime_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_FileMemo_H
        '
        Me.lab_FileMemo_H.Location = New System.Drawing.Point(-2, 76)
        Me.lab_FileMemo_H.Name = "lab_FileMemo_H"
        Me.lab_FileMemo_H.Size = New System.Drawing.Size(106, 18)
        Me.lab_FileMemo_H.TabIndex = 9
        Me.lab_FileMemo_H.Text = "コメント"
        Me.lab_FileMemo_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_LogCnt_H
        '
        Me.lab_LogCnt_H.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_LogCnt_H.Location = New System.Drawing.Point(791, 75)
        Me.lab_LogCnt_H.Name = "lab_LogCnt_H"
        Me.lab_LogCnt_H.Size = New System.Drawing.Size(126, 18)
        Me.lab_LogCnt_H.TabIndex = 14
        Me.lab_LogCnt_H.Text = "ログ件数"
        Me.lab_LogCnt_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_EndTime
        '
        Me.txt_EndTime.Location = New System.Drawing.Point(364, 54)
        Me.txt_EndTime.MaxLength = 10
        Me.txt_EndTime.Name = "txt_EndTime"
        Me.txt_EndTime.ReadOnly = True
        Me.txt_EndTime.Size = New System.Drawing.Size(120, 19)
        Me.txt_EndTime.TabIndex = 8
        Me.txt_EndTime.TabStop = False
        Me.txt_EndTime.Text = "2011/08/30 15:45:00"
        '
        'txt_Sampling
        '
        Me.txt_Sampling.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Sampling.Location = New System.Drawing.Point(919, 54)
        Me.txt_Sampling.MaxLength = 10
        Me.txt_Sampling.Name = "txt_Sampling"
        Me.txt_Sampling.ReadOnly = True
        Me.txt_Sampling.Size = New System.Drawing.Size(73, 19)
        Me.txt_Sampling.TabIndex = 4
        Me.txt_Sampling.TabStop = False
        Me.txt_Sampling.Text = "60"
        '
        'txt_StartTime
        '
        Me.txt_StartTime.Location = New System.Drawing.Point(110, 53)
        Me.txt_StartTime.MaxLength = 10
        Me.txt_StartTime.Name = "txt_StartTime"
        Me.txt_StartTime.ReadOnly = True
        Me.txt_StartTime.Size = New System.Drawing.Size(120, 19)
        Me.txt_StartTime.TabIndex = 6
        Me.txt_StartTime.TabStop = False
        Me.txt_StartTime.Text = "2011/08/30 15:45:00"
        '
        'txt_FileMemo
        '
        Me.txt_FileMemo.BackColor = System.Drawing.SystemColors.Window
        Me.txt_FileMemo.Location = New System.Drawing.Point(110, 75)
        Me.txt_FileMemo.MaxLength = 63
        Me.txt_FileMemo.Name = "txt_FileMemo"
        Me.txt_FileMemo.ReadOnly = True
        Me.txt_FileMemo.Size = New System.Drawing.Size(447, 19)
        Me.txt_FileMemo.TabIndex = 10
        '
        'txt_LogCnt
        '
        Me.txt_LogCnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_LogCnt.Location = New System.Drawing.Point(919, 75)
        Me.txt_LogCnt.MaxLength = 10
        Me.txt_LogCnt.Name = "txt_LogCnt"
        Me.txt_LogCnt.ReadOnly = True
        Me.txt_LogCnt.Size = New System.Drawing.Size(73, 19)
        Me.txt_LogCnt.TabIndex = 15
        Me.txt_LogCnt.TabStop = False
        Me.txt_LogCnt.Text = "100000"
        '
        'lab_Type_H
        '
        Me.lab_Type_H.Location = New System.Drawing.Point(0, 31)
        Me.lab_Type_H.Name = "lab_Type_H"
        Me.lab_Type_H.Size = New System.Drawing.Size(106, 18)
        Me.lab_Type_H.TabIndex = 18
        Me.lab_Type_H.Text = "装置型式"
        Me.lab_Type_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_Type
        '
        Me.txt_Type.Location = New System.Drawing.Point(110, 31)
        Me.txt_Type.MaxLength = 10
        Me.txt_Type.Name = "txt_Type"
        Me.txt_Type.ReadOnly = True
        Me.txt_Type.Size = New System.Drawing.Size(120, 19)
        Me.txt_Type.TabIndex = 19
        Me.txt_Type.TabStop = False
        Me.txt_Type.Text = "1234123456"
        '
        'ReloadTimer
        '
        Me.ReloadTimer.Interval = 10
        '
        'cmd_Camera
        '
        Me.cmd_Camera.Enabled = False
        Me.cmd_Camera.Location = New System.Drawing.Point(532, 110)
        Me.cmd_Camera.Name = "cmd_Camera"
        Me.cmd_Camera.Size = New System.Drawing.Size(95, 23)
        Me.cmd_Camera.TabIndex = 27
        Me.cmd_Camera.Text = "カメラ画像"
        Me.cmd_Camera.UseVisualStyleBackColor = True
        Me.cmd_Camera.Visible = False
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1014, 708)
        Me.Controls.Add(Me.lab_Type_H)
        Me.Controls.Add(Me.txt_Type)
        Me.Controls.Add(Me.lab_EndTime_H)
        Me.Controls.Add(Me.lab_Sampling_H)
        Me.Controls.Add(Me.lab_StartTime_H)
        Me.Controls.Add(Me.lab_FileMemo_H)
        Me.Controls.Add(Me.lab_LogCnt_H)
        Me.Controls.Add(Me.txt_EndTime)
        Me.Controls.Add(Me.txt_Sampling)
        Me.Controls.Add(Me.txt_StartTime)
        Me.Controls.Add(Me.txt_FileMemo)
        Me.Controls.Add(Me.txt_LogCnt)
        Me.Controls.Add(Me.cmd_Graph)
        Me.Controls.Add(Me.cmd_List)
        Me.Controls.Add(Me.cmd_Print)
        Me.Controls.Add(Me.lab_ChbName_H)
        Me.Controls.Add(Me.txt_ChbName)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GrB_Graph)
        Me.Controls.Add(Me.GrB_List)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ERC-Pro(過去データ表示）"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GrB_Graph.ResumeLayout(False)
        Me.GrB_Graph.PerformLayout()
        Me.GrB_RC.ResumeLayout(False)
        Me.pnl_RC.ResumeLayout(False)
        Me.grb_RC4.ResumeLayout(False)
        Me.grb_RC4.PerformLayout()
        Me.grb_RC5.ResumeLayout(False)
        Me.grb_RC5.PerformLayout()
        Me.grb_RC3.ResumeLayout(False)
        Me.grb_RC3.PerformLayout()
        Me.grb_RC2.ResumeLayout(False)
        Me.grb_RC2.PerformLayout()
        Me.grb_RC1.ResumeLayout(False)
        Me.grb_RC1.PerformLayout()
        Me.GrB_State.ResumeLayout(False)
        CType(Me.pic_State, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Init.ResumeLayout(False)
        CType(Me.nup_Graph_Pres_Max, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nup_Graph_Humi_Max, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nup_Graph_Pres_Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nup_Graph_Humi_Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nup_Graph_Temp_Max, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nup_Graph_Temp_Min, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_NowData.ResumeLayout(False)
        Me.GrB_NowData.PerformLayout()
        Me.GrB_Select_G.ResumeLayout(False)
        CType(Me.pic_Graph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_List.ResumeLayout(False)
        Me.GrB_Select_L.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
