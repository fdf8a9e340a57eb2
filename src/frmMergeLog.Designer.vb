<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMergeLog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMergeLog))
        Me.readFileButton1 = New System.Windows.Forms.Button()
        Me.mergeExcuteButton = New System.Windows.Forms.Button()
        Me.LogInfoGroup = New System.Windows.Forms.GroupBox()
        Me.fileLabel2 = New System.Windows.Forms.Label()
        Me.fileLabel1 = New System.Windows.Forms.Label()
        Me.LogData16Text2 = New System.Windows.Forms.TextBox()
        Me.LogData15Text2 = New System.Windows.Forms.TextBox()
        Me.LogData14Text2 = New System.Windows.Forms.TextBox()
        Me.LogData13Text2 = New System.Windows.Forms.TextBox()
        Me.LogData12Text2 = New System.Windows.Forms.TextBox()
        Me.LogData11Text2 = New System.Windows.Forms.TextBox()
        Me.LogData10Text2 = New System.Windows.Forms.TextBox()
        Me.LogData9Text2 = New System.Windows.Forms.TextBox()
        Me.LogData8Text2 = New System.Windows.Forms.TextBox()
        Me.LogData7Text2 = New System.Windows.Forms.TextBox()
        Me.LogData6Text2 = New System.Windows.Forms.TextBox()
        Me.LogData5Text2 = New System.Windows.Forms.TextBox()
        Me.LogData4Text2 = New System.Windows.Forms.TextBox()
        Me.LogData3Text2 = New System.Windows.Forms.TextBox()
        Me.LogData2Text2 = New System.Windows.Forms.TextBox()
        Me.LogData1Text2 = New System.Windows.Forms.TextBox()
        Me.NumberTxt2 = New System.Windows.Forms.TextBox()
        Me.itemNumTxt2 = New System.Windows.Forms.TextBox()
        Me.totalLogTxt2 = New System.Windows.Forms.TextBox()
        Me.endTimeTxt2 = New System.Windows.Forms.TextBox()
        Me.startTimeTxt2 = New System.Windows.Forms.TextBox()
        Me.typeTxt2 = New System.Windows.Forms.TextBox()
        Me.LogData16Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel16 = New System.Windows.Forms.Label()
        Me.LogData15Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel15 = New System.Windows.Forms.Label()
        Me.LogData14Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel14 = New System.Windows.Forms.Label()
        Me.LogData13Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel13 = New System.Windows.Forms.Label()
        Me.LogData12Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel12 = New System.Windows.Forms.Label()
        Me.LogData11Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel11 = New System.Windows.Forms.Label()
        Me.LogData10Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel10 = New System.Windows.Forms.Label()
        Me.LogData9Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel9 = New System.Windows.Forms.Label()
        Me.LogData8Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel8 = New System.Windows.Forms.Label()
        Me.LogData7Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel7 = New System.Windows.Forms.Label()
        Me.LogData6Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel6 = New System.Windows.Forms.Label()
        Me.LogData5Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel5 = New System.Windows.Forms.Label()
        Me.LogData4Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel4 = New System.Windows.Forms.Label()
        Me.LogData3Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel3 = New System.Windows.Forms.Label()
        Me.LogData2Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel2 = New System.Windows.Forms.Label()
        Me.LogData1Text1 = New System.Windows.Forms.TextBox()
        Me.LogDataLabel1 = New System.Windows.Forms.Label()
        Me.NumberTxt1 = New System.Windows.Forms.TextBox()
        Me.NumberLabel = New System.Windows.Forms.Label()
        Me.itemNumTxt1 = New System.Windows.Forms.TextBox()
        Me.itemNumLabel = New System.Windows.Forms.Label()
        Me.totalLogTxt1 = New System.Windows.Forms.TextBox()
        Me.totalLogLabel = New System.Windows.Forms.Label()
        Me.endTimeTxt1 = New System.Windows.Forms.TextBox()
        Me.endTimeLabel = New System.Windows.Forms.Label()
        Me.startTimeTxt1 = New System.Windows.Forms.TextBox()
        Me.startTimeLabel = New System.Windows.Forms.Label()
        Me.typeTxt1 = New System.Windows.Forms.TextBox()
        Me.typeLabel = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.LogTextBox1 = New System.Windows.Forms.TextBox()
        Me.LogLabel1 = New System.Windows.Forms.Label()
        Me.LogLabel2 = New System.Windows.Forms.Label()
        Me.LogTextBox2 = New System.Windows.Forms.TextBox()
        Me.readFileButton2 = New System.Windows.Forms.Button()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.overlapSetGroup = New System.Windows.Forms.GroupBox()
        Me.overlapRadio2 = New System.Windows.Forms.RadioButton()
        Me.overlapRadio1 = New System.Windows.Forms.RadioButton()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.LogInfoGroup.SuspendLayout()
        Me.overlapSetGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'readFileButton1
        '
        Me.readFileButton1.Location = New System.Drawing.Point(428, 12)
        Me.readFileButton1.Name = "readFileButton1"
        Me.readFileButton1.Size = New System.Drawing.Size(78, 19)
        Me.readFileButton1.TabIndex = 1
        Me.readFileButton1.Text = "ログを選択"
        Me.readFileButton1.UseVisualStyleBackColor = True
        '
        'mergeExcuteButton
        '
        Me.mergeExcuteButton.Enabled = False
        Me.mergeExcuteButton.Location = New System.Drawing.Point(316, 616)
        Me.mergeExcuteButton.Name = "mergeExcuteButton"
        Me.mergeExcuteButton.Size = New System.Drawing.Size(78, 25)
        Me.mergeExcuteButton.TabIndex = 2
        Me.mergeExcuteButton.Text = "結合実行"
        Me.mergeExcuteButton.UseVisualStyleBackColor = True
        '
        'LogInfoGroup
        '
        Me.LogInfoGroup.Controls.Add(Me.fileLabel2)
        Me.LogInfoGroup.Controls.Add(Me.fileLabel1)
        Me.LogInfoGroup.Controls.Add(Me.LogData16Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData15Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData14Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData13Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData12Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData11Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData10Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData9Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData8Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData7Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData6Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData5Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData4Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData3Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData2Text2)
        Me.LogInfoGroup.Controls.Add(Me.LogData1Text2)
        Me.LogInfoGroup.Controls.Add(Me.NumberTxt2)
        Me.LogInfoGroup.Controls.Add(Me.itemNumTxt2)
        Me.LogInfoGroup.Controls.Add(Me.totalLogTxt2)
        Me.LogInfoGroup.Controls.Add(Me.endTimeTxt2)
        Me.LogInfoGroup.Controls.Add(Me.startTimeTxt2)
        Me.LogInfoGroup.Controls.Add(Me.typeTxt2)
        Me.LogInfoGroup.Controls.Add(Me.LogData16Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel16)
        Me.LogInfoGroup.Controls.Add(Me.LogData15Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel15)
        Me.LogInfoGroup.Controls.Add(Me.LogData14Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel14)
        Me.LogInfoGroup.Controls.Add(Me.LogData13Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel13)
        Me.LogInfoGroup.Controls.Add(Me.LogData12Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel12)
        Me.LogInfoGroup.Controls.Add(Me.LogData11Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel11)
        Me.LogInfoGroup.Controls.Add(Me.LogData10Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel10)
        Me.LogInfoGroup.Controls.Add(Me.LogData9Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel9)
        Me.LogInfoGroup.Controls.Add(Me.LogData8Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel8)
        Me.LogInfoGroup.Controls.Add(Me.LogData7Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel7)
        Me.LogInfoGroup.Controls.Add(Me.LogData6Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel6)
        Me.LogInfoGroup.Controls.Add(Me.LogData5Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel5)
        Me.LogInfoGroup.Controls.Add(Me.LogData4Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel4)
        Me.LogInfoGroup.Controls.Add(Me.LogData3Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel3)
        Me.LogInfoGroup.Controls.Add(Me.LogData2Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel2)
        Me.LogInfoGroup.Controls.Add(Me.LogData1Text1)
        Me.LogInfoGroup.Controls.Add(Me.LogDataLabel1)
        Me.LogInfoGroup.Controls.Add(Me.NumberTxt1)
        Me.LogInfoGroup.Controls.Add(Me.NumberLabel)
        Me.LogInfoGroup.Controls.Add(Me.itemNumTxt1)
        Me.LogInfoGroup.Controls.Add(Me.itemNumLabel)
        Me.LogInfoGroup.Controls.Add(Me.totalLogTxt1)
        Me.LogInfoGroup.Controls.Add(Me.totalLogLabel)
        Me.LogInfoGroup.Controls.Add(Me.endTimeTxt1)
        Me.LogInfoGroup.Controls.Add(Me.endTimeLabel)
        Me.LogInfoGroup.Controls.Add(Me.startTimeTxt1)
        Me.LogInfoGroup.Controls.Add(Me.startTimeLabel)
        Me.LogInfoGroup.Controls.Add(Me.typeTxt1)
        Me.LogInfoGroup.Controls.Add(Me.typeLabel)
        Me.LogInfoGroup.Location = New System.Drawing.Point(29, 62)
        Me.LogInfoGroup.Name = "LogInfoGroup"
        Me.LogInfoGroup.Size = New System.Drawing.Size(456, 475)
        Me.LogInfoGroup.TabIndex = 3
        Me.LogInfoGroup.TabStop = False
        Me.LogInfoGroup.Text = "ログ情報"
        '
        'fileLabel2
        '
        Me.fileLabel2.Location = New System.Drawing.Point(291, 13)
        Me.fileLabel2.Name = "fileLabel2"
        Me.fileLabel2.Size = New System.Drawing.Size(106, 18)
        Me.fileLabel2.TabIndex = 70
        Me.fileLabel2.Text = "ファイル２"
        Me.fileLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fileLabel1
        '
        Me.fileLabel1.Location = New System.Drawing.Point(144, 14)
        Me.fileLabel1.Name = "fileLabel1"
        Me.fileLabel1.Size = New System.Drawing.Size(106, 18)
        Me.fileLabel1.TabIndex = 69
        Me.fileLabel1.Text = "ファイル１"
        Me.fileLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LogData16Text2
        '
        Me.LogData16Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData16Text2.Enabled = False
        Me.LogData16Text2.Location = New System.Drawing.Point(287, 443)
        Me.LogData16Text2.Name = "LogData16Text2"
        Me.LogData16Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData16Text2.TabIndex = 68
        '
        'LogData15Text2
        '
        Me.LogData15Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData15Text2.Enabled = False
        Me.LogData15Text2.Location = New System.Drawing.Point(287, 425)
        Me.LogData15Text2.Name = "LogData15Text2"
        Me.LogData15Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData15Text2.TabIndex = 67
        '
        'LogData14Text2
        '
        Me.LogData14Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData14Text2.Enabled = False
        Me.LogData14Text2.Location = New System.Drawing.Point(287, 407)
        Me.LogData14Text2.Name = "LogData14Text2"
        Me.LogData14Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData14Text2.TabIndex = 66
        '
        'LogData13Text2
        '
        Me.LogData13Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData13Text2.Enabled = False
        Me.LogData13Text2.Location = New System.Drawing.Point(287, 389)
        Me.LogData13Text2.Name = "LogData13Text2"
        Me.LogData13Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData13Text2.TabIndex = 65
        '
        'LogData12Text2
        '
        Me.LogData12Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData12Text2.Enabled = False
        Me.LogData12Text2.Location = New System.Drawing.Point(287, 371)
        Me.LogData12Text2.Name = "LogData12Text2"
        Me.LogData12Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData12Text2.TabIndex = 64
        '
        'LogData11Text2
        '
        Me.LogData11Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData11Text2.Enabled = False
        Me.LogData11Text2.Location = New System.Drawing.Point(287, 353)
        Me.LogData11Text2.Name = "LogData11Text2"
        Me.LogData11Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData11Text2.TabIndex = 63
        '
        'LogData10Text2
        '
        Me.LogData10Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData10Text2.Enabled = False
        Me.LogData10Text2.Location = New System.Drawing.Point(287, 335)
        Me.LogData10Text2.Name = "LogData10Text2"
        Me.LogData10Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData10Text2.TabIndex = 62
        '
        'LogData9Text2
        '
        Me.LogData9Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData9Text2.Enabled = False
        Me.LogData9Text2.Location = New System.Drawing.Point(287, 317)
        Me.LogData9Text2.Name = "LogData9Text2"
        Me.LogData9Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData9Text2.TabIndex = 61
        '
        'LogData8Text2
        '
        Me.LogData8Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData8Text2.Enabled = False
        Me.LogData8Text2.Location = New System.Drawing.Point(287, 299)
        Me.LogData8Text2.Name = "LogData8Text2"
        Me.LogData8Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData8Text2.TabIndex = 60
        '
        'LogData7Text2
        '
        Me.LogData7Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData7Text2.Enabled = False
        Me.LogData7Text2.Location = New System.Drawing.Point(287, 281)
        Me.LogData7Text2.Name = "LogData7Text2"
        Me.LogData7Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData7Text2.TabIndex = 59
        '
        'LogData6Text2
        '
        Me.LogData6Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData6Text2.Enabled = False
        Me.LogData6Text2.Location = New System.Drawing.Point(287, 263)
        Me.LogData6Text2.Name = "LogData6Text2"
        Me.LogData6Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData6Text2.TabIndex = 58
        '
        'LogData5Text2
        '
        Me.LogData5Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData5Text2.Enabled = False
        Me.LogData5Text2.Location = New System.Drawing.Point(287, 245)
        Me.LogData5Text2.Name = "LogData5Text2"
        Me.LogData5Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData5Text2.TabIndex = 57
        '
        'LogData4Text2
        '
        Me.LogData4Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData4Text2.Enabled = False
        Me.LogData4Text2.Location = New System.Drawing.Point(287, 227)
        Me.LogData4Text2.Name = "LogData4Text2"
        Me.LogData4Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData4Text2.TabIndex = 56
        '
        'LogData3Text2
        '
        Me.LogData3Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData3Text2.Enabled = False
        Me.LogData3Text2.Location = New System.Drawing.Point(287, 209)
        Me.LogData3Text2.Name = "LogData3Text2"
        Me.LogData3Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData3Text2.TabIndex = 55
        '
        'LogData2Text2
        '
        Me.LogData2Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData2Text2.Enabled = False
        Me.LogData2Text2.Location = New System.Drawing.Point(287, 191)
        Me.LogData2Text2.Name = "LogData2Text2"
        Me.LogData2Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData2Text2.TabIndex = 54
        '
        'LogData1Text2
        '
        Me.LogData1Text2.BackColor = System.Drawing.SystemColors.Control
        Me.LogData1Text2.Enabled = False
        Me.LogData1Text2.Location = New System.Drawing.Point(287, 173)
        Me.LogData1Text2.Name = "LogData1Text2"
        Me.LogData1Text2.Size = New System.Drawing.Size(120, 19)
        Me.LogData1Text2.TabIndex = 53
        '
        'NumberTxt2
        '
        Me.NumberTxt2.BackColor = System.Drawing.SystemColors.Control
        Me.NumberTxt2.Enabled = False
        Me.NumberTxt2.Location = New System.Drawing.Point(287, 56)
        Me.NumberTxt2.Name = "NumberTxt2"
        Me.NumberTxt2.Size = New System.Drawing.Size(120, 19)
        Me.NumberTxt2.TabIndex = 52
        '
        'itemNumTxt2
        '
        Me.itemNumTxt2.BackColor = System.Drawing.SystemColors.Control
        Me.itemNumTxt2.Enabled = False
        Me.itemNumTxt2.Location = New System.Drawing.Point(287, 78)
        Me.itemNumTxt2.Name = "itemNumTxt2"
        Me.itemNumTxt2.Size = New System.Drawing.Size(120, 19)
        Me.itemNumTxt2.TabIndex = 51
        '
        'totalLogTxt2
        '
        Me.totalLogTxt2.BackColor = System.Drawing.SystemColors.Control
        Me.totalLogTxt2.Enabled = False
        Me.totalLogTxt2.Location = New System.Drawing.Point(287, 100)
        Me.totalLogTxt2.Name = "totalLogTxt2"
        Me.totalLogTxt2.Size = New System.Drawing.Size(120, 19)
        Me.totalLogTxt2.TabIndex = 50
        '
        'endTimeTxt2
        '
        Me.endTimeTxt2.BackColor = System.Drawing.SystemColors.Control
        Me.endTimeTxt2.Enabled = False
        Me.endTimeTxt2.Location = New System.Drawing.Point(287, 145)
        Me.endTimeTxt2.Name = "endTimeTxt2"
        Me.endTimeTxt2.Size = New System.Drawing.Size(120, 19)
        Me.endTimeTxt2.TabIndex = 48
        '
        'startTimeTxt2
        '
        Me.startTimeTxt2.BackColor = System.Drawing.SystemColors.Control
        Me.startTimeTxt2.Enabled = False
        Me.startTimeTxt2.Location = New System.Drawing.Point(287, 122)
        Me.startTimeTxt2.Name = "startTimeTxt2"
        Me.startTimeTxt2.Size = New System.Drawing.Size(120, 19)
        Me.startTimeTxt2.TabIndex = 47
        '
        'typeTxt2
        '
        Me.typeTxt2.BackColor = System.Drawing.SystemColors.Control
        Me.typeTxt2.Enabled = False
        Me.typeTxt2.Location = New System.Drawing.Point(287, 34)
        Me.typeTxt2.Name = "typeTxt2"
        Me.typeTxt2.Size = New System.Drawing.Size(120, 19)
        Me.typeTxt2.TabIndex = 46
        '
        'LogData16Text1
        '
        Me.LogData16Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData16Text1.Enabled = False
        Me.LogData16Text1.Location = New System.Drawing.Point(140, 444)
        Me.LogData16Text1.Name = "LogData16Text1"
        Me.LogData16Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData16Text1.TabIndex = 45
        '
        'LogDataLabel16
        '
        Me.LogDataLabel16.Location = New System.Drawing.Point(7, 444)
        Me.LogDataLabel16.Name = "LogDataLabel16"
        Me.LogDataLabel16.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel16.TabIndex = 44
        Me.LogDataLabel16.Text = "ログデータ16情報"
        Me.LogDataLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData15Text1
        '
        Me.LogData15Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData15Text1.Enabled = False
        Me.LogData15Text1.Location = New System.Drawing.Point(140, 426)
        Me.LogData15Text1.Name = "LogData15Text1"
        Me.LogData15Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData15Text1.TabIndex = 43
        '
        'LogDataLabel15
        '
        Me.LogDataLabel15.Location = New System.Drawing.Point(7, 426)
        Me.LogDataLabel15.Name = "LogDataLabel15"
        Me.LogDataLabel15.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel15.TabIndex = 42
        Me.LogDataLabel15.Text = "ログデータ15情報"
        Me.LogDataLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData14Text1
        '
        Me.LogData14Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData14Text1.Enabled = False
        Me.LogData14Text1.Location = New System.Drawing.Point(140, 408)
        Me.LogData14Text1.Name = "LogData14Text1"
        Me.LogData14Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData14Text1.TabIndex = 41
        '
        'LogDataLabel14
        '
        Me.LogDataLabel14.Location = New System.Drawing.Point(7, 408)
        Me.LogDataLabel14.Name = "LogDataLabel14"
        Me.LogDataLabel14.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel14.TabIndex = 40
        Me.LogDataLabel14.Text = "ログデータ14情報"
        Me.LogDataLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData13Text1
        '
        Me.LogData13Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData13Text1.Enabled = False
        Me.LogData13Text1.Location = New System.Drawing.Point(140, 390)
        Me.LogData13Text1.Name = "LogData13Text1"
        Me.LogData13Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData13Text1.TabIndex = 39
        '
        'LogDataLabel13
        '
        Me.LogDataLabel13.Location = New System.Drawing.Point(7, 390)
        Me.LogDataLabel13.Name = "LogDataLabel13"
        Me.LogDataLabel13.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel13.TabIndex = 38
        Me.LogDataLabel13.Text = "ログデータ13情報"
        Me.LogDataLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData12Text1
        '
        Me.LogData12Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData12Text1.Enabled = False
        Me.LogData12Text1.Location = New System.Drawing.Point(140, 372)
        Me.LogData12Text1.Name = "LogData12Text1"
        Me.LogData12Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData12Text1.TabIndex = 37
        '
        'LogDataLabel12
        '
        Me.LogDataLabel12.Location = New System.Drawing.Point(7, 372)
        Me.LogDataLabel12.Name = "LogDataLabel12"
        Me.LogDataLabel12.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel12.TabIndex = 36
        Me.LogDataLabel12.Text = "ログデータ12情報"
        Me.LogDataLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData11Text1
        '
        Me.LogData11Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData11Text1.Enabled = False
        Me.LogData11Text1.Location = New System.Drawing.Point(140, 354)
        Me.LogData11Text1.Name = "LogData11Text1"
        Me.LogData11Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData11Text1.TabIndex = 35
        '
        'LogDataLabel11
        '
        Me.LogDataLabel11.Location = New System.Drawing.Point(7, 354)
        Me.LogDataLabel11.Name = "LogDataLabel11"
        Me.LogDataLabel11.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel11.TabIndex = 34
        Me.LogDataLabel11.Text = "ログデータ11情報"
        Me.LogDataLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData10Text1
        '
        Me.LogData10Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData10Text1.Enabled = False
        Me.LogData10Text1.Location = New System.Drawing.Point(140, 336)
        Me.LogData10Text1.Name = "LogData10Text1"
        Me.LogData10Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData10Text1.TabIndex = 33
        '
        'LogDataLabel10
        '
        Me.LogDataLabel10.Location = New System.Drawing.Point(7, 336)
        Me.LogDataLabel10.Name = "LogDataLabel10"
        Me.LogDataLabel10.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel10.TabIndex = 32
        Me.LogDataLabel10.Text = "ログデータ10情報"
        Me.LogDataLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData9Text1
        '
        Me.LogData9Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData9Text1.Enabled = False
        Me.LogData9Text1.Location = New System.Drawing.Point(140, 318)
        Me.LogData9Text1.Name = "LogData9Text1"
        Me.LogData9Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData9Text1.TabIndex = 31
        '
        'LogDataLabel9
        '
        Me.LogDataLabel9.Location = New System.Drawing.Point(7, 318)
        Me.LogDataLabel9.Name = "LogDataLabel9"
        Me.LogDataLabel9.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel9.TabIndex = 30
        Me.LogDataLabel9.Text = "ログデータ9情報"
        Me.LogDataLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData8Text1
        '
        Me.LogData8Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData8Text1.Enabled = False
        Me.LogData8Text1.Location = New System.Drawing.Point(140, 300)
        Me.LogData8Text1.Name = "LogData8Text1"
        Me.LogData8Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData8Text1.TabIndex = 29
        '
        'LogDataLabel8
        '
        Me.LogDataLabel8.Location = New System.Drawing.Point(7, 300)
        Me.LogDataLabel8.Name = "LogDataLabel8"
        Me.LogDataLabel8.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel8.TabIndex = 28
        Me.LogDataLabel8.Text = "ログデータ8情報"
        Me.LogDataLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData7Text1
        '
        Me.LogData7Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData7Text1.Enabled = False
        Me.LogData7Text1.Location = New System.Drawing.Point(140, 282)
        Me.LogData7Text1.Name = "LogData7Text1"
        Me.LogData7Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData7Text1.TabIndex = 27
        '
        'LogDataLabel7
        '
        Me.LogDataLabel7.Location = New System.Drawing.Point(7, 282)
        Me.LogDataLabel7.Name = "LogDataLabel7"
        Me.LogDataLabel7.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel7.TabIndex = 26
        Me.LogDataLabel7.Text = "ログデータ7情報"
        Me.LogDataLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData6Text1
        '
        Me.LogData6Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData6Text1.Enabled = False
        Me.LogData6Text1.Location = New System.Drawing.Point(140, 264)
        Me.LogData6Text1.Name = "LogData6Text1"
        Me.LogData6Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData6Text1.TabIndex = 25
        '
        'LogDataLabel6
        '
        Me.LogDataLabel6.Location = New System.Drawing.Point(7, 264)
        Me.LogDataLabel6.Name = "LogDataLabel6"
        Me.LogDataLabel6.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel6.TabIndex = 24
        Me.LogDataLabel6.Text = "ログデータ6情報"
        Me.LogDataLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData5Text1
        '
        Me.LogData5Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData5Text1.Enabled = False
        Me.LogData5Text1.Location = New System.Drawing.Point(140, 246)
        Me.LogData5Text1.Name = "LogData5Text1"
        Me.LogData5Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData5Text1.TabIndex = 23
        '
        'LogDataLabel5
        '
        Me.LogDataLabel5.Location = New System.Drawing.Point(7, 246)
        Me.LogDataLabel5.Name = "LogDataLabel5"
        Me.LogDataLabel5.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel5.TabIndex = 22
        Me.LogDataLabel5.Text = "ログデータ5情報"
        Me.LogDataLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData4Text1
        '
        Me.LogData4Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData4Text1.Enabled = False
        Me.LogData4Text1.Location = New System.Drawing.Point(140, 228)
        Me.LogData4Text1.Name = "LogData4Text1"
        Me.LogData4Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData4Text1.TabIndex = 21
        '
        'LogDataLabel4
        '
        Me.LogDataLabel4.Location = New System.Drawing.Point(7, 228)
        Me.LogDataLabel4.Name = "LogDataLabel4"
        Me.LogDataLabel4.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel4.TabIndex = 20
        Me.LogDataLabel4.Text = "ログデータ4情報"
        Me.LogDataLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData3Text1
        '
        Me.LogData3Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData3Text1.Enabled = False
        Me.LogData3Text1.Location = New System.Drawing.Point(140, 210)
        Me.LogData3Text1.Name = "LogData3Text1"
        Me.LogData3Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData3Text1.TabIndex = 19
        '
        'LogDataLabel3
        '
        Me.LogDataLabel3.Location = New System.Drawing.Point(7, 210)
        Me.LogDataLabel3.Name = "LogDataLabel3"
        Me.LogDataLabel3.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel3.TabIndex = 18
        Me.LogDataLabel3.Text = "ログデータ3情報"
        Me.LogDataLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData2Text1
        '
        Me.LogData2Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData2Text1.Enabled = False
        Me.LogData2Text1.Location = New System.Drawing.Point(140, 192)
        Me.LogData2Text1.Name = "LogData2Text1"
        Me.LogData2Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData2Text1.TabIndex = 17
        '
        'LogDataLabel2
        '
        Me.LogDataLabel2.Location = New System.Drawing.Point(7, 192)
        Me.LogDataLabel2.Name = "LogDataLabel2"
        Me.LogDataLabel2.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel2.TabIndex = 16
        Me.LogDataLabel2.Text = "ログデータ2情報"
        Me.LogDataLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogData1Text1
        '
        Me.LogData1Text1.BackColor = System.Drawing.SystemColors.Control
        Me.LogData1Text1.Enabled = False
        Me.LogData1Text1.Location = New System.Drawing.Point(140, 174)
        Me.LogData1Text1.Name = "LogData1Text1"
        Me.LogData1Text1.Size = New System.Drawing.Size(120, 19)
        Me.LogData1Text1.TabIndex = 15
        '
        'LogDataLabel1
        '
        Me.LogDataLabel1.Location = New System.Drawing.Point(7, 174)
        Me.LogDataLabel1.Name = "LogDataLabel1"
        Me.LogDataLabel1.Size = New System.Drawing.Size(131, 18)
        Me.LogDataLabel1.TabIndex = 14
        Me.LogDataLabel1.Text = "ログデータ1情報"
        Me.LogDataLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumberTxt1
        '
        Me.NumberTxt1.BackColor = System.Drawing.SystemColors.Control
        Me.NumberTxt1.Enabled = False
        Me.NumberTxt1.Location = New System.Drawing.Point(140, 57)
        Me.NumberTxt1.Name = "NumberTxt1"
        Me.NumberTxt1.Size = New System.Drawing.Size(120, 19)
        Me.NumberTxt1.TabIndex = 13
        '
        'NumberLabel
        '
        Me.NumberLabel.Location = New System.Drawing.Point(8, 57)
        Me.NumberLabel.Name = "NumberLabel"
        Me.NumberLabel.Size = New System.Drawing.Size(131, 18)
        Me.NumberLabel.TabIndex = 12
        Me.NumberLabel.Text = "製造番号"
        Me.NumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'itemNumTxt1
        '
        Me.itemNumTxt1.BackColor = System.Drawing.SystemColors.Control
        Me.itemNumTxt1.Enabled = False
        Me.itemNumTxt1.Location = New System.Drawing.Point(140, 79)
        Me.itemNumTxt1.Name = "itemNumTxt1"
        Me.itemNumTxt1.Size = New System.Drawing.Size(120, 19)
        Me.itemNumTxt1.TabIndex = 11
        '
        'itemNumLabel
        '
        Me.itemNumLabel.Location = New System.Drawing.Point(9, 79)
        Me.itemNumLabel.Name = "itemNumLabel"
        Me.itemNumLabel.Size = New System.Drawing.Size(129, 18)
        Me.itemNumLabel.TabIndex = 10
        Me.itemNumLabel.Text = "項目数"
        Me.itemNumLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totalLogTxt1
        '
        Me.totalLogTxt1.BackColor = System.Drawing.SystemColors.Control
        Me.totalLogTxt1.Enabled = False
        Me.totalLogTxt1.Location = New System.Drawing.Point(140, 101)
        Me.totalLogTxt1.Name = "totalLogTxt1"
        Me.totalLogTxt1.Size = New System.Drawing.Size(120, 19)
        Me.totalLogTxt1.TabIndex = 9
        '
        'totalLogLabel
        '
        Me.totalLogLabel.Location = New System.Drawing.Point(9, 101)
        Me.totalLogLabel.Name = "totalLogLabel"
        Me.totalLogLabel.Size = New System.Drawing.Size(130, 18)
        Me.totalLogLabel.TabIndex = 8
        Me.totalLogLabel.Text = "ログ件数"
        Me.totalLogLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'endTimeTxt1
        '
        Me.endTimeTxt1.BackColor = System.Drawing.SystemColors.Control
        Me.endTimeTxt1.Enabled = False
        Me.endTimeTxt1.Location = New System.Drawing.Point(140, 146)
        Me.endTimeTxt1.Name = "endTimeTxt1"
        Me.endTimeTxt1.Size = New System.Drawing.Size(120, 19)
        Me.endTimeTxt1.TabIndex = 5
        '
        'endTimeLabel
        '
        Me.endTimeLabel.Location = New System.Drawing.Point(8, 146)
        Me.endTimeLabel.Name = "endTimeLabel"
        Me.endTimeLabel.Size = New System.Drawing.Size(131, 18)
        Me.endTimeLabel.TabIndex = 4
        Me.endTimeLabel.Text = "終端レコード時間"
        Me.endTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'startTimeTxt1
        '
        Me.startTimeTxt1.BackColor = System.Drawing.SystemColors.Control
        Me.startTimeTxt1.Enabled = False
        Me.startTimeTxt1.Location = New System.Drawing.Point(140, 123)
        Me.startTimeTxt1.Name = "startTimeTxt1"
        Me.startTimeTxt1.Size = New System.Drawing.Size(120, 19)
        Me.startTimeTxt1.TabIndex = 3
        '
        'startTimeLabel
        '
        Me.startTimeLabel.Location = New System.Drawing.Point(8, 123)
        Me.startTimeLabel.Name = "startTimeLabel"
        Me.startTimeLabel.Size = New System.Drawing.Size(131, 18)
        Me.startTimeLabel.TabIndex = 2
        Me.startTimeLabel.Text = "先頭レコード時間"
        Me.startTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'typeTxt1
        '
        Me.typeTxt1.BackColor = System.Drawing.SystemColors.Control
        Me.typeTxt1.Enabled = False
        Me.typeTxt1.Location = New System.Drawing.Point(140, 35)
        Me.typeTxt1.Name = "typeTxt1"
        Me.typeTxt1.Size = New System.Drawing.Size(120, 19)
        Me.typeTxt1.TabIndex = 1
        '
        'typeLabel
        '
        Me.typeLabel.Location = New System.Drawing.Point(6, 35)
        Me.typeLabel.Name = "typeLabel"
        Me.typeLabel.Size = New System.Drawing.Size(133, 18)
        Me.typeLabel.TabIndex = 0
        Me.typeLabel.Text = "装置型式"
        Me.typeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'LogTextBox1
        '
        Me.LogTextBox1.AllowDrop = True
        Me.LogTextBox1.Location = New System.Drawing.Point(106, 12)
        Me.LogTextBox1.Name = "LogTextBox1"
        Me.LogTextBox1.Size = New System.Drawing.Size(316, 19)
        Me.LogTextBox1.TabIndex = 7
        '
        'LogLabel1
        '
        Me.LogLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LogLabel1.Location = New System.Drawing.Point(5, 12)
        Me.LogLabel1.Name = "LogLabel1"
        Me.LogLabel1.Size = New System.Drawing.Size(95, 19)
        Me.LogLabel1.TabIndex = 8
        Me.LogLabel1.Text = "ファイル１選択"
        Me.LogLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LogLabel2
        '
        Me.LogLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LogLabel2.Location = New System.Drawing.Point(5, 37)
        Me.LogLabel2.Name = "LogLabel2"
        Me.LogLabel2.Size = New System.Drawing.Size(95, 19)
        Me.LogLabel2.TabIndex = 11
        Me.LogLabel2.Text = "ファイル２選択"
        Me.LogLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LogTextBox2
        '
        Me.LogTextBox2.AllowDrop = True
        Me.LogTextBox2.Location = New System.Drawing.Point(106, 37)
        Me.LogTextBox2.Name = "LogTextBox2"
        Me.LogTextBox2.Size = New System.Drawing.Size(316, 19)
        Me.LogTextBox2.TabIndex = 10
        '
        'readFileButton2
        '
        Me.readFileButton2.Location = New System.Drawing.Point(428, 37)
        Me.readFileButton2.Name = "readFileButton2"
        Me.readFileButton2.Size = New System.Drawing.Size(78, 19)
        Me.readFileButton2.TabIndex = 9
        Me.readFileButton2.Text = "ログを選択"
        Me.readFileButton2.UseVisualStyleBackColor = True
        '
        'MessageLabel
        '
        Me.MessageLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MessageLabel.ForeColor = System.Drawing.Color.Red
        Me.MessageLabel.Location = New System.Drawing.Point(27, 543)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(445, 15)
        Me.MessageLabel.TabIndex = 12
        '
        'overlapSetGroup
        '
        Me.overlapSetGroup.Controls.Add(Me.overlapRadio2)
        Me.overlapSetGroup.Controls.Add(Me.overlapRadio1)
        Me.overlapSetGroup.Location = New System.Drawing.Point(29, 561)
        Me.overlapSetGroup.Name = "overlapSetGroup"
        Me.overlapSetGroup.Size = New System.Drawing.Size(456, 49)
        Me.overlapSetGroup.TabIndex = 13
        Me.overlapSetGroup.TabStop = False
        Me.overlapSetGroup.Text = "重複データの削除"
        '
        'overlapRadio2
        '
        Me.overlapRadio2.AutoSize = True
        Me.overlapRadio2.Location = New System.Drawing.Point(189, 19)
        Me.overlapRadio2.Name = "overlapRadio2"
        Me.overlapRadio2.Size = New System.Drawing.Size(65, 16)
        Me.overlapRadio2.TabIndex = 1
        Me.overlapRadio2.Text = "ファイル２"
        Me.overlapRadio2.UseVisualStyleBackColor = True
        '
        'overlapRadio1
        '
        Me.overlapRadio1.AutoSize = True
        Me.overlapRadio1.Checked = True
        Me.overlapRadio1.Location = New System.Drawing.Point(46, 19)
        Me.overlapRadio1.Name = "overlapRadio1"
        Me.overlapRadio1.Size = New System.Drawing.Size(65, 16)
        Me.overlapRadio1.TabIndex = 0
        Me.overlapRadio1.TabStop = True
        Me.overlapRadio1.Text = "ファイル１"
        Me.overlapRadio1.UseVisualStyleBackColor = True
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(407, 616)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(78, 25)
        Me.closeButton.TabIndex = 14
        Me.closeButton.Text = "閉じる"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'frmMergeLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 648)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.overlapSetGroup)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.LogLabel2)
        Me.Controls.Add(Me.LogTextBox2)
        Me.Controls.Add(Me.readFileButton2)
        Me.Controls.Add(Me.LogLabel1)
        Me.Controls.Add(Me.LogTextBox1)
        Me.Controls.Add(Me.LogInfoGroup)
        Me.Controls.Add(Me.mergeExcuteButton)
        Me.Controls.Add(Me.readFileButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMergeLog"
        Me.Text = "ログ結合"
        Me.LogInfoGroup.ResumeLayout(False)
        Me.LogInfoGroup.PerformLayout()
        Me.overlapSetGroup.ResumeLayout(False)
        Me.overlapSetGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents readFileButton1 As System.Windows.Forms.Button
	Friend WithEvents mergeExcuteButton As System.Windows.Forms.Button
	Friend WithEvents LogInfoGroup As System.Windows.Forms.GroupBox
	Friend WithEvents typeLabel As System.Windows.Forms.Label
	Friend WithEvents typeTxt1 As System.Windows.Forms.TextBox
	Friend WithEvents startTimeTxt1 As System.Windows.Forms.TextBox
	Friend WithEvents startTimeLabel As System.Windows.Forms.Label
	Friend WithEvents endTimeTxt1 As System.Windows.Forms.TextBox
	Friend WithEvents endTimeLabel As System.Windows.Forms.Label
	Friend WithEvents totalLogTxt1 As System.Windows.Forms.TextBox
	Friend WithEvents totalLogLabel As System.Windows.Forms.Label
	Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents itemNumTxt1 As System.Windows.Forms.TextBox
    Friend WithEvents itemNumLabel As System.Windows.Forms.Label
    Friend WithEvents LogTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LogLabel1 As System.Windows.Forms.Label
    Friend WithEvents NumberTxt1 As System.Windows.Forms.TextBox
    Friend WithEvents NumberLabel As System.Windows.Forms.Label
    Friend WithEvents LogLabel2 As System.Windows.Forms.Label
    Friend WithEvents LogTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents readFileButton2 As System.Windows.Forms.Button
    Friend WithEvents LogData1Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel1 As System.Windows.Forms.Label
    Friend WithEvents LogData16Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData15Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData14Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData13Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData12Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData11Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData10Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData9Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData8Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData7Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData6Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData5Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData4Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData3Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData2Text2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData1Text2 As System.Windows.Forms.TextBox
    Friend WithEvents NumberTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents itemNumTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents totalLogTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents endTimeTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents startTimeTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents typeTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents LogData16Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel16 As System.Windows.Forms.Label
    Friend WithEvents LogData15Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel15 As System.Windows.Forms.Label
    Friend WithEvents LogData14Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel14 As System.Windows.Forms.Label
    Friend WithEvents LogData13Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel13 As System.Windows.Forms.Label
    Friend WithEvents LogData12Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel12 As System.Windows.Forms.Label
    Friend WithEvents LogData11Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel11 As System.Windows.Forms.Label
    Friend WithEvents LogData10Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel10 As System.Windows.Forms.Label
    Friend WithEvents LogData9Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel9 As System.Windows.Forms.Label
    Friend WithEvents LogData8Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel8 As System.Windows.Forms.Label
    Friend WithEvents LogData7Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel7 As System.Windows.Forms.Label
    Friend WithEvents LogData6Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel6 As System.Windows.Forms.Label
    Friend WithEvents LogData5Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel5 As System.Windows.Forms.Label
    Friend WithEvents LogData4Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel4 As System.Windows.Forms.Label
    Friend WithEvents LogData3Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel3 As System.Windows.Forms.Label
    Friend WithEvents LogData2Text1 As System.Windows.Forms.TextBox
    Friend WithEvents LogDataLabel2 As System.Windows.Forms.Label
    Friend WithEvents fileLabel2 As System.Windows.Forms.Label
    Friend WithEvents fileLabel1 As System.Windows.Forms.Label
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents overlapSetGroup As System.Windows.Forms.GroupBox
    Friend WithEvents overlapRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents overlapRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
End Class
