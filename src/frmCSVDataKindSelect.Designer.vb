<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCSVDataKindSelect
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
        Me.lbl_No1 = New System.Windows.Forms.Label()
        Me.cbx_DataKind1 = New System.Windows.Forms.ComboBox()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.cbx_DataKind2 = New System.Windows.Forms.ComboBox()
        Me.lbl_No2 = New System.Windows.Forms.Label()
        Me.cbx_DataKind3 = New System.Windows.Forms.ComboBox()
        Me.lbl_No3 = New System.Windows.Forms.Label()
        Me.cbx_DataKind4 = New System.Windows.Forms.ComboBox()
        Me.lbl_No4 = New System.Windows.Forms.Label()
        Me.cbx_DataKind5 = New System.Windows.Forms.ComboBox()
        Me.lbl_No5 = New System.Windows.Forms.Label()
        Me.cbx_DataKind6 = New System.Windows.Forms.ComboBox()
        Me.lbl_No6 = New System.Windows.Forms.Label()
        Me.cbx_DataKind7 = New System.Windows.Forms.ComboBox()
        Me.lbl_No7 = New System.Windows.Forms.Label()
        Me.cbx_DataKind8 = New System.Windows.Forms.ComboBox()
        Me.lbl_No8 = New System.Windows.Forms.Label()
        Me.cbx_DataKind9 = New System.Windows.Forms.ComboBox()
        Me.lbl_No9 = New System.Windows.Forms.Label()
        Me.cbx_DataKind10 = New System.Windows.Forms.ComboBox()
        Me.lbl_No10 = New System.Windows.Forms.Label()
        Me.cbx_DataKind11 = New System.Windows.Forms.ComboBox()
        Me.lbl_No11 = New System.Windows.Forms.Label()
        Me.cbx_DataKind12 = New System.Windows.Forms.ComboBox()
        Me.lbl_No12 = New System.Windows.Forms.Label()
        Me.cbx_DataKind16 = New System.Windows.Forms.ComboBox()
        Me.lbl_No16 = New System.Windows.Forms.Label()
        Me.cbx_DataKind15 = New System.Windows.Forms.ComboBox()
        Me.lbl_No15 = New System.Windows.Forms.Label()
        Me.cbx_DataKind14 = New System.Windows.Forms.ComboBox()
        Me.lbl_No14 = New System.Windows.Forms.Label()
        Me.cbx_DataKind13 = New System.Windows.Forms.ComboBox()
        Me.lbl_No13 = New System.Windows.Forms.Label()
        Me.gbx_ListName1 = New System.Windows.Forms.GroupBox()
        Me.gbx_DataKind1 = New System.Windows.Forms.GroupBox()
        Me.gbx_1to8 = New System.Windows.Forms.GroupBox()
        Me.gbx_ListName2 = New System.Windows.Forms.GroupBox()
        Me.gbx_DataKind2 = New System.Windows.Forms.GroupBox()
        Me.gbx_9to16 = New System.Windows.Forms.GroupBox()
        Me.lbl_Directions = New System.Windows.Forms.Label()
        Me.gbx_OKCancel = New System.Windows.Forms.GroupBox()
        Me.lbl_ListName1 = New System.Windows.Forms.Label()
        Me.lbl_ListName2 = New System.Windows.Forms.Label()
        Me.lbl_ListName3 = New System.Windows.Forms.Label()
        Me.lbl_ListName4 = New System.Windows.Forms.Label()
        Me.lbl_ListName5 = New System.Windows.Forms.Label()
        Me.lbl_ListName6 = New System.Windows.Forms.Label()
        Me.lbl_ListName7 = New System.Windows.Forms.Label()
        Me.lbl_ListName8 = New System.Windows.Forms.Label()
        Me.lbl_ListName16 = New System.Windows.Forms.Label()
        Me.lbl_ListName15 = New System.Windows.Forms.Label()
        Me.lbl_ListName14 = New System.Windows.Forms.Label()
        Me.lbl_ListName13 = New System.Windows.Forms.Label()
        Me.lbl_ListName12 = New System.Windows.Forms.Label()
        Me.lbl_ListName11 = New System.Windows.Forms.Label()
        Me.lbl_ListName10 = New System.Windows.Forms.Label()
        Me.lbl_ListName9 = New System.Windows.Forms.Label()
        Me.gbx_ListName1.SuspendLayout()
        Me.gbx_DataKind1.SuspendLayout()
        Me.gbx_1to8.SuspendLayout()
        Me.gbx_ListName2.SuspendLayout()
        Me.gbx_DataKind2.SuspendLayout()
        Me.gbx_9to16.SuspendLayout()
        Me.gbx_OKCancel.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_No1
        '
        Me.lbl_No1.AutoSize = True
        Me.lbl_No1.BackColor = System.Drawing.Color.Yellow
        Me.lbl_No1.Location = New System.Drawing.Point(17, 39)
        Me.lbl_No1.Name = "lbl_No1"
        Me.lbl_No1.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No1.TabIndex = 0
        Me.lbl_No1.Text = "1."
        '
        'cbx_DataKind1
        '
        Me.cbx_DataKind1.FormattingEnabled = True
        Me.cbx_DataKind1.Location = New System.Drawing.Point(17, 18)
        Me.cbx_DataKind1.Name = "cbx_DataKind1"
        Me.cbx_DataKind1.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind1.TabIndex = 4
        Me.cbx_DataKind1.Text = "種別を指定してください。"
        '
        'btn_OK
        '
        Me.btn_OK.Location = New System.Drawing.Point(5, 10)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(89, 29)
        Me.btn_OK.TabIndex = 11
        Me.btn_OK.Text = "ＯＫ"
        Me.btn_OK.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(104, 10)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(89, 29)
        Me.btn_Cancel.TabIndex = 12
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'cbx_DataKind2
        '
        Me.cbx_DataKind2.Enabled = False
        Me.cbx_DataKind2.FormattingEnabled = True
        Me.cbx_DataKind2.Location = New System.Drawing.Point(17, 48)
        Me.cbx_DataKind2.Name = "cbx_DataKind2"
        Me.cbx_DataKind2.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind2.TabIndex = 15
        Me.cbx_DataKind2.Text = "温度設定値"
        '
        'lbl_No2
        '
        Me.lbl_No2.AutoSize = True
        Me.lbl_No2.Location = New System.Drawing.Point(17, 69)
        Me.lbl_No2.Name = "lbl_No2"
        Me.lbl_No2.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No2.TabIndex = 13
        Me.lbl_No2.Text = "2."
        '
        'cbx_DataKind3
        '
        Me.cbx_DataKind3.FormattingEnabled = True
        Me.cbx_DataKind3.Location = New System.Drawing.Point(17, 78)
        Me.cbx_DataKind3.Name = "cbx_DataKind3"
        Me.cbx_DataKind3.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind3.TabIndex = 18
        Me.cbx_DataKind3.Text = "湿度測定値"
        '
        'lbl_No3
        '
        Me.lbl_No3.AutoSize = True
        Me.lbl_No3.BackColor = System.Drawing.Color.PaleGreen
        Me.lbl_No3.Location = New System.Drawing.Point(17, 99)
        Me.lbl_No3.Name = "lbl_No3"
        Me.lbl_No3.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No3.TabIndex = 16
        Me.lbl_No3.Text = "3."
        '
        'cbx_DataKind4
        '
        Me.cbx_DataKind4.Enabled = False
        Me.cbx_DataKind4.FormattingEnabled = True
        Me.cbx_DataKind4.Location = New System.Drawing.Point(17, 108)
        Me.cbx_DataKind4.Name = "cbx_DataKind4"
        Me.cbx_DataKind4.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind4.TabIndex = 21
        Me.cbx_DataKind4.Text = "湿度設定値"
        '
        'lbl_No4
        '
        Me.lbl_No4.AutoSize = True
        Me.lbl_No4.BackColor = System.Drawing.Color.LightGreen
        Me.lbl_No4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_No4.Location = New System.Drawing.Point(17, 129)
        Me.lbl_No4.Name = "lbl_No4"
        Me.lbl_No4.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No4.TabIndex = 19
        Me.lbl_No4.Text = "4."
        '
        'cbx_DataKind5
        '
        Me.cbx_DataKind5.FormattingEnabled = True
        Me.cbx_DataKind5.Location = New System.Drawing.Point(17, 138)
        Me.cbx_DataKind5.Name = "cbx_DataKind5"
        Me.cbx_DataKind5.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind5.TabIndex = 24
        '
        'lbl_No5
        '
        Me.lbl_No5.AutoSize = True
        Me.lbl_No5.BackColor = System.Drawing.Color.Aqua
        Me.lbl_No5.Location = New System.Drawing.Point(17, 159)
        Me.lbl_No5.Name = "lbl_No5"
        Me.lbl_No5.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No5.TabIndex = 22
        Me.lbl_No5.Text = "5."
        '
        'cbx_DataKind6
        '
        Me.cbx_DataKind6.FormattingEnabled = True
        Me.cbx_DataKind6.Location = New System.Drawing.Point(17, 168)
        Me.cbx_DataKind6.Name = "cbx_DataKind6"
        Me.cbx_DataKind6.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind6.TabIndex = 27
        '
        'lbl_No6
        '
        Me.lbl_No6.AutoSize = True
        Me.lbl_No6.Location = New System.Drawing.Point(17, 189)
        Me.lbl_No6.Name = "lbl_No6"
        Me.lbl_No6.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No6.TabIndex = 25
        Me.lbl_No6.Text = "6."
        '
        'cbx_DataKind7
        '
        Me.cbx_DataKind7.FormattingEnabled = True
        Me.cbx_DataKind7.Location = New System.Drawing.Point(17, 198)
        Me.cbx_DataKind7.Name = "cbx_DataKind7"
        Me.cbx_DataKind7.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind7.TabIndex = 30
        '
        'lbl_No7
        '
        Me.lbl_No7.AutoSize = True
        Me.lbl_No7.Location = New System.Drawing.Point(17, 219)
        Me.lbl_No7.Name = "lbl_No7"
        Me.lbl_No7.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No7.TabIndex = 28
        Me.lbl_No7.Text = "7."
        '
        'cbx_DataKind8
        '
        Me.cbx_DataKind8.FormattingEnabled = True
        Me.cbx_DataKind8.Location = New System.Drawing.Point(17, 228)
        Me.cbx_DataKind8.Name = "cbx_DataKind8"
        Me.cbx_DataKind8.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind8.TabIndex = 33
        '
        'lbl_No8
        '
        Me.lbl_No8.AutoSize = True
        Me.lbl_No8.Location = New System.Drawing.Point(17, 249)
        Me.lbl_No8.Name = "lbl_No8"
        Me.lbl_No8.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No8.TabIndex = 31
        Me.lbl_No8.Text = "8."
        '
        'cbx_DataKind9
        '
        Me.cbx_DataKind9.FormattingEnabled = True
        Me.cbx_DataKind9.Location = New System.Drawing.Point(16, 21)
        Me.cbx_DataKind9.Name = "cbx_DataKind9"
        Me.cbx_DataKind9.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind9.TabIndex = 36
        '
        'lbl_No9
        '
        Me.lbl_No9.AutoSize = True
        Me.lbl_No9.Location = New System.Drawing.Point(17, 40)
        Me.lbl_No9.Name = "lbl_No9"
        Me.lbl_No9.Size = New System.Drawing.Size(13, 12)
        Me.lbl_No9.TabIndex = 34
        Me.lbl_No9.Text = "9."
        '
        'cbx_DataKind10
        '
        Me.cbx_DataKind10.FormattingEnabled = True
        Me.cbx_DataKind10.Location = New System.Drawing.Point(16, 51)
        Me.cbx_DataKind10.Name = "cbx_DataKind10"
        Me.cbx_DataKind10.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind10.TabIndex = 39
        '
        'lbl_No10
        '
        Me.lbl_No10.AutoSize = True
        Me.lbl_No10.Location = New System.Drawing.Point(17, 70)
        Me.lbl_No10.Name = "lbl_No10"
        Me.lbl_No10.Size = New System.Drawing.Size(19, 12)
        Me.lbl_No10.TabIndex = 37
        Me.lbl_No10.Text = "10."
        '
        'cbx_DataKind11
        '
        Me.cbx_DataKind11.FormattingEnabled = True
        Me.cbx_DataKind11.Location = New System.Drawing.Point(16, 81)
        Me.cbx_DataKind11.Name = "cbx_DataKind11"
        Me.cbx_DataKind11.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind11.TabIndex = 42
        '
        'lbl_No11
        '
        Me.lbl_No11.AutoSize = True
        Me.lbl_No11.Location = New System.Drawing.Point(17, 100)
        Me.lbl_No11.Name = "lbl_No11"
        Me.lbl_No11.Size = New System.Drawing.Size(19, 12)
        Me.lbl_No11.TabIndex = 40
        Me.lbl_No11.Text = "11."
        '
        'cbx_DataKind12
        '
        Me.cbx_DataKind12.FormattingEnabled = True
        Me.cbx_DataKind12.Location = New System.Drawing.Point(16, 111)
        Me.cbx_DataKind12.Name = "cbx_DataKind12"
        Me.cbx_DataKind12.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind12.TabIndex = 45
        '
        'lbl_No12
        '
        Me.lbl_No12.AutoSize = True
        Me.lbl_No12.Location = New System.Drawing.Point(17, 130)
        Me.lbl_No12.Name = "lbl_No12"
        Me.lbl_No12.Size = New System.Drawing.Size(19, 12)
        Me.lbl_No12.TabIndex = 43
        Me.lbl_No12.Text = "12."
        '
        'cbx_DataKind16
        '
        Me.cbx_DataKind16.FormattingEnabled = True
        Me.cbx_DataKind16.Location = New System.Drawing.Point(16, 231)
        Me.cbx_DataKind16.Name = "cbx_DataKind16"
        Me.cbx_DataKind16.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind16.TabIndex = 59
        '
        'lbl_No16
        '
        Me.lbl_No16.AutoSize = True
        Me.lbl_No16.Location = New System.Drawing.Point(17, 250)
        Me.lbl_No16.Name = "lbl_No16"
        Me.lbl_No16.Size = New System.Drawing.Size(19, 12)
        Me.lbl_No16.TabIndex = 57
        Me.lbl_No16.Text = "16."
        '
        'cbx_DataKind15
        '
        Me.cbx_DataKind15.FormattingEnabled = True
        Me.cbx_DataKind15.Location = New System.Drawing.Point(16, 201)
        Me.cbx_DataKind15.Name = "cbx_DataKind15"
        Me.cbx_DataKind15.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind15.TabIndex = 56
        '
        'lbl_No15
        '
        Me.lbl_No15.AutoSize = True
        Me.lbl_No15.Location = New System.Drawing.Point(17, 220)
        Me.lbl_No15.Name = "lbl_No15"
        Me.lbl_No15.Size = New System.Drawing.Size(19, 12)
        Me.lbl_No15.TabIndex = 54
        Me.lbl_No15.Text = "15."
        '
        'cbx_DataKind14
        '
        Me.cbx_DataKind14.FormattingEnabled = True
        Me.cbx_DataKind14.Location = New System.Drawing.Point(16, 171)
        Me.cbx_DataKind14.Name = "cbx_DataKind14"
        Me.cbx_DataKind14.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind14.TabIndex = 53
        '
        'lbl_No14
        '
        Me.lbl_No14.AutoSize = True
        Me.lbl_No14.Location = New System.Drawing.Point(17, 190)
        Me.lbl_No14.Name = "lbl_No14"
        Me.lbl_No14.Size = New System.Drawing.Size(19, 12)
        Me.lbl_No14.TabIndex = 51
        Me.lbl_No14.Text = "14."
        '
        'cbx_DataKind13
        '
        Me.cbx_DataKind13.FormattingEnabled = True
        Me.cbx_DataKind13.Location = New System.Drawing.Point(16, 141)
        Me.cbx_DataKind13.Name = "cbx_DataKind13"
        Me.cbx_DataKind13.Size = New System.Drawing.Size(150, 20)
        Me.cbx_DataKind13.TabIndex = 50
        '
        'lbl_No13
        '
        Me.lbl_No13.AutoSize = True
        Me.lbl_No13.Location = New System.Drawing.Point(17, 160)
        Me.lbl_No13.Name = "lbl_No13"
        Me.lbl_No13.Size = New System.Drawing.Size(19, 12)
        Me.lbl_No13.TabIndex = 48
        Me.lbl_No13.Text = "13."
        '
        'gbx_ListName1
        '
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName8)
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName7)
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName6)
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName5)
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName4)
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName3)
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName2)
        Me.gbx_ListName1.Controls.Add(Me.lbl_ListName1)
        Me.gbx_ListName1.Location = New System.Drawing.Point(36, 18)
        Me.gbx_ListName1.Name = "gbx_ListName1"
        Me.gbx_ListName1.Size = New System.Drawing.Size(169, 262)
        Me.gbx_ListName1.TabIndex = 60
        Me.gbx_ListName1.TabStop = False
        Me.gbx_ListName1.Text = "凡例名称"
        '
        'gbx_DataKind1
        '
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind1)
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind2)
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind3)
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind4)
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind5)
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind6)
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind7)
        Me.gbx_DataKind1.Controls.Add(Me.cbx_DataKind8)
        Me.gbx_DataKind1.Location = New System.Drawing.Point(211, 17)
        Me.gbx_DataKind1.Name = "gbx_DataKind1"
        Me.gbx_DataKind1.Size = New System.Drawing.Size(179, 263)
        Me.gbx_DataKind1.TabIndex = 61
        Me.gbx_DataKind1.TabStop = False
        Me.gbx_DataKind1.Text = "データ種別"
        '
        'gbx_1to8
        '
        Me.gbx_1to8.Controls.Add(Me.gbx_ListName1)
        Me.gbx_1to8.Controls.Add(Me.gbx_DataKind1)
        Me.gbx_1to8.Controls.Add(Me.lbl_No1)
        Me.gbx_1to8.Controls.Add(Me.lbl_No2)
        Me.gbx_1to8.Controls.Add(Me.lbl_No3)
        Me.gbx_1to8.Controls.Add(Me.lbl_No4)
        Me.gbx_1to8.Controls.Add(Me.lbl_No5)
        Me.gbx_1to8.Controls.Add(Me.lbl_No6)
        Me.gbx_1to8.Controls.Add(Me.lbl_No7)
        Me.gbx_1to8.Controls.Add(Me.lbl_No8)
        Me.gbx_1to8.Location = New System.Drawing.Point(12, 27)
        Me.gbx_1to8.Name = "gbx_1to8"
        Me.gbx_1to8.Size = New System.Drawing.Size(405, 293)
        Me.gbx_1to8.TabIndex = 62
        Me.gbx_1to8.TabStop = False
        '
        'gbx_ListName2
        '
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName16)
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName15)
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName14)
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName13)
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName12)
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName11)
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName10)
        Me.gbx_ListName2.Controls.Add(Me.lbl_ListName9)
        Me.gbx_ListName2.Location = New System.Drawing.Point(44, 18)
        Me.gbx_ListName2.Name = "gbx_ListName2"
        Me.gbx_ListName2.Size = New System.Drawing.Size(170, 262)
        Me.gbx_ListName2.TabIndex = 63
        Me.gbx_ListName2.TabStop = False
        Me.gbx_ListName2.Text = "凡例名称"
        '
        'gbx_DataKind2
        '
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind9)
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind10)
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind11)
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind12)
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind16)
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind13)
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind14)
        Me.gbx_DataKind2.Controls.Add(Me.cbx_DataKind15)
        Me.gbx_DataKind2.Location = New System.Drawing.Point(220, 18)
        Me.gbx_DataKind2.Name = "gbx_DataKind2"
        Me.gbx_DataKind2.Size = New System.Drawing.Size(176, 262)
        Me.gbx_DataKind2.TabIndex = 64
        Me.gbx_DataKind2.TabStop = False
        Me.gbx_DataKind2.Text = "データ種別"
        '
        'gbx_9to16
        '
        Me.gbx_9to16.Controls.Add(Me.gbx_ListName2)
        Me.gbx_9to16.Controls.Add(Me.gbx_DataKind2)
        Me.gbx_9to16.Controls.Add(Me.lbl_No16)
        Me.gbx_9to16.Controls.Add(Me.lbl_No9)
        Me.gbx_9to16.Controls.Add(Me.lbl_No15)
        Me.gbx_9to16.Controls.Add(Me.lbl_No10)
        Me.gbx_9to16.Controls.Add(Me.lbl_No14)
        Me.gbx_9to16.Controls.Add(Me.lbl_No11)
        Me.gbx_9to16.Controls.Add(Me.lbl_No13)
        Me.gbx_9to16.Controls.Add(Me.lbl_No12)
        Me.gbx_9to16.Location = New System.Drawing.Point(423, 27)
        Me.gbx_9to16.Name = "gbx_9to16"
        Me.gbx_9to16.Size = New System.Drawing.Size(409, 293)
        Me.gbx_9to16.TabIndex = 65
        Me.gbx_9to16.TabStop = False
        '
        'lbl_Directions
        '
        Me.lbl_Directions.AutoSize = True
        Me.lbl_Directions.Location = New System.Drawing.Point(12, 9)
        Me.lbl_Directions.Name = "lbl_Directions"
        Me.lbl_Directions.Size = New System.Drawing.Size(249, 12)
        Me.lbl_Directions.TabIndex = 66
        Me.lbl_Directions.Text = "凡例名称に対応するデータ種別を指定してください。"
        '
        'gbx_OKCancel
        '
        Me.gbx_OKCancel.Controls.Add(Me.btn_OK)
        Me.gbx_OKCancel.Controls.Add(Me.btn_Cancel)
        Me.gbx_OKCancel.Location = New System.Drawing.Point(209, 338)
        Me.gbx_OKCancel.Name = "gbx_OKCancel"
        Me.gbx_OKCancel.Size = New System.Drawing.Size(198, 42)
        Me.gbx_OKCancel.TabIndex = 67
        Me.gbx_OKCancel.TabStop = False
        '
        'lbl_ListName1
        '
        Me.lbl_ListName1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName1.Location = New System.Drawing.Point(18, 18)
        Me.lbl_ListName1.Name = "lbl_ListName1"
        Me.lbl_ListName1.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName1.TabIndex = 68
        Me.lbl_ListName1.Text = "Label1"
        Me.lbl_ListName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName2
        '
        Me.lbl_ListName2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName2.Location = New System.Drawing.Point(18, 48)
        Me.lbl_ListName2.Name = "lbl_ListName2"
        Me.lbl_ListName2.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName2.TabIndex = 69
        Me.lbl_ListName2.Text = "Label1"
        Me.lbl_ListName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName3
        '
        Me.lbl_ListName3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName3.Location = New System.Drawing.Point(18, 78)
        Me.lbl_ListName3.Name = "lbl_ListName3"
        Me.lbl_ListName3.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName3.TabIndex = 70
        Me.lbl_ListName3.Text = "Label2"
        Me.lbl_ListName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName4
        '
        Me.lbl_ListName4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName4.Location = New System.Drawing.Point(18, 108)
        Me.lbl_ListName4.Name = "lbl_ListName4"
        Me.lbl_ListName4.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName4.TabIndex = 71
        Me.lbl_ListName4.Text = "Label3"
        Me.lbl_ListName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName5
        '
        Me.lbl_ListName5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName5.Location = New System.Drawing.Point(18, 138)
        Me.lbl_ListName5.Name = "lbl_ListName5"
        Me.lbl_ListName5.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName5.TabIndex = 72
        Me.lbl_ListName5.Text = "Label4"
        Me.lbl_ListName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName6
        '
        Me.lbl_ListName6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName6.Location = New System.Drawing.Point(18, 168)
        Me.lbl_ListName6.Name = "lbl_ListName6"
        Me.lbl_ListName6.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName6.TabIndex = 73
        Me.lbl_ListName6.Text = "Label5"
        Me.lbl_ListName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName7
        '
        Me.lbl_ListName7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName7.Location = New System.Drawing.Point(18, 198)
        Me.lbl_ListName7.Name = "lbl_ListName7"
        Me.lbl_ListName7.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName7.TabIndex = 74
        Me.lbl_ListName7.Text = "Label6"
        Me.lbl_ListName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName8
        '
        Me.lbl_ListName8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName8.Location = New System.Drawing.Point(18, 228)
        Me.lbl_ListName8.Name = "lbl_ListName8"
        Me.lbl_ListName8.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName8.TabIndex = 75
        Me.lbl_ListName8.Text = "Label7"
        Me.lbl_ListName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName16
        '
        Me.lbl_ListName16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName16.Location = New System.Drawing.Point(18, 228)
        Me.lbl_ListName16.Name = "lbl_ListName16"
        Me.lbl_ListName16.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName16.TabIndex = 83
        Me.lbl_ListName16.Text = "Label7"
        Me.lbl_ListName16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName15
        '
        Me.lbl_ListName15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName15.Location = New System.Drawing.Point(18, 198)
        Me.lbl_ListName15.Name = "lbl_ListName15"
        Me.lbl_ListName15.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName15.TabIndex = 82
        Me.lbl_ListName15.Text = "Label6"
        Me.lbl_ListName15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName14
        '
        Me.lbl_ListName14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName14.Location = New System.Drawing.Point(18, 168)
        Me.lbl_ListName14.Name = "lbl_ListName14"
        Me.lbl_ListName14.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName14.TabIndex = 81
        Me.lbl_ListName14.Text = "Label5"
        Me.lbl_ListName14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName13
        '
        Me.lbl_ListName13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName13.Location = New System.Drawing.Point(18, 138)
        Me.lbl_ListName13.Name = "lbl_ListName13"
        Me.lbl_ListName13.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName13.TabIndex = 80
        Me.lbl_ListName13.Text = "Label4"
        Me.lbl_ListName13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName12
        '
        Me.lbl_ListName12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName12.Location = New System.Drawing.Point(18, 108)
        Me.lbl_ListName12.Name = "lbl_ListName12"
        Me.lbl_ListName12.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName12.TabIndex = 79
        Me.lbl_ListName12.Text = "Label3"
        Me.lbl_ListName12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName11
        '
        Me.lbl_ListName11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName11.Location = New System.Drawing.Point(18, 78)
        Me.lbl_ListName11.Name = "lbl_ListName11"
        Me.lbl_ListName11.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName11.TabIndex = 78
        Me.lbl_ListName11.Text = "Label2"
        Me.lbl_ListName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName10
        '
        Me.lbl_ListName10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName10.Location = New System.Drawing.Point(18, 48)
        Me.lbl_ListName10.Name = "lbl_ListName10"
        Me.lbl_ListName10.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName10.TabIndex = 77
        Me.lbl_ListName10.Text = "Label1"
        Me.lbl_ListName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ListName9
        '
        Me.lbl_ListName9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_ListName9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ListName9.Location = New System.Drawing.Point(18, 18)
        Me.lbl_ListName9.Name = "lbl_ListName9"
        Me.lbl_ListName9.Size = New System.Drawing.Size(131, 19)
        Me.lbl_ListName9.TabIndex = 76
        Me.lbl_ListName9.Text = "Label1"
        Me.lbl_ListName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCSVDataKindSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 392)
        Me.Controls.Add(Me.gbx_OKCancel)
        Me.Controls.Add(Me.lbl_Directions)
        Me.Controls.Add(Me.gbx_9to16)
        Me.Controls.Add(Me.gbx_1to8)
        Me.Name = "frmCSVDataKindSelect"
        Me.Text = "データ種別設定"
        Me.gbx_ListName1.ResumeLayout(False)
        Me.gbx_DataKind1.ResumeLayout(False)
        Me.gbx_1to8.ResumeLayout(False)
        Me.gbx_1to8.PerformLayout()
        Me.gbx_ListName2.ResumeLayout(False)
        Me.gbx_DataKind2.ResumeLayout(False)
        Me.gbx_9to16.ResumeLayout(False)
        Me.gbx_9to16.PerformLayout()
        Me.gbx_OKCancel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_No1 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind1 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents cbx_DataKind2 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No2 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind3 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No3 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind4 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No4 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind5 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No5 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind6 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No6 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind7 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No7 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind8 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No8 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind9 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No9 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind10 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No10 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind11 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No11 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind12 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No12 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind16 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No16 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind15 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No15 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind14 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No14 As System.Windows.Forms.Label
    Friend WithEvents cbx_DataKind13 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_No13 As System.Windows.Forms.Label
    Friend WithEvents gbx_ListName1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_DataKind1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_1to8 As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_ListName2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_DataKind2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_9to16 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Directions As System.Windows.Forms.Label
    Friend WithEvents gbx_OKCancel As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_ListName8 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName6 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName5 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName1 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName16 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName15 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName14 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName13 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName12 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName11 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName10 As System.Windows.Forms.Label
    Friend WithEvents lbl_ListName9 As System.Windows.Forms.Label
End Class
