<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GrB_Line1 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ListName1 = New System.Windows.Forms.Label()
        Me.tbx_ListName1 = New System.Windows.Forms.TextBox()
        Me.chk_Disp1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pic_Line1 = New System.Windows.Forms.PictureBox()
        Me.cmd_Color1 = New System.Windows.Forms.Button()
        Me.cmb_Style1 = New System.Windows.Forms.ComboBox()
        Me.cmb_Item1 = New System.Windows.Forms.ComboBox()
        Me.cmd_Cancel = New System.Windows.Forms.Button()
        Me.cmd_ok = New System.Windows.Forms.Button()
        Me.GrB_Line2 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ListName2 = New System.Windows.Forms.Label()
        Me.chk_Disp2 = New System.Windows.Forms.CheckBox()
        Me.tbx_ListName2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pic_Line2 = New System.Windows.Forms.PictureBox()
        Me.cmd_Color2 = New System.Windows.Forms.Button()
        Me.cmb_Style2 = New System.Windows.Forms.ComboBox()
        Me.cmb_Item2 = New System.Windows.Forms.ComboBox()
        Me.Lbl_ListName10 = New System.Windows.Forms.Label()
        Me.tbx_ListName10 = New System.Windows.Forms.TextBox()
        Me.GrB_Line3 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ListName3 = New System.Windows.Forms.Label()
        Me.tbx_ListName3 = New System.Windows.Forms.TextBox()
        Me.chk_Disp3 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Pic_Line3 = New System.Windows.Forms.PictureBox()
        Me.cmd_Color3 = New System.Windows.Forms.Button()
        Me.cmb_Style3 = New System.Windows.Forms.ComboBox()
        Me.cmb_Item3 = New System.Windows.Forms.ComboBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GrB_Line8 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ListName8 = New System.Windows.Forms.Label()
        Me.tbx_ListName8 = New System.Windows.Forms.TextBox()
        Me.chk_Disp8 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Pic_Line8 = New System.Windows.Forms.PictureBox()
        Me.cmd_Color8 = New System.Windows.Forms.Button()
        Me.cmb_Style8 = New System.Windows.Forms.ComboBox()
        Me.cmb_Item8 = New System.Windows.Forms.ComboBox()
        Me.GrB_Line7 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ListName7 = New System.Windows.Forms.Label()
        Me.tbx_ListName7 = New System.Windows.Forms.TextBox()
        Me.chk_Disp7 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Pic_Line7 = New System.Windows.Forms.PictureBox()
        Me.cmd_Color7 = New System.Windows.Forms.Button()
        Me.cmb_Style7 = New System.Windows.Forms.ComboBox()
        Me.cmb_Item7 = New System.Windows.Forms.ComboBox()
        Me.GrB_Line6 = New System.Windows.Forms.GroupBox()
        Me.chk_Disp6 = New System.Windows.Forms.CheckBox()
        Me.cmd_Color6 = New System.Windows.Forms.Button()
        Me.Pic_Line6 = New System.Windows.Forms.PictureBox()
        Me.Lbl_ListName6 = New System.Windows.Forms.Label()
        Me.cmb_Style6 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbx_ListName6 = New System.Windows.Forms.TextBox()
        Me.cmb_Item6 = New System.Windows.Forms.ComboBox()
        Me.GrB_Line5 = New System.Windows.Forms.GroupBox()
        Me.chk_Disp5 = New System.Windows.Forms.CheckBox()
        Me.Lbl_ListName5 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbx_ListName5 = New System.Windows.Forms.TextBox()
        Me.cmb_Item5 = New System.Windows.Forms.ComboBox()
        Me.Pic_Line5 = New System.Windows.Forms.PictureBox()
        Me.cmb_Style5 = New System.Windows.Forms.ComboBox()
        Me.cmd_Color5 = New System.Windows.Forms.Button()
        Me.GrB_Line4 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ListName4 = New System.Windows.Forms.Label()
        Me.tbx_ListName4 = New System.Windows.Forms.TextBox()
        Me.chk_Disp4 = New System.Windows.Forms.CheckBox()
        Me.Pic_Line4 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_Style4 = New System.Windows.Forms.ComboBox()
        Me.cmb_Item4 = New System.Windows.Forms.ComboBox()
        Me.cmd_Color4 = New System.Windows.Forms.Button()
        Me.cmb_Item10 = New System.Windows.Forms.ComboBox()
        Me.cmb_Style10 = New System.Windows.Forms.ComboBox()
        Me.cmd_Color10 = New System.Windows.Forms.Button()
        Me.Pic_Line10 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chk_Disp10 = New System.Windows.Forms.CheckBox()
        Me.GrB_Line10 = New System.Windows.Forms.GroupBox()
        Me.cmb_Item9 = New System.Windows.Forms.ComboBox()
        Me.cmb_Style9 = New System.Windows.Forms.ComboBox()
        Me.cmd_Color9 = New System.Windows.Forms.Button()
        Me.Pic_Line9 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chk_Disp9 = New System.Windows.Forms.CheckBox()
        Me.GrB_Line9 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ListName9 = New System.Windows.Forms.Label()
        Me.tbx_ListName9 = New System.Windows.Forms.TextBox()
        Me.GrB_Line1.SuspendLayout()
        CType(Me.Pic_Line1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line2.SuspendLayout()
        CType(Me.Pic_Line2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line3.SuspendLayout()
        CType(Me.Pic_Line3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line8.SuspendLayout()
        CType(Me.Pic_Line8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line7.SuspendLayout()
        CType(Me.Pic_Line7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line6.SuspendLayout()
        CType(Me.Pic_Line6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line5.SuspendLayout()
        CType(Me.Pic_Line5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line4.SuspendLayout()
        CType(Me.Pic_Line4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Line10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line10.SuspendLayout()
        CType(Me.Pic_Line9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrB_Line9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrB_Line1
        '
        Me.GrB_Line1.Controls.Add(Me.Lbl_ListName1)
        Me.GrB_Line1.Controls.Add(Me.tbx_ListName1)
        Me.GrB_Line1.Controls.Add(Me.chk_Disp1)
        Me.GrB_Line1.Controls.Add(Me.Label1)
        Me.GrB_Line1.Controls.Add(Me.Pic_Line1)
        Me.GrB_Line1.Controls.Add(Me.cmd_Color1)
        Me.GrB_Line1.Controls.Add(Me.cmb_Style1)
        Me.GrB_Line1.Controls.Add(Me.cmb_Item1)
        Me.GrB_Line1.Location = New System.Drawing.Point(3, 3)
        Me.GrB_Line1.Name = "GrB_Line1"
        Me.GrB_Line1.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line1.TabIndex = 0
        Me.GrB_Line1.TabStop = False
        Me.GrB_Line1.Text = "第１罫線"
        '
        'Lbl_ListName1
        '
        Me.Lbl_ListName1.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName1.Name = "Lbl_ListName1"
        Me.Lbl_ListName1.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName1.TabIndex = 2
        Me.Lbl_ListName1.Text = "凡例名称"
        Me.Lbl_ListName1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName1
        '
        Me.tbx_ListName1.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName1.MaxLength = 30
        Me.tbx_ListName1.Name = "tbx_ListName1"
        Me.tbx_ListName1.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName1.TabIndex = 3
        '
        'chk_Disp1
        '
        Me.chk_Disp1.AutoSize = True
        Me.chk_Disp1.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp1.Name = "chk_Disp1"
        Me.chk_Disp1.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp1.TabIndex = 0
        Me.chk_Disp1.Text = "表示"
        Me.chk_Disp1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(433, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "線種"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pic_Line1
        '
        Me.Pic_Line1.BackColor = System.Drawing.Color.White
        Me.Pic_Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line1.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line1.Name = "Pic_Line1"
        Me.Pic_Line1.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line1.TabIndex = 2
        Me.Pic_Line1.TabStop = False
        '
        'cmd_Color1
        '
        Me.cmd_Color1.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color1.Name = "cmd_Color1"
        Me.cmd_Color1.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color1.TabIndex = 6
        Me.cmd_Color1.Text = "色設定"
        Me.cmd_Color1.UseVisualStyleBackColor = True
        '
        'cmb_Style1
        '
        Me.cmb_Style1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style1.FormattingEnabled = True
        Me.cmb_Style1.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style1.Name = "cmb_Style1"
        Me.cmb_Style1.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style1.TabIndex = 5
        Me.cmb_Style1.Tag = "1"
        '
        'cmb_Item1
        '
        Me.cmb_Item1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item1.FormattingEnabled = True
        Me.cmb_Item1.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item1.Name = "cmb_Item1"
        Me.cmb_Item1.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item1.TabIndex = 1
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Cancel.Location = New System.Drawing.Point(592, 616)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.Size = New System.Drawing.Size(89, 29)
        Me.cmd_Cancel.TabIndex = 11
        Me.cmd_Cancel.Text = "キャンセル"
        Me.cmd_Cancel.UseVisualStyleBackColor = True
        '
        'cmd_ok
        '
        Me.cmd_ok.Location = New System.Drawing.Point(486, 616)
        Me.cmd_ok.Name = "cmd_ok"
        Me.cmd_ok.Size = New System.Drawing.Size(89, 29)
        Me.cmd_ok.TabIndex = 10
        Me.cmd_ok.Text = "ＯＫ"
        Me.cmd_ok.UseVisualStyleBackColor = True
        '
        'GrB_Line2
        '
        Me.GrB_Line2.Controls.Add(Me.Lbl_ListName2)
        Me.GrB_Line2.Controls.Add(Me.chk_Disp2)
        Me.GrB_Line2.Controls.Add(Me.tbx_ListName2)
        Me.GrB_Line2.Controls.Add(Me.Label2)
        Me.GrB_Line2.Controls.Add(Me.Pic_Line2)
        Me.GrB_Line2.Controls.Add(Me.cmd_Color2)
        Me.GrB_Line2.Controls.Add(Me.cmb_Style2)
        Me.GrB_Line2.Controls.Add(Me.cmb_Item2)
        Me.GrB_Line2.Location = New System.Drawing.Point(3, 63)
        Me.GrB_Line2.Name = "GrB_Line2"
        Me.GrB_Line2.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line2.TabIndex = 1
        Me.GrB_Line2.TabStop = False
        Me.GrB_Line2.Text = "第２罫線"
        '
        'Lbl_ListName2
        '
        Me.Lbl_ListName2.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName2.Name = "Lbl_ListName2"
        Me.Lbl_ListName2.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName2.TabIndex = 2
        Me.Lbl_ListName2.Text = "凡例名称"
        Me.Lbl_ListName2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Disp2
        '
        Me.chk_Disp2.AutoSize = True
        Me.chk_Disp2.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp2.Name = "chk_Disp2"
        Me.chk_Disp2.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp2.TabIndex = 0
        Me.chk_Disp2.Text = "表示"
        Me.chk_Disp2.UseVisualStyleBackColor = True
        '
        'tbx_ListName2
        '
        Me.tbx_ListName2.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName2.MaxLength = 30
        Me.tbx_ListName2.Name = "tbx_ListName2"
        Me.tbx_ListName2.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(433, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "線種"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pic_Line2
        '
        Me.Pic_Line2.BackColor = System.Drawing.Color.White
        Me.Pic_Line2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line2.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line2.Name = "Pic_Line2"
        Me.Pic_Line2.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line2.TabIndex = 2
        Me.Pic_Line2.TabStop = False
        '
        'cmd_Color2
        '
        Me.cmd_Color2.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color2.Name = "cmd_Color2"
        Me.cmd_Color2.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color2.TabIndex = 6
        Me.cmd_Color2.Text = "色設定"
        Me.cmd_Color2.UseVisualStyleBackColor = True
        '
        'cmb_Style2
        '
        Me.cmb_Style2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style2.FormattingEnabled = True
        Me.cmb_Style2.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style2.Name = "cmb_Style2"
        Me.cmb_Style2.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style2.TabIndex = 5
        Me.cmb_Style2.Tag = "2"
        '
        'cmb_Item2
        '
        Me.cmb_Item2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item2.FormattingEnabled = True
        Me.cmb_Item2.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item2.Name = "cmb_Item2"
        Me.cmb_Item2.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item2.TabIndex = 1
        '
        'Lbl_ListName10
        '
        Me.Lbl_ListName10.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName10.Name = "Lbl_ListName10"
        Me.Lbl_ListName10.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName10.TabIndex = 2
        Me.Lbl_ListName10.Text = "凡例名称"
        Me.Lbl_ListName10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName10
        '
        Me.tbx_ListName10.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName10.MaxLength = 30
        Me.tbx_ListName10.Name = "tbx_ListName10"
        Me.tbx_ListName10.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName10.TabIndex = 3
        '
        'GrB_Line3
        '
        Me.GrB_Line3.Controls.Add(Me.Lbl_ListName3)
        Me.GrB_Line3.Controls.Add(Me.tbx_ListName3)
        Me.GrB_Line3.Controls.Add(Me.chk_Disp3)
        Me.GrB_Line3.Controls.Add(Me.Label3)
        Me.GrB_Line3.Controls.Add(Me.Pic_Line3)
        Me.GrB_Line3.Controls.Add(Me.cmd_Color3)
        Me.GrB_Line3.Controls.Add(Me.cmb_Style3)
        Me.GrB_Line3.Controls.Add(Me.cmb_Item3)
        Me.GrB_Line3.Location = New System.Drawing.Point(3, 123)
        Me.GrB_Line3.Name = "GrB_Line3"
        Me.GrB_Line3.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line3.TabIndex = 2
        Me.GrB_Line3.TabStop = False
        Me.GrB_Line3.Text = "第３罫線"
        '
        'Lbl_ListName3
        '
        Me.Lbl_ListName3.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName3.Name = "Lbl_ListName3"
        Me.Lbl_ListName3.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName3.TabIndex = 2
        Me.Lbl_ListName3.Text = "凡例名称"
        Me.Lbl_ListName3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName3
        '
        Me.tbx_ListName3.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName3.MaxLength = 30
        Me.tbx_ListName3.Name = "tbx_ListName3"
        Me.tbx_ListName3.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName3.TabIndex = 3
        '
        'chk_Disp3
        '
        Me.chk_Disp3.AutoSize = True
        Me.chk_Disp3.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp3.Name = "chk_Disp3"
        Me.chk_Disp3.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp3.TabIndex = 0
        Me.chk_Disp3.Text = "表示"
        Me.chk_Disp3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(433, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "線種"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pic_Line3
        '
        Me.Pic_Line3.BackColor = System.Drawing.Color.White
        Me.Pic_Line3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line3.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line3.Name = "Pic_Line3"
        Me.Pic_Line3.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line3.TabIndex = 2
        Me.Pic_Line3.TabStop = False
        '
        'cmd_Color3
        '
        Me.cmd_Color3.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color3.Name = "cmd_Color3"
        Me.cmd_Color3.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color3.TabIndex = 6
        Me.cmd_Color3.Text = "色設定"
        Me.cmd_Color3.UseVisualStyleBackColor = True
        '
        'cmb_Style3
        '
        Me.cmb_Style3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style3.FormattingEnabled = True
        Me.cmb_Style3.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style3.Name = "cmb_Style3"
        Me.cmb_Style3.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style3.TabIndex = 5
        Me.cmb_Style3.Tag = "3"
        '
        'cmb_Item3
        '
        Me.cmb_Item3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item3.FormattingEnabled = True
        Me.cmb_Item3.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item3.Name = "cmb_Item3"
        Me.cmb_Item3.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item3.TabIndex = 1
        '
        'GrB_Line8
        '
        Me.GrB_Line8.Controls.Add(Me.Lbl_ListName8)
        Me.GrB_Line8.Controls.Add(Me.tbx_ListName8)
        Me.GrB_Line8.Controls.Add(Me.chk_Disp8)
        Me.GrB_Line8.Controls.Add(Me.Label8)
        Me.GrB_Line8.Controls.Add(Me.Pic_Line8)
        Me.GrB_Line8.Controls.Add(Me.cmd_Color8)
        Me.GrB_Line8.Controls.Add(Me.cmb_Style8)
        Me.GrB_Line8.Controls.Add(Me.cmb_Item8)
        Me.GrB_Line8.Location = New System.Drawing.Point(3, 427)
        Me.GrB_Line8.Name = "GrB_Line8"
        Me.GrB_Line8.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line8.TabIndex = 7
        Me.GrB_Line8.TabStop = False
        Me.GrB_Line8.Text = "第８罫線"
        '
        'Lbl_ListName8
        '
        Me.Lbl_ListName8.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName8.Name = "Lbl_ListName8"
        Me.Lbl_ListName8.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName8.TabIndex = 2
        Me.Lbl_ListName8.Text = "凡例名称"
        Me.Lbl_ListName8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName8
        '
        Me.tbx_ListName8.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName8.MaxLength = 30
        Me.tbx_ListName8.Name = "tbx_ListName8"
        Me.tbx_ListName8.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName8.TabIndex = 3
        '
        'chk_Disp8
        '
        Me.chk_Disp8.AutoSize = True
        Me.chk_Disp8.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp8.Name = "chk_Disp8"
        Me.chk_Disp8.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp8.TabIndex = 0
        Me.chk_Disp8.Text = "表示"
        Me.chk_Disp8.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(433, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "線種"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pic_Line8
        '
        Me.Pic_Line8.BackColor = System.Drawing.Color.White
        Me.Pic_Line8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line8.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line8.Name = "Pic_Line8"
        Me.Pic_Line8.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line8.TabIndex = 2
        Me.Pic_Line8.TabStop = False
        '
        'cmd_Color8
        '
        Me.cmd_Color8.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color8.Name = "cmd_Color8"
        Me.cmd_Color8.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color8.TabIndex = 6
        Me.cmd_Color8.Text = "色設定"
        Me.cmd_Color8.UseVisualStyleBackColor = True
        '
        'cmb_Style8
        '
        Me.cmb_Style8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style8.FormattingEnabled = True
        Me.cmb_Style8.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style8.Name = "cmb_Style8"
        Me.cmb_Style8.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style8.TabIndex = 5
        Me.cmb_Style8.Tag = "4"
        '
        'cmb_Item8
        '
        Me.cmb_Item8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item8.FormattingEnabled = True
        Me.cmb_Item8.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item8.Name = "cmb_Item8"
        Me.cmb_Item8.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item8.TabIndex = 1
        '
        'GrB_Line7
        '
        Me.GrB_Line7.Controls.Add(Me.Lbl_ListName7)
        Me.GrB_Line7.Controls.Add(Me.tbx_ListName7)
        Me.GrB_Line7.Controls.Add(Me.chk_Disp7)
        Me.GrB_Line7.Controls.Add(Me.Label7)
        Me.GrB_Line7.Controls.Add(Me.Pic_Line7)
        Me.GrB_Line7.Controls.Add(Me.cmd_Color7)
        Me.GrB_Line7.Controls.Add(Me.cmb_Style7)
        Me.GrB_Line7.Controls.Add(Me.cmb_Item7)
        Me.GrB_Line7.Location = New System.Drawing.Point(3, 367)
        Me.GrB_Line7.Name = "GrB_Line7"
        Me.GrB_Line7.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line7.TabIndex = 6
        Me.GrB_Line7.TabStop = False
        Me.GrB_Line7.Text = "第７罫線"
        '
        'Lbl_ListName7
        '
        Me.Lbl_ListName7.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName7.Name = "Lbl_ListName7"
        Me.Lbl_ListName7.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName7.TabIndex = 2
        Me.Lbl_ListName7.Text = "凡例名称"
        Me.Lbl_ListName7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName7
        '
        Me.tbx_ListName7.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName7.MaxLength = 30
        Me.tbx_ListName7.Name = "tbx_ListName7"
        Me.tbx_ListName7.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName7.TabIndex = 3
        '
        'chk_Disp7
        '
        Me.chk_Disp7.AutoSize = True
        Me.chk_Disp7.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp7.Name = "chk_Disp7"
        Me.chk_Disp7.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp7.TabIndex = 0
        Me.chk_Disp7.Text = "表示"
        Me.chk_Disp7.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(433, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "線種"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pic_Line7
        '
        Me.Pic_Line7.BackColor = System.Drawing.Color.White
        Me.Pic_Line7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line7.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line7.Name = "Pic_Line7"
        Me.Pic_Line7.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line7.TabIndex = 2
        Me.Pic_Line7.TabStop = False
        '
        'cmd_Color7
        '
        Me.cmd_Color7.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color7.Name = "cmd_Color7"
        Me.cmd_Color7.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color7.TabIndex = 6
        Me.cmd_Color7.Text = "色設定"
        Me.cmd_Color7.UseVisualStyleBackColor = True
        '
        'cmb_Style7
        '
        Me.cmb_Style7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style7.FormattingEnabled = True
        Me.cmb_Style7.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style7.Name = "cmb_Style7"
        Me.cmb_Style7.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style7.TabIndex = 5
        Me.cmb_Style7.Tag = "3"
        '
        'cmb_Item7
        '
        Me.cmb_Item7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item7.FormattingEnabled = True
        Me.cmb_Item7.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item7.Name = "cmb_Item7"
        Me.cmb_Item7.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item7.TabIndex = 1
        '
        'GrB_Line6
        '
        Me.GrB_Line6.Controls.Add(Me.chk_Disp6)
        Me.GrB_Line6.Controls.Add(Me.cmd_Color6)
        Me.GrB_Line6.Controls.Add(Me.Pic_Line6)
        Me.GrB_Line6.Controls.Add(Me.Lbl_ListName6)
        Me.GrB_Line6.Controls.Add(Me.cmb_Style6)
        Me.GrB_Line6.Controls.Add(Me.Label6)
        Me.GrB_Line6.Controls.Add(Me.tbx_ListName6)
        Me.GrB_Line6.Controls.Add(Me.cmb_Item6)
        Me.GrB_Line6.Location = New System.Drawing.Point(3, 307)
        Me.GrB_Line6.Name = "GrB_Line6"
        Me.GrB_Line6.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line6.TabIndex = 5
        Me.GrB_Line6.TabStop = False
        Me.GrB_Line6.Text = "第６罫線"
        '
        'chk_Disp6
        '
        Me.chk_Disp6.AutoSize = True
        Me.chk_Disp6.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp6.Name = "chk_Disp6"
        Me.chk_Disp6.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp6.TabIndex = 0
        Me.chk_Disp6.Text = "表示"
        Me.chk_Disp6.UseVisualStyleBackColor = True
        '
        'cmd_Color6
        '
        Me.cmd_Color6.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color6.Name = "cmd_Color6"
        Me.cmd_Color6.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color6.TabIndex = 6
        Me.cmd_Color6.Text = "色設定"
        Me.cmd_Color6.UseVisualStyleBackColor = True
        '
        'Pic_Line6
        '
        Me.Pic_Line6.BackColor = System.Drawing.Color.White
        Me.Pic_Line6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line6.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line6.Name = "Pic_Line6"
        Me.Pic_Line6.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line6.TabIndex = 2
        Me.Pic_Line6.TabStop = False
        '
        'Lbl_ListName6
        '
        Me.Lbl_ListName6.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName6.Name = "Lbl_ListName6"
        Me.Lbl_ListName6.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName6.TabIndex = 2
        Me.Lbl_ListName6.Text = "凡例名称"
        Me.Lbl_ListName6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_Style6
        '
        Me.cmb_Style6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style6.FormattingEnabled = True
        Me.cmb_Style6.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style6.Name = "cmb_Style6"
        Me.cmb_Style6.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style6.TabIndex = 5
        Me.cmb_Style6.Tag = "2"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(433, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "線種"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName6
        '
        Me.tbx_ListName6.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName6.MaxLength = 30
        Me.tbx_ListName6.Name = "tbx_ListName6"
        Me.tbx_ListName6.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName6.TabIndex = 3
        '
        'cmb_Item6
        '
        Me.cmb_Item6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item6.FormattingEnabled = True
        Me.cmb_Item6.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item6.Name = "cmb_Item6"
        Me.cmb_Item6.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item6.TabIndex = 1
        '
        'GrB_Line5
        '
        Me.GrB_Line5.Controls.Add(Me.chk_Disp5)
        Me.GrB_Line5.Controls.Add(Me.Lbl_ListName5)
        Me.GrB_Line5.Controls.Add(Me.Label5)
        Me.GrB_Line5.Controls.Add(Me.tbx_ListName5)
        Me.GrB_Line5.Controls.Add(Me.cmb_Item5)
        Me.GrB_Line5.Controls.Add(Me.Pic_Line5)
        Me.GrB_Line5.Controls.Add(Me.cmb_Style5)
        Me.GrB_Line5.Controls.Add(Me.cmd_Color5)
        Me.GrB_Line5.Location = New System.Drawing.Point(3, 243)
        Me.GrB_Line5.Name = "GrB_Line5"
        Me.GrB_Line5.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line5.TabIndex = 4
        Me.GrB_Line5.TabStop = False
        Me.GrB_Line5.Text = "第５罫線"
        '
        'chk_Disp5
        '
        Me.chk_Disp5.AutoSize = True
        Me.chk_Disp5.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp5.Name = "chk_Disp5"
        Me.chk_Disp5.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp5.TabIndex = 0
        Me.chk_Disp5.Text = "表示"
        Me.chk_Disp5.UseVisualStyleBackColor = True
        '
        'Lbl_ListName5
        '
        Me.Lbl_ListName5.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName5.Name = "Lbl_ListName5"
        Me.Lbl_ListName5.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName5.TabIndex = 2
        Me.Lbl_ListName5.Text = "凡例名称"
        Me.Lbl_ListName5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(433, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "線種"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName5
        '
        Me.tbx_ListName5.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName5.MaxLength = 30
        Me.tbx_ListName5.Name = "tbx_ListName5"
        Me.tbx_ListName5.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName5.TabIndex = 3
        '
        'cmb_Item5
        '
        Me.cmb_Item5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item5.FormattingEnabled = True
        Me.cmb_Item5.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item5.Name = "cmb_Item5"
        Me.cmb_Item5.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item5.TabIndex = 1
        '
        'Pic_Line5
        '
        Me.Pic_Line5.BackColor = System.Drawing.Color.White
        Me.Pic_Line5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line5.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line5.Name = "Pic_Line5"
        Me.Pic_Line5.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line5.TabIndex = 2
        Me.Pic_Line5.TabStop = False
        '
        'cmb_Style5
        '
        Me.cmb_Style5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style5.FormattingEnabled = True
        Me.cmb_Style5.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style5.Name = "cmb_Style5"
        Me.cmb_Style5.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style5.TabIndex = 5
        Me.cmb_Style5.Tag = "1"
        '
        'cmd_Color5
        '
        Me.cmd_Color5.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color5.Name = "cmd_Color5"
        Me.cmd_Color5.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color5.TabIndex = 6
        Me.cmd_Color5.Text = "色設定"
        Me.cmd_Color5.UseVisualStyleBackColor = True
        '
        'GrB_Line4
        '
        Me.GrB_Line4.Controls.Add(Me.Lbl_ListName4)
        Me.GrB_Line4.Controls.Add(Me.tbx_ListName4)
        Me.GrB_Line4.Controls.Add(Me.chk_Disp4)
        Me.GrB_Line4.Controls.Add(Me.Pic_Line4)
        Me.GrB_Line4.Controls.Add(Me.Label4)
        Me.GrB_Line4.Controls.Add(Me.cmb_Style4)
        Me.GrB_Line4.Controls.Add(Me.cmb_Item4)
        Me.GrB_Line4.Controls.Add(Me.cmd_Color4)
        Me.GrB_Line4.Location = New System.Drawing.Point(3, 183)
        Me.GrB_Line4.Name = "GrB_Line4"
        Me.GrB_Line4.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line4.TabIndex = 3
        Me.GrB_Line4.TabStop = False
        Me.GrB_Line4.Text = "第４罫線"
        '
        'Lbl_ListName4
        '
        Me.Lbl_ListName4.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName4.Name = "Lbl_ListName4"
        Me.Lbl_ListName4.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName4.TabIndex = 2
        Me.Lbl_ListName4.Text = "凡例名称"
        Me.Lbl_ListName4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName4
        '
        Me.tbx_ListName4.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName4.MaxLength = 30
        Me.tbx_ListName4.Name = "tbx_ListName4"
        Me.tbx_ListName4.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName4.TabIndex = 3
        '
        'chk_Disp4
        '
        Me.chk_Disp4.AutoSize = True
        Me.chk_Disp4.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp4.Name = "chk_Disp4"
        Me.chk_Disp4.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp4.TabIndex = 0
        Me.chk_Disp4.Text = "表示"
        Me.chk_Disp4.UseVisualStyleBackColor = True
        '
        'Pic_Line4
        '
        Me.Pic_Line4.BackColor = System.Drawing.Color.White
        Me.Pic_Line4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line4.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line4.Name = "Pic_Line4"
        Me.Pic_Line4.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line4.TabIndex = 2
        Me.Pic_Line4.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(433, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "線種"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_Style4
        '
        Me.cmb_Style4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style4.FormattingEnabled = True
        Me.cmb_Style4.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style4.Name = "cmb_Style4"
        Me.cmb_Style4.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style4.TabIndex = 5
        Me.cmb_Style4.Tag = "4"
        '
        'cmb_Item4
        '
        Me.cmb_Item4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item4.FormattingEnabled = True
        Me.cmb_Item4.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item4.Name = "cmb_Item4"
        Me.cmb_Item4.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item4.TabIndex = 1
        '
        'cmd_Color4
        '
        Me.cmd_Color4.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color4.Name = "cmd_Color4"
        Me.cmd_Color4.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color4.TabIndex = 6
        Me.cmd_Color4.Text = "色設定"
        Me.cmd_Color4.UseVisualStyleBackColor = True
        '
        'cmb_Item10
        '
        Me.cmb_Item10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item10.FormattingEnabled = True
        Me.cmb_Item10.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item10.Name = "cmb_Item10"
        Me.cmb_Item10.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item10.TabIndex = 1
        '
        'cmb_Style10
        '
        Me.cmb_Style10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style10.FormattingEnabled = True
        Me.cmb_Style10.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style10.Name = "cmb_Style10"
        Me.cmb_Style10.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style10.TabIndex = 5
        Me.cmb_Style10.Tag = "4"
        '
        'cmd_Color10
        '
        Me.cmd_Color10.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color10.Name = "cmd_Color10"
        Me.cmd_Color10.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color10.TabIndex = 6
        Me.cmd_Color10.Text = "色設定"
        Me.cmd_Color10.UseVisualStyleBackColor = True
        '
        'Pic_Line10
        '
        Me.Pic_Line10.BackColor = System.Drawing.Color.White
        Me.Pic_Line10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line10.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line10.Name = "Pic_Line10"
        Me.Pic_Line10.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line10.TabIndex = 2
        Me.Pic_Line10.TabStop = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(433, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 17)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "線種"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Disp10
        '
        Me.chk_Disp10.AutoSize = True
        Me.chk_Disp10.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp10.Name = "chk_Disp10"
        Me.chk_Disp10.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp10.TabIndex = 0
        Me.chk_Disp10.Text = "表示"
        Me.chk_Disp10.UseVisualStyleBackColor = True
        '
        'GrB_Line10
        '
        Me.GrB_Line10.Controls.Add(Me.Lbl_ListName10)
        Me.GrB_Line10.Controls.Add(Me.chk_Disp10)
        Me.GrB_Line10.Controls.Add(Me.Label10)
        Me.GrB_Line10.Controls.Add(Me.tbx_ListName10)
        Me.GrB_Line10.Controls.Add(Me.Pic_Line10)
        Me.GrB_Line10.Controls.Add(Me.cmd_Color10)
        Me.GrB_Line10.Controls.Add(Me.cmb_Style10)
        Me.GrB_Line10.Controls.Add(Me.cmb_Item10)
        Me.GrB_Line10.Location = New System.Drawing.Point(3, 547)
        Me.GrB_Line10.Name = "GrB_Line10"
        Me.GrB_Line10.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line10.TabIndex = 9
        Me.GrB_Line10.TabStop = False
        Me.GrB_Line10.Text = "第１０罫線"
        '
        'cmb_Item9
        '
        Me.cmb_Item9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Item9.FormattingEnabled = True
        Me.cmb_Item9.Location = New System.Drawing.Point(66, 28)
        Me.cmb_Item9.Name = "cmb_Item9"
        Me.cmb_Item9.Size = New System.Drawing.Size(148, 20)
        Me.cmb_Item9.TabIndex = 1
        '
        'cmb_Style9
        '
        Me.cmb_Style9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Style9.FormattingEnabled = True
        Me.cmb_Style9.Location = New System.Drawing.Point(499, 28)
        Me.cmb_Style9.Name = "cmb_Style9"
        Me.cmb_Style9.Size = New System.Drawing.Size(185, 20)
        Me.cmb_Style9.TabIndex = 5
        Me.cmb_Style9.Tag = "3"
        '
        'cmd_Color9
        '
        Me.cmd_Color9.Location = New System.Drawing.Point(690, 28)
        Me.cmd_Color9.Name = "cmd_Color9"
        Me.cmd_Color9.Size = New System.Drawing.Size(62, 19)
        Me.cmd_Color9.TabIndex = 6
        Me.cmd_Color9.Text = "色設定"
        Me.cmd_Color9.UseVisualStyleBackColor = True
        '
        'Pic_Line9
        '
        Me.Pic_Line9.BackColor = System.Drawing.Color.White
        Me.Pic_Line9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Line9.Location = New System.Drawing.Point(499, 11)
        Me.Pic_Line9.Name = "Pic_Line9"
        Me.Pic_Line9.Size = New System.Drawing.Size(253, 11)
        Me.Pic_Line9.TabIndex = 2
        Me.Pic_Line9.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(433, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "線種"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Disp9
        '
        Me.chk_Disp9.AutoSize = True
        Me.chk_Disp9.Location = New System.Drawing.Point(8, 22)
        Me.chk_Disp9.Name = "chk_Disp9"
        Me.chk_Disp9.Size = New System.Drawing.Size(48, 16)
        Me.chk_Disp9.TabIndex = 0
        Me.chk_Disp9.Text = "表示"
        Me.chk_Disp9.UseVisualStyleBackColor = True
        '
        'GrB_Line9
        '
        Me.GrB_Line9.Controls.Add(Me.Lbl_ListName9)
        Me.GrB_Line9.Controls.Add(Me.tbx_ListName9)
        Me.GrB_Line9.Controls.Add(Me.chk_Disp9)
        Me.GrB_Line9.Controls.Add(Me.Label9)
        Me.GrB_Line9.Controls.Add(Me.Pic_Line9)
        Me.GrB_Line9.Controls.Add(Me.cmd_Color9)
        Me.GrB_Line9.Controls.Add(Me.cmb_Style9)
        Me.GrB_Line9.Controls.Add(Me.cmb_Item9)
        Me.GrB_Line9.Location = New System.Drawing.Point(3, 487)
        Me.GrB_Line9.Name = "GrB_Line9"
        Me.GrB_Line9.Size = New System.Drawing.Size(758, 54)
        Me.GrB_Line9.TabIndex = 8
        Me.GrB_Line9.TabStop = False
        Me.GrB_Line9.Text = "第９罫線"
        '
        'Lbl_ListName9
        '
        Me.Lbl_ListName9.Location = New System.Drawing.Point(229, 31)
        Me.Lbl_ListName9.Name = "Lbl_ListName9"
        Me.Lbl_ListName9.Size = New System.Drawing.Size(65, 17)
        Me.Lbl_ListName9.TabIndex = 2
        Me.Lbl_ListName9.Text = "凡例名称"
        Me.Lbl_ListName9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_ListName9
        '
        Me.tbx_ListName9.Location = New System.Drawing.Point(296, 28)
        Me.tbx_ListName9.MaxLength = 30
        Me.tbx_ListName9.Name = "tbx_ListName9"
        Me.tbx_ListName9.Size = New System.Drawing.Size(132, 19)
        Me.tbx_ListName9.TabIndex = 3
        '
        'Form3
        '
        Me.AcceptButton = Me.cmd_ok
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmd_Cancel
        Me.ClientSize = New System.Drawing.Size(773, 657)
        Me.Controls.Add(Me.GrB_Line10)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.cmd_ok)
        Me.Controls.Add(Me.GrB_Line9)
        Me.Controls.Add(Me.GrB_Line8)
        Me.Controls.Add(Me.GrB_Line4)
        Me.Controls.Add(Me.GrB_Line7)
        Me.Controls.Add(Me.GrB_Line6)
        Me.Controls.Add(Me.GrB_Line5)
        Me.Controls.Add(Me.GrB_Line3)
        Me.Controls.Add(Me.GrB_Line2)
        Me.Controls.Add(Me.GrB_Line1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "グラフ表示設定"
        Me.TopMost = True
        Me.GrB_Line1.ResumeLayout(False)
        Me.GrB_Line1.PerformLayout()
        CType(Me.Pic_Line1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line2.ResumeLayout(False)
        Me.GrB_Line2.PerformLayout()
        CType(Me.Pic_Line2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line3.ResumeLayout(False)
        Me.GrB_Line3.PerformLayout()
        CType(Me.Pic_Line3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line8.ResumeLayout(False)
        Me.GrB_Line8.PerformLayout()
        CType(Me.Pic_Line8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line7.ResumeLayout(False)
        Me.GrB_Line7.PerformLayout()
        CType(Me.Pic_Line7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line6.ResumeLayout(False)
        Me.GrB_Line6.PerformLayout()
        CType(Me.Pic_Line6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line5.ResumeLayout(False)
        Me.GrB_Line5.PerformLayout()
        CType(Me.Pic_Line5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line4.ResumeLayout(False)
        Me.GrB_Line4.PerformLayout()
        CType(Me.Pic_Line4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Line10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line10.ResumeLayout(False)
        Me.GrB_Line10.PerformLayout()
        CType(Me.Pic_Line9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrB_Line9.ResumeLayout(False)
        Me.GrB_Line9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrB_Line1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Item1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Style1 As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_Line1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Color1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_ok As System.Windows.Forms.Button
    Friend WithEvents GrB_Line2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Pic_Line2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Color2 As System.Windows.Forms.Button
    Friend WithEvents cmb_Style2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Item2 As System.Windows.Forms.ComboBox
    Friend WithEvents GrB_Line3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Pic_Line3 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Color3 As System.Windows.Forms.Button
    Friend WithEvents cmb_Style3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Item3 As System.Windows.Forms.ComboBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents chk_Disp1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Disp2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Disp3 As System.Windows.Forms.CheckBox
    Friend WithEvents GrB_Line8 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Disp8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Pic_Line8 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Color8 As System.Windows.Forms.Button
    Friend WithEvents cmb_Style8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Item8 As System.Windows.Forms.ComboBox
    Friend WithEvents GrB_Line7 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Disp7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Pic_Line7 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Color7 As System.Windows.Forms.Button
    Friend WithEvents cmb_Style7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Item7 As System.Windows.Forms.ComboBox
    Friend WithEvents GrB_Line6 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Disp6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Pic_Line6 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Color6 As System.Windows.Forms.Button
    Friend WithEvents cmb_Style6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Item6 As System.Windows.Forms.ComboBox
    Friend WithEvents GrB_Line5 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Disp5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pic_Line5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Color5 As System.Windows.Forms.Button
    Friend WithEvents cmb_Style5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Item5 As System.Windows.Forms.ComboBox
    Friend WithEvents tbx_ListName1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_ListName10 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName10 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName3 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName3 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName6 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName6 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName5 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName5 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName7 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName7 As System.Windows.Forms.TextBox
    Friend WithEvents GrB_Line4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Item10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Item4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Style10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Style4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmd_Color10 As System.Windows.Forms.Button
    Friend WithEvents cmd_Color4 As System.Windows.Forms.Button
    Friend WithEvents Pic_Line10 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Line4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chk_Disp10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Disp4 As System.Windows.Forms.CheckBox
    Friend WithEvents GrB_Line10 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Item9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Style9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmd_Color9 As System.Windows.Forms.Button
    Friend WithEvents Pic_Line9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chk_Disp9 As System.Windows.Forms.CheckBox
    Friend WithEvents GrB_Line9 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_ListName8 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName8 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName2 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName9 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName9 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ListName4 As System.Windows.Forms.Label
    Friend WithEvents tbx_ListName4 As System.Windows.Forms.TextBox
End Class
