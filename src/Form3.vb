''' <summary>
''' Lets the user assign each of ten graph lines to a data item and set its legend name, dash style,
''' colour and visibility flag, then writes those choices into g_cInitData and g_cListName.
''' Form3_Load fills the control arrays first, builds each item combo from the flagged columns and
''' selects the saved item. That selection raises cmb_Items_SelectedIndexChanged, which pulls the
''' stored name, style and colour for the item into the per-line arrays p_intStyle and p_objColor
''' and redraws the sample line. The style combos and colour buttons change those arrays and redraw
''' through MakeLine, which draws on a bitmap that AutoGraphics creates once per PictureBox. OK
''' rejects duplicate items, stores the selections, sets DataKind(0) from the first checked line
''' that matches a known item, and saves names, styles and colours keyed by each item's index;
''' Cancel closes without writing anything.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control arrays and combo contents are built later, in Form3_Load, not in this
    ''' constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#Region "宣言部"
    ''' <summary>
    ''' Dash style for line i+1. Values 0 to 4 equal both the style combo index and the DashStyle
    ''' value that MakeLine casts them to. Any other value is reset to 0 on load and again on OK.
    ''' </summary>
    Private p_intStyle(9) As Integer
    ''' <summary>
    ''' Colour for line i+1. It is filled from g_cListName when an item is selected and replaced by
    ''' the colour dialog. A slot with no saved item keeps the default Color.Empty until one is
    ''' chosen.
    ''' </summary>
    Private p_objColor(9) As Color
    Private SJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_Jis")

    'コントロール配列
    Dim tbx_ListNames(9) As TextBox
    ''' <summary>
    ''' Index i of each control array holds line i+1's control. Control_Init fills them, and the
    ''' shared handlers find the sender's index by comparing Name values, so these names must stay
    ''' unique.
    ''' </summary>
    Dim cmb_Items(9) As ComboBox
    Dim cmb_Styles(9) As ComboBox
    Dim pic_Lines(9) As PictureBox

#End Region

#Region "イベント処理"
    ''' <summary>
    ''' The order of steps matters here: the arrays are filled, captions are set, the item combos
    ''' are filled, saved styles and colours are loaded, and only then are items selected per line.
    ''' Selecting an item fires handlers that read the arrays and the combo contents.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer
        ' Counts the data items offered in every item combo. Line N's group is enabled and given a
        ' selection only when intGraph is at least N, so the fallback index N exists.
        Dim intGraph As Integer = 0
        ' Item index per line. It stays 0 for a line with no saved item name.
        Dim idx(9) As Integer

        'コントロールのプロパティを設定
        Control_Init()

        ' Every group shares the GL_STY and GL_COLOR keys; only the group caption key differs per
        ' line.
        Text = rm.getString("GL_TAI")       '凡例設定 文字列取得

        GrB_Line1.Text = rm.getString("GL_1")         '１罫線 文字列取得
        Label1.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color1.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line2.Text = rm.getString("GL_2")         '２罫線 文字列取得
        Label2.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color2.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line3.Text = rm.getString("GL_3")         '３罫線 文字列取得
        Label3.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color3.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line4.Text = rm.getString("GL_4")         '４罫線 文字列取得
        Label4.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color4.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line5.Text = rm.getString("GL_5")         '５罫線 文字列取得
        Label5.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color5.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line6.Text = rm.getString("GL_6")         '６罫線 文字列取得
        Label6.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color6.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line7.Text = rm.getString("GL_7")         '７罫線 文字列取得
        Label7.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color7.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line8.Text = rm.getString("GL_8")         '８罫線 文字列取得
        Label8.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color8.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line9.Text = rm.getString("GL_9")         '９罫線 文字列取得
        Label9.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color9.Text = rm.getString("GL_COLOR")   '色設定文字列

        GrB_Line10.Text = rm.getString("GL_10")         '１０罫線 文字列取得
        Label10.Text = rm.getString("GL_STY")        '線種   文字列取得
        cmd_Color10.Text = rm.getString("GL_COLOR")   '色設定文字列

        'コントロールの表示を設定
        chk_Disp1.Text = rm.getString("DISP")

        chk_Disp2.Text = rm.getString("DISP")

        chk_Disp3.Text = rm.getString("DISP")

        chk_Disp4.Text = rm.getString("DISP")

        chk_Disp5.Text = rm.getString("DISP")

        chk_Disp6.Text = rm.getString("DISP")

        chk_Disp7.Text = rm.getString("DISP")

        chk_Disp8.Text = rm.getString("DISP")

        chk_Disp9.Text = rm.getString("DISP")

        chk_Disp10.Text = rm.getString("DISP")

        ' 表示なし項目を追加
        ' コンボボックス：表示項目　表示なし
        cmb_Item1.Items.Clear()
        ' Each item combo starts with the NASI entry at index 0, so real items begin at index 1.
        ' ComboBoxSetTest's fallback index N for line N relies on this offset.
        cmb_Item1.Items.Add(rm.getString("NASI"))
        cmb_Item2.Items.Clear()
        cmb_Item2.Items.Add(rm.getString("NASI"))
        cmb_Item3.Items.Clear()
        cmb_Item3.Items.Add(rm.getString("NASI"))
        cmb_Item4.Items.Clear()
        cmb_Item4.Items.Add(rm.getString("NASI"))
        cmb_Item5.Items.Clear()
        cmb_Item5.Items.Add(rm.getString("NASI"))
        cmb_Item6.Items.Clear()
        cmb_Item6.Items.Add(rm.getString("NASI"))
        cmb_Item7.Items.Clear()
        cmb_Item7.Items.Add(rm.getString("NASI"))
        cmb_Item8.Items.Clear()
        cmb_Item8.Items.Add(rm.getString("NASI"))
        cmb_Item9.Items.Clear()
        cmb_Item9.Items.Add(rm.getString("NASI"))
        cmb_Item10.Items.Clear()
        cmb_Item10.Items.Add(rm.getString("NASI"))

        'グラフ表示のアイテムリストデータを作成する
        For j = 5 To 28
            ' Columns 5 to 28 whose flag is set are appended to all ten combos in the same order.
            ' For example, flags set only for 5, 9 and 12 give intGraph = 3 and entries NASI, item
            ' 5, item 9, item 12 in every combo.
            If g_bColFlg(j) Then
                intGraph = intGraph + 1
                'コンボボックスにアイテムをセット（コントロール配列）
                'コンボボックス：表示項目
                For i = 0 To 9
                    cmb_Items(i).Items.Add(g_cResxMng(j))
                Next i
            End If
        Next j

        'コンボボックス:線と色項目種類設定
        cmb_Style1.Items.Clear()
        ' All ten style combos get the same five entries in the same order, so a combo index is
        ' directly a dash style of 0 to 4.
        cmb_Style1.Items.Add(rm.getString("GL_STY1"))
        cmb_Style1.Items.Add(rm.getString("GL_STY2"))
        cmb_Style1.Items.Add(rm.getString("GL_STY3"))
        cmb_Style1.Items.Add(rm.getString("GL_STY4"))
        cmb_Style1.Items.Add(rm.getString("GL_STY5"))

        cmb_Style2.Items.Clear()
        cmb_Style2.Items.Add(rm.getString("GL_STY1"))
        cmb_Style2.Items.Add(rm.getString("GL_STY2"))
        cmb_Style2.Items.Add(rm.getString("GL_STY3"))
        cmb_Style2.Items.Add(rm.getString("GL_STY4"))
        cmb_Style2.Items.Add(rm.getString("GL_STY5"))

        cmb_Style3.Items.Clear()
        cmb_Style3.Items.Add(rm.getString("GL_STY1"))
        cmb_Style3.Items.Add(rm.getString("GL_STY2"))
        cmb_Style3.Items.Add(rm.getString("GL_STY3"))
        cmb_Style3.Items.Add(rm.getString("GL_STY4"))
        cmb_Style3.Items.Add(rm.getString("GL_STY5"))

        cmb_Style4.Items.Clear()
        cmb_Style4.Items.Add(rm.getString("GL_STY1"))
        cmb_Style4.Items.Add(rm.getString("GL_STY2"))
        cmb_Style4.Items.Add(rm.getString("GL_STY3"))
        cmb_Style4.Items.Add(rm.getString("GL_STY4"))
        cmb_Style4.Items.Add(rm.getString("GL_STY5"))

        cmb_Style5.Items.Clear()
        cmb_Style5.Items.Add(rm.getString("GL_STY1"))
        cmb_Style5.Items.Add(rm.getString("GL_STY2"))
        cmb_Style5.Items.Add(rm.getString("GL_STY3"))
        cmb_Style5.Items.Add(rm.getString("GL_STY4"))
        cmb_Style5.Items.Add(rm.getString("GL_STY5"))

        cmb_Style6.Items.Clear()
        cmb_Style6.Items.Add(rm.getString("GL_STY1"))
        cmb_Style6.Items.Add(rm.getString("GL_STY2"))
        cmb_Style6.Items.Add(rm.getString("GL_STY3"))
        cmb_Style6.Items.Add(rm.getString("GL_STY4"))
        cmb_Style6.Items.Add(rm.getString("GL_STY5"))

        cmb_Style7.Items.Clear()
        cmb_Style7.Items.Add(rm.getString("GL_STY1"))
        cmb_Style7.Items.Add(rm.getString("GL_STY2"))
        cmb_Style7.Items.Add(rm.getString("GL_STY3"))
        cmb_Style7.Items.Add(rm.getString("GL_STY4"))
        cmb_Style7.Items.Add(rm.getString("GL_STY5"))

        cmb_Style8.Items.Clear()
        cmb_Style8.Items.Add(rm.getString("GL_STY1"))
        cmb_Style8.Items.Add(rm.getString("GL_STY2"))
        cmb_Style8.Items.Add(rm.getString("GL_STY3"))
        cmb_Style8.Items.Add(rm.getString("GL_STY4"))
        cmb_Style8.Items.Add(rm.getString("GL_STY5"))

        cmb_Style9.Items.Clear()
        cmb_Style9.Items.Add(rm.getString("GL_STY1"))
        cmb_Style9.Items.Add(rm.getString("GL_STY2"))
        cmb_Style9.Items.Add(rm.getString("GL_STY3"))
        cmb_Style9.Items.Add(rm.getString("GL_STY4"))
        cmb_Style9.Items.Add(rm.getString("GL_STY5"))

        cmb_Style10.Items.Clear()
        cmb_Style10.Items.Add(rm.getString("GL_STY1"))
        cmb_Style10.Items.Add(rm.getString("GL_STY2"))
        cmb_Style10.Items.Add(rm.getString("GL_STY3"))
        cmb_Style10.Items.Add(rm.getString("GL_STY4"))
        cmb_Style10.Items.Add(rm.getString("GL_STY5"))

        '凡例名称表示設定
        Lbl_ListName1.Text = rm.getString("LIST_NAME")
        Lbl_ListName2.Text = rm.getString("LIST_NAME")
        Lbl_ListName3.Text = rm.getString("LIST_NAME")
        Lbl_ListName4.Text = rm.getString("LIST_NAME")
        Lbl_ListName5.Text = rm.getString("LIST_NAME")
        Lbl_ListName6.Text = rm.getString("LIST_NAME")
        Lbl_ListName7.Text = rm.getString("LIST_NAME")
        Lbl_ListName8.Text = rm.getString("LIST_NAME")
        Lbl_ListName9.Text = rm.getString("LIST_NAME")
        Lbl_ListName10.Text = rm.getString("LIST_NAME")

        '０：線種が不明な場合は０を設定する
        'グラフ表示の罫線設定のコントロールを初期設定する
        For j = 0 To 9
            ' Lines with a saved item name take that item's stored style and colour. Lines with an
            ' empty name keep style 0 and the default colour.
            If g_cInitData.DataList(j) <> "" Then
                'データ保存有
                idx(j) = g_cResxMng.iGetGL(g_cInitData.DataList(j)) '文字列からインデックス値を取得する
                p_intStyle(j) = g_cListName.LineStyle(idx(j))
                p_objColor(j) = g_cListName.LineColor(idx(j))
            End If
        Next j
        For j = 0 To 9
            ' An out-of-range stored style is reset both here and in g_cListName. For a line with
            ' no saved name, idx is still 0, so the write goes to entry 0.
            If p_intStyle(j) > 4 Or p_intStyle(j) < 0 Then
                'データ異常時
                i = j
                p_intStyle(i) = 0
                g_cListName.LineStyle(idx(i)) = 0
            End If
        Next j

        '第1罫線
        GrB_Line1.Enabled = False
        ' The group is disabled and its sample cleared first, and the visibility check box is
        ' loaded either way. Only a line that has an item to choose is re-enabled and drawn below.
        chk_Disp1.Checked = g_cInitData.Disp(0)
        ClearLine(Pic_Line1)
        If intGraph >= 1 Then

            ' Setting SelectedIndex raises cmb_Items_SelectedIndexChanged, which reloads the text
            ' box, p_intStyle(0) and p_objColor(0) from the selected item. The values read in the
            ' loop above are overwritten for this line. With intGraph = 1 and no saved name, index
            ' 1 (the only real item) is chosen.
            ComboBoxSetTest(cmb_Item1, g_cInitData.DataList(0), 1)

            GrB_Line1.Enabled = True
            ' If the index changes, this also raises cmb_Style1_SelectedIndexChanged, which
            ' redraws. The explicit MakeLine call after it covers the case where the index is
            ' already equal.
            cmb_Style1.SelectedIndex = p_intStyle(0)
            MakeLine(Pic_Line1, p_intStyle(0), p_objColor(0))
        End If

        '第2罫線
        GrB_Line2.Enabled = False
        chk_Disp2.Checked = g_cInitData.Disp(1)
        ClearLine(Pic_Line2)
        If intGraph >= 2 Then

            ComboBoxSetTest(cmb_Item2, g_cInitData.DataList(1), 2)

            GrB_Line2.Enabled = True
            cmb_Style2.SelectedIndex = p_intStyle(1)
            MakeLine(Pic_Line2, p_intStyle(1), p_objColor(1))
        End If

        '第3罫線
        GrB_Line3.Enabled = False
        chk_Disp3.Checked = g_cInitData.Disp(2)
        ClearLine(Pic_Line3)
        If intGraph >= 3 Then

            ComboBoxSetTest(cmb_Item3, g_cInitData.DataList(2), 3)

            GrB_Line3.Enabled = True
            cmb_Style3.SelectedIndex = p_intStyle(2)
            MakeLine(Pic_Line3, p_intStyle(2), p_objColor(2))
        End If

        '第4罫線
        GrB_Line4.Enabled = False
        chk_Disp4.Checked = g_cInitData.Disp(3)
        ClearLine(Pic_Line4)
        If intGraph >= 4 Then

            ComboBoxSetTest(cmb_Item4, g_cInitData.DataList(3), 4)

            GrB_Line4.Enabled = True
            cmb_Style4.SelectedIndex = p_intStyle(3)
            MakeLine(Pic_Line4, p_intStyle(3), p_objColor(3))
        End If

        '第5罫線
        GrB_Line5.Enabled = False
        chk_Disp5.Checked = g_cInitData.Disp(4)
        ClearLine(Pic_Line5)
        If intGraph >= 5 Then

            ComboBoxSetTest(cmb_Item5, g_cInitData.DataList(4), 5)

            GrB_Line5.Enabled = True
            cmb_Style5.SelectedIndex = p_intStyle(4)
            MakeLine(Pic_Line5, p_intStyle(4), p_objColor(4))
        End If

        '第6罫線
        GrB_Line6.Enabled = False
        chk_Disp6.Checked = g_cInitData.Disp(5)
        ClearLine(Pic_Line6)
        If intGraph >= 6 Then

            ComboBoxSetTest(cmb_Item6, g_cInitData.DataList(5), 6)

            GrB_Line6.Enabled = True
            cmb_Style6.SelectedIndex = p_intStyle(5)
            MakeLine(Pic_Line6, p_intStyle(5), p_objColor(5))
        End If

        '第7罫線
        GrB_Line7.Enabled = False
        chk_Disp7.Checked = g_cInitData.Disp(6)
        ClearLine(Pic_Line7)
        If intGraph >= 7 Then

            ComboBoxSetTest(cmb_Item7, g_cInitData.DataList(6), 7)

            GrB_Line7.Enabled = True
            cmb_Style7.SelectedIndex = p_intStyle(6)
            MakeLine(Pic_Line7, p_intStyle(6), p_objColor(6))
        End If

        '第8罫線
        GrB_Line8.Enabled = False
        chk_Disp8.Checked = g_cInitData.Disp(7)
        ClearLine(Pic_Line8)
        If intGraph >= 8 Then

            ComboBoxSetTest(cmb_Item8, g_cInitData.DataList(7), 8)

            GrB_Line8.Enabled = True
            cmb_Style8.SelectedIndex = p_intStyle(7)
            MakeLine(Pic_Line8, p_intStyle(7), p_objColor(7))
        End If

        '第9罫線
        GrB_Line9.Enabled = False
        chk_Disp9.Checked = g_cInitData.Disp(8)
        ClearLine(Pic_Line9)
        If intGraph >= 9 Then

            ComboBoxSetTest(cmb_Item9, g_cInitData.DataList(8), 9)

            GrB_Line9.Enabled = True
            cmb_Style9.SelectedIndex = p_intStyle(8)
            MakeLine(Pic_Line9, p_intStyle(8), p_objColor(8))

        End If

        '第10罫線
        GrB_Line10.Enabled = False
        chk_Disp10.Checked = g_cInitData.Disp(9)
        ClearLine(Pic_Line10)
        If intGraph >= 10 Then
            ComboBoxSetTest(cmb_Item10, g_cInitData.DataList(9), 10)

            GrB_Line10.Enabled = True
            cmb_Style10.SelectedIndex = p_intStyle(9)
            MakeLine(Pic_Line10, p_intStyle(9), p_objColor(9))
        End If


        'コントロールにデータを設定する
        cmd_Cancel.Text = rm.getString("GL_CANCEL")
        ' Captions for the OK and Cancel buttons are set only after every line's controls have
        ' been loaded.
        cmd_ok.Text = rm.getString("GL_OK")

        'TextBox（LineName1 ～10）にデータ設定する
        For i = 0 To 9
            ' This runs after the item handler has filled the box. It sets the box again from the
            ' name stored for the item now selected in the line's combo.
            idx(i) = g_cResxMng.iGetGL(cmb_Items(i).Text)
            tbx_ListNames(i).Text = g_cListName.LineName(idx(i))
            ' A property passed to a ByRef parameter is copied in and written back, so a default
            ' name set by NullToDefName reaches the text box.
            NullToDefName(idx(i), tbx_ListNames(i).Text)
        Next

        'フォント指定
        Font = New Font(rm.getString("FONT_DEF").ToString, 9)
    End Sub
#End Region

#Region "フォーム上のコントロールの設定"
    ''' <summary>
    ''' Must run before anything indexes tbx_ListNames, cmb_Styles, cmb_Items or pic_Lines.
    ''' Form3_Load calls it first, and both shared handlers search these arrays by Name.
    ''' </summary>
    Private Sub Control_Init()
        '違う関数から呼ぶので、いる

        tbx_ListNames(0) = tbx_ListName1
        tbx_ListNames(1) = tbx_ListName2
        tbx_ListNames(2) = tbx_ListName3
        tbx_ListNames(3) = tbx_ListName4
        tbx_ListNames(4) = tbx_ListName5
        tbx_ListNames(5) = tbx_ListName6
        tbx_ListNames(6) = tbx_ListName7
        tbx_ListNames(7) = tbx_ListName8
        tbx_ListNames(8) = tbx_ListName9
        tbx_ListNames(9) = tbx_ListName10

        cmb_Styles(0) = cmb_Style1
        cmb_Styles(1) = cmb_Style2
        cmb_Styles(2) = cmb_Style3
        cmb_Styles(3) = cmb_Style4
        cmb_Styles(4) = cmb_Style5
        cmb_Styles(5) = cmb_Style6
        cmb_Styles(6) = cmb_Style7
        cmb_Styles(7) = cmb_Style8
        cmb_Styles(8) = cmb_Style9
        cmb_Styles(9) = cmb_Style10

        cmb_Items(0) = cmb_Item1
        cmb_Items(1) = cmb_Item2
        cmb_Items(2) = cmb_Item3
        cmb_Items(3) = cmb_Item4
        cmb_Items(4) = cmb_Item5
        cmb_Items(5) = cmb_Item6
        cmb_Items(6) = cmb_Item7
        cmb_Items(7) = cmb_Item8
        cmb_Items(8) = cmb_Item9
        cmb_Items(9) = cmb_Item10

        pic_Lines(0) = Pic_Line1
        pic_Lines(1) = Pic_Line2
        pic_Lines(2) = Pic_Line3
        pic_Lines(3) = Pic_Line4
        pic_Lines(4) = Pic_Line5
        pic_Lines(5) = Pic_Line6
        pic_Lines(6) = Pic_Line7
        pic_Lines(7) = Pic_Line8
        pic_Lines(8) = Pic_Line9
        pic_Lines(9) = Pic_Line10

    End Sub
#End Region

#Region "コンボボックスに未登録のアイテム設定"
    '機能：データがコンボボックスにない場合、設定するデータを代入する
    '引数：ComboBox コンボボックス
    '      String コンボボックスにセットするデータ
    '      Integer ：データがない時にセットするindex
    '返値：なし
    '備考：なし
    '
    Public Sub ComboBoxSetTest(ByVal objCmb As System.Windows.Forms.ComboBox, _
                           ByVal strData As String, ByVal intSp As Integer)

        '指定されたデータがあるか判別し、なければ指定されたデータをセット
        If strData <> "" Then
            'ListNameファイル利用

            objCmb.SelectedIndex = objCmb.FindStringExact(strData)
            ' FindStringExact returns -1 when no entry matches, and setting -1 clears the
            ' selection. In that case the caller's fallback index is used instead. intSp must be
            ' below Items.Count, or the assignment throws.
            If objCmb.SelectedIndex < 0 Then
                objCmb.SelectedIndex = intSp
            End If
        Else

            objCmb.SelectedIndex = intSp
        End If

    End Sub
#End Region

#Region "線のサンプルを作成する"
    '機能：指定されたPictureBoxに線を作成する
    '引数：PictureBox：作成場所
    '      Integer：線種（破線、一点鎖線など）
    '      Color：線色
    '返値：なし
    '備考：なし
    '
    Private Sub MakeLine(ByVal objPic As System.Windows.Forms.PictureBox _
                            , ByVal intStyle As Integer _
                            , ByVal objColor As System.Drawing.Color)

        ' The Graphics object draws into the PictureBox's image bitmap, not onto the screen, so
        ' the sample stays after repaints. This method disposes both it and the pen.
        Dim g As Graphics = AutoGraphics(objPic)
        Dim p As New Pen(Color.LightGray)   'LightGray 追加 2010/07/01

        ' Keeps the cast below to Solid, Dash, Dot, DashDot or DashDotDot. Values above 4 would
        ' name Custom or be undefined. A -1 from a cleared style combo is drawn as solid.
        If intStyle > 4 Or intStyle < 0 Then
            intStyle = 0
        End If

        p.DashStyle = intStyle
        p.Color = objColor
        p.Width = 2

        ' Clearing to Transparent wipes the previous sample, so only one line is visible at a
        ' time.
        g.Clear(Color.Transparent)
        ' The line is 2 pixels wide, drawn from x = 1 to width - 1 at about mid-height. For a
        ' height of 21, 21 / 2 = 10.5 rounds to 10 under CInt's banker's rounding, giving y = 9; a
        ' height of 20 also gives y = 9.
        g.DrawLine(p, 1, CInt(objPic.Height / 2) - 1, objPic.Width - 1, CInt(objPic.Height / 2) - 1)
        ' Drawing into the image does not repaint the control by itself, so Refresh makes the
        ' change visible now.
        objPic.Refresh()
        g.Dispose()
        p.Dispose()


    End Sub
#End Region

#Region "線のサンプルを消去する"
    '機能：指定されたPictureBoxの線を消去する
    '引数：PictureBox：消去場所
    '返値：なし
    '備考：なし
    '
    Private Sub ClearLine(ByVal objPic As System.Windows.Forms.PictureBox)

        ' Uses the same bitmap as MakeLine. A line that is never enabled still gets a bitmap
        ' created here, cleared to transparent.
        Dim g As Graphics = AutoGraphics(objPic)

        g.Clear(Color.Transparent)
        objPic.Refresh()
        g.Dispose()

    End Sub
#End Region

#Region "グラフィックス・オブジェクトを作成する"
    '機能：グラフィックス・オブジェクトを作成
    '引数：PictureBox：描画対象のPicBox
    '返値：グラフィックス・オブジェクト
    '備考：なし
    '
    Private Function AutoGraphics( _
            ByVal pic_Graph As PictureBox) As Graphics

        ' The bitmap is created only once, at the client size at that moment. Later size changes
        ' keep the old bitmap. A zero width or height makes the Bitmap constructor throw.
        If pic_Graph.Image Is Nothing Then
            pic_Graph.Image = New Bitmap(pic_Graph.ClientRectangle.Width, _
                                           pic_Graph.ClientRectangle.Height)
        End If

        ' Each call returns a new Graphics object that the caller must dispose, as MakeLine and
        ' ClearLine do.
        Return Graphics.FromImage(pic_Graph.Image)

    End Function
#End Region

#Region "色設定ボタンの処理"
    '色設定ボタンの処理（罫線１～罫線１０）
    Private Sub cmd_Color1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color1.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線１線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        ' Only OK changes the colour. A cancelled dialog leaves both p_objColor(0) and the sample
        ' unchanged. The dialog object is shared by all ten buttons, so it opens with the colour
        ' picked last for any line.
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(0) = ColorDialog1.Color
            ' Redraws with the current style so that the sample matches what OK will save. Nothing
            ' reaches g_cListName until OK.
            MakeLine(Pic_Line1, p_intStyle(0), p_objColor(0))

        End If

    End Sub

    Private Sub cmd_Color2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color2.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線２線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(1) = ColorDialog1.Color
            MakeLine(Pic_Line2, p_intStyle(1), p_objColor(1))

        End If

    End Sub

    Private Sub cmd_Color3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color3.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線３線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(2) = ColorDialog1.Color
            MakeLine(Pic_Line3, p_intStyle(2), p_objColor(2))

        End If

    End Sub

    Private Sub cmd_Color4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color4.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線４線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(3) = ColorDialog1.Color
            MakeLine(Pic_Line4, p_intStyle(3), p_objColor(3))

        End If

    End Sub

    Private Sub cmd_Color5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color5.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線５線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(4) = ColorDialog1.Color
            MakeLine(Pic_Line5, p_intStyle(4), p_objColor(4))

        End If

    End Sub

    Private Sub cmd_Color6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color6.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線６線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(5) = ColorDialog1.Color
            MakeLine(Pic_Line6, p_intStyle(5), p_objColor(5))

        End If

    End Sub

    Private Sub cmd_Color7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color7.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線７線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(6) = ColorDialog1.Color
            MakeLine(Pic_Line7, p_intStyle(6), p_objColor(6))

        End If

    End Sub

    Private Sub cmd_Color8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color8.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線８線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(7) = ColorDialog1.Color
            MakeLine(Pic_Line8, p_intStyle(7), p_objColor(7))

        End If

    End Sub

    Private Sub cmd_Color9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color9.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線９線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(8) = ColorDialog1.Color
            MakeLine(Pic_Line9, p_intStyle(8), p_objColor(8))

        End If

    End Sub

    Private Sub cmd_Color10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Color10.Click

        '機能　：　色を選択して変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線１０線色選択

        ColorDialog1.FullOpen = False   'FullOpen false

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            p_objColor(9) = ColorDialog1.Color
            MakeLine(Pic_Line10, p_intStyle(9), p_objColor(9))

        End If

    End Sub
#End Region

#Region "線種"
    ''' <summary>
    ''' Also fires when Form3_Load or cmb_Items_SelectedIndexChanged sets SelectedIndex, so loading
    ''' an item redraws through here too. A cleared selection stores -1, which OK later resets to 0.
    ''' </summary>
    Private Sub cmb_Style1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style1.SelectedIndexChanged

        '機能　：　罫線１線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線１

        p_intStyle(0) = cmb_Style1.SelectedIndex
        MakeLine(Pic_Line1, p_intStyle(0), p_objColor(0))

    End Sub

    Private Sub cmb_Style2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style2.SelectedIndexChanged

        '機能　：　罫線２線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線２

        p_intStyle(1) = cmb_Style2.SelectedIndex
        MakeLine(Pic_Line2, p_intStyle(1), p_objColor(1))

    End Sub
    Private Sub cmb_Style3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style3.SelectedIndexChanged

        '機能　：　罫線３線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線３

        p_intStyle(2) = cmb_Style3.SelectedIndex
        MakeLine(Pic_Line3, p_intStyle(2), p_objColor(2))

    End Sub

    Private Sub cmb_Style4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style4.SelectedIndexChanged

        '機能　：　罫線４線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線４

        p_intStyle(3) = cmb_Style4.SelectedIndex
        MakeLine(Pic_Line4, p_intStyle(3), p_objColor(3))

    End Sub
    Private Sub cmb_Style5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style5.SelectedIndexChanged

        '機能　：　罫線５線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線５

        p_intStyle(4) = cmb_Style5.SelectedIndex
        MakeLine(Pic_Line5, p_intStyle(4), p_objColor(4))

    End Sub

    Private Sub cmb_Style6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style6.SelectedIndexChanged

        '機能　：　罫線６線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線６

        p_intStyle(5) = cmb_Style6.SelectedIndex
        MakeLine(Pic_Line6, p_intStyle(5), p_objColor(5))

    End Sub
    Private Sub cmb_Style7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style7.SelectedIndexChanged

        '機能　：　罫線７線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線７

        p_intStyle(6) = cmb_Style7.SelectedIndex
        MakeLine(Pic_Line7, p_intStyle(6), p_objColor(6))

    End Sub

    Private Sub cmb_Style8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style8.SelectedIndexChanged

        '機能　：　罫線８線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線８

        p_intStyle(7) = cmb_Style8.SelectedIndex
        MakeLine(Pic_Line8, p_intStyle(7), p_objColor(7))

    End Sub
    Private Sub cmb_Style9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style9.SelectedIndexChanged

        '機能　：　罫線９線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線９

        p_intStyle(8) = cmb_Style9.SelectedIndex
        MakeLine(Pic_Line9, p_intStyle(8), p_objColor(8))

    End Sub

    Private Sub cmb_Style10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Style10.SelectedIndexChanged

        '機能　：　罫線１０線種を変更する
        '引数　：　なし
        '返り　：　なし
        '機能説明：罫線１０

        p_intStyle(9) = cmb_Style10.SelectedIndex
        MakeLine(Pic_Line10, p_intStyle(9), p_objColor(9))

    End Sub
#End Region

#Region "ＯＫボタン"
    ''' <summary>
    ''' Checks the input first and exits with the dialog still open on a duplicate. Otherwise it
    ''' writes the selections to g_cInitData, then names, styles, colours and valid flags to
    ''' g_cListName, outputs the legend files and closes.
    ''' </summary>
    Private Sub cmd_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ok.Click
        Dim i, j As Integer
        '同じグラフを複数選択時の警告処理

        'OKボタン位置の警告処理　:開始
        '項目名を選んで、（コンボボックスのインデックスを見て）同じ物があればメッセージ
        Dim strCbo(9) As String

        strCbo(0) = cmb_Item1.Text
        strCbo(1) = cmb_Item2.Text
        strCbo(2) = cmb_Item3.Text
        strCbo(3) = cmb_Item4.Text
        strCbo(4) = cmb_Item5.Text
        strCbo(5) = cmb_Item6.Text
        strCbo(6) = cmb_Item7.Text
        strCbo(7) = cmb_Item8.Text
        strCbo(8) = cmb_Item9.Text
        strCbo(9) = cmb_Item10.Text

        For i = 0 To 9
            For j = i + 1 To 9  'グラフ表示比較用配列
                ' 「表示なし」の場合は、項目が被っても可能とする
                ' 「表示なし」については、外部ファイルよりResourceで取得
                If strCbo(i) <> "" AndAlso strCbo(i) <> rm.getString("NASI") Then
                    If strCbo(i) = strCbo(j) Then
                        MessageBox.Show(MsgStrAdjustment(rm.getString("M_DBL_STY")), rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            Next j
        Next i
        'OKボタン位置の警告処理　:終了

        '初期設定データリストに罫線設定を行う
        'ユーザーの選択した罫線を保持

        g_cInitData.DataList(0) = cmb_Item1.Text
        g_cInitData.DataList(1) = cmb_Item2.Text
        g_cInitData.DataList(2) = cmb_Item3.Text
        g_cInitData.DataList(3) = cmb_Item4.Text
        g_cInitData.DataList(4) = cmb_Item5.Text
        g_cInitData.DataList(5) = cmb_Item6.Text
        g_cInitData.DataList(6) = cmb_Item7.Text
        g_cInitData.DataList(7) = cmb_Item8.Text
        g_cInitData.DataList(8) = cmb_Item9.Text
        g_cInitData.DataList(9) = cmb_Item10.Text

        g_cInitData.Disp(0) = chk_Disp1.Checked
        g_cInitData.Disp(1) = chk_Disp2.Checked
        g_cInitData.Disp(2) = chk_Disp3.Checked
        g_cInitData.Disp(3) = chk_Disp4.Checked
        g_cInitData.Disp(4) = chk_Disp5.Checked
        g_cInitData.Disp(5) = chk_Disp6.Checked
        g_cInitData.Disp(6) = chk_Disp7.Checked
        g_cInitData.Disp(7) = chk_Disp8.Checked
        g_cInitData.Disp(8) = chk_Disp9.Checked
        g_cInitData.Disp(9) = chk_Disp10.Checked

        'DSDとTempPVの設置位置
        Dim strTemp As String 'tempPV保存情報
        Dim flag As Boolean = False 'tempPV保存フラグ

        For i = 0 To 9
            If flag = False Then

                'チェックされている物のみを判定
                If g_cInitData.Disp(i) = True Then
                    ' Only the first checked line whose item matches one of the twelve names sets
                    ' DataKind(0); flag stops the search after that. If no checked line matches,
                    ' DataKind(0) keeps its previous value.
                    strTemp = g_cInitData.DataList(i)

                    'tempPVと一致する場合のデータの指定
                    If strTemp = rm.getString("GL_TEMPPV") Then
                        g_cInitData.DataKind(0) = 0
                        flag = True

                    ElseIf strTemp = rm.getString("GL_TEMPPV1") Then
                        g_cInitData.DataKind(0) = 1
                        flag = True

                    ElseIf strTemp = rm.getString("GL_TEMPPV2") Then
                        g_cInitData.DataKind(0) = 2
                        flag = True

                    ElseIf strTemp = rm.getString("GL_TEMPPV3") Then
                        g_cInitData.DataKind(0) = 3
                        flag = True

                    ElseIf strTemp = rm.getString("GL_TEMPPV4") Then
                        g_cInitData.DataKind(0) = 4
                        flag = True

                    ElseIf strTemp = rm.getString("GL_SAMPLEPV") Then
                        g_cInitData.DataKind(0) = 5
                        flag = True

                    ElseIf strTemp = rm.getString("GL_SAMPLEPV1") Then
                        g_cInitData.DataKind(0) = 6
                        flag = True

                    ElseIf strTemp = rm.getString("GL_SAMPLEPV2") Then
                        g_cInitData.DataKind(0) = 7
                        flag = True

                    ElseIf strTemp = rm.getString("GL_SAMPLEPV3") Then
                        g_cInitData.DataKind(0) = 8
                        flag = True

                    ElseIf strTemp = rm.getString("GL_SAMPLEPV4") Then
                        g_cInitData.DataKind(0) = 9
                        flag = True

                    ElseIf strTemp = rm.getString("GL_SAMPLEPV5") Then
                        g_cInitData.DataKind(0) = 10
                        flag = True

                    ElseIf strTemp = rm.getString("GL_WALLTEMPPV") Then
                        g_cInitData.DataKind(0) = 11
                        flag = True

                    End If

                End If
            End If
        Next i

        ' Setting DialogResult does not end this handler; the writes below still run before Close.
        DialogResult = DialogResult.OK
        'TextBox変更を反映
        '凡例名称を変更した場合、Nullに置き換える

        Dim idx(9) As Integer
        ' Saved values are keyed by each line's current item index, not by line number. When
        ' several lines share one index, such as several lines left on NASI, the assignments run
        ' in order 1 to 10, so the last of those lines wins.
        idx(0) = g_cResxMng.iGetGL(cmb_Item1.Text)
        idx(1) = g_cResxMng.iGetGL(cmb_Item2.Text)
        idx(2) = g_cResxMng.iGetGL(cmb_Item3.Text)
        idx(3) = g_cResxMng.iGetGL(cmb_Item4.Text)
        idx(4) = g_cResxMng.iGetGL(cmb_Item5.Text)
        idx(5) = g_cResxMng.iGetGL(cmb_Item6.Text)
        idx(6) = g_cResxMng.iGetGL(cmb_Item7.Text)
        idx(7) = g_cResxMng.iGetGL(cmb_Item8.Text)
        idx(8) = g_cResxMng.iGetGL(cmb_Item9.Text)
        idx(9) = g_cResxMng.iGetGL(cmb_Item10.Text)

        '２．凡例マネージャ.リスト名（応答信号出力）を読み替える
        ' 凡例変更時、Null確認判定
        g_cListName.LineName(idx(0)) = DefNameToNull(cmb_Item1.Text, tbx_ListName1.Text)
        g_cListName.LineName(idx(1)) = DefNameToNull(cmb_Item2.Text, tbx_ListName2.Text)
        g_cListName.LineName(idx(2)) = DefNameToNull(cmb_Item3.Text, tbx_ListName3.Text)
        g_cListName.LineName(idx(3)) = DefNameToNull(cmb_Item4.Text, tbx_ListName4.Text)
        g_cListName.LineName(idx(4)) = DefNameToNull(cmb_Item5.Text, tbx_ListName5.Text)
        g_cListName.LineName(idx(5)) = DefNameToNull(cmb_Item6.Text, tbx_ListName6.Text)
        g_cListName.LineName(idx(6)) = DefNameToNull(cmb_Item7.Text, tbx_ListName7.Text)
        g_cListName.LineName(idx(7)) = DefNameToNull(cmb_Item8.Text, tbx_ListName8.Text)
        g_cListName.LineName(idx(8)) = DefNameToNull(cmb_Item9.Text, tbx_ListName9.Text)
        g_cListName.LineName(idx(9)) = DefNameToNull(cmb_Item10.Text, tbx_ListName10.Text)

        g_cListName.LineColor(idx(0)) = p_objColor(0)
        g_cListName.LineColor(idx(1)) = p_objColor(1)
        g_cListName.LineColor(idx(2)) = p_objColor(2)
        g_cListName.LineColor(idx(3)) = p_objColor(3)
        g_cListName.LineColor(idx(4)) = p_objColor(4)
        g_cListName.LineColor(idx(5)) = p_objColor(5)
        g_cListName.LineColor(idx(6)) = p_objColor(6)
        g_cListName.LineColor(idx(7)) = p_objColor(7)
        g_cListName.LineColor(idx(8)) = p_objColor(8)
        g_cListName.LineColor(idx(9)) = p_objColor(9)

        'TEST 1.0.6 色、線種
        For i = 0 To 9
            ' Clamps before saving, because a style combo with no selection leaves -1 in
            ' p_intStyle.
            If p_intStyle(i) > 4 Or p_intStyle(i) < 0 Then
                p_intStyle(i) = 0
            End If
        Next i
        g_cListName.LineStyle(idx(0)) = p_intStyle(0)
        g_cListName.LineStyle(idx(1)) = p_intStyle(1)
        g_cListName.LineStyle(idx(2)) = p_intStyle(2)
        g_cListName.LineStyle(idx(3)) = p_intStyle(3)
        g_cListName.LineStyle(idx(4)) = p_intStyle(4)
        g_cListName.LineStyle(idx(5)) = p_intStyle(5)
        g_cListName.LineStyle(idx(6)) = p_intStyle(6)
        g_cListName.LineStyle(idx(7)) = p_intStyle(7)
        g_cListName.LineStyle(idx(8)) = p_intStyle(8)
        g_cListName.LineStyle(idx(9)) = p_intStyle(9)

        'TEST 1.0.6 色、線種有効フラグ
        g_cListName.StyleValid(idx(0)) = True
        g_cListName.StyleValid(idx(1)) = True
        g_cListName.StyleValid(idx(2)) = True
        g_cListName.StyleValid(idx(3)) = True
        g_cListName.StyleValid(idx(4)) = True
        g_cListName.StyleValid(idx(5)) = True
        g_cListName.StyleValid(idx(6)) = True
        g_cListName.StyleValid(idx(7)) = True
        g_cListName.StyleValid(idx(8)) = True
        g_cListName.StyleValid(idx(9)) = True

        g_cListName.ColorValid(idx(0)) = True
        g_cListName.ColorValid(idx(1)) = True
        g_cListName.ColorValid(idx(2)) = True
        g_cListName.ColorValid(idx(3)) = True
        g_cListName.ColorValid(idx(4)) = True
        g_cListName.ColorValid(idx(5)) = True
        g_cListName.ColorValid(idx(6)) = True
        g_cListName.ColorValid(idx(7)) = True
        g_cListName.ColorValid(idx(8)) = True
        g_cListName.ColorValid(idx(9)) = True

        'TEST 1.0.6 凡例ファイル出力(表示設定用のグラフ名にかぎる)
        Dim getIdx As Integer = 0
        For i = 0 To 9
            ' Legend output runs only for checked lines whose item index is not 0. Index 0 is also
            ' the one NullToDefName skips.
            getIdx = g_cResxMng.iGetGL(g_cInitData.DataList(i))
            If g_cInitData.Disp(i) = True And getIdx <> 0 Then
                g_cInitData.OutputListName(getIdx)
            End If
        Next i

        Close()
    End Sub
#End Region

#Region "キャンセルボタン"
    Private Sub cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Cancel.Click
        ' Closes without touching g_cInitData or g_cListName. Colour and style changes made in
        ' this dialog live only in the form's arrays and are lost.
        Close()
    End Sub
#End Region

#Region "項目選択"
    ''' <summary>
    ''' Finds the line index i of the sender, then loads that item's stored name, style and colour
    ''' into the line's text box, p_intStyle, p_objColor and sample. It runs both for user choices
    ''' and for the selections made by Form3_Load.
    ''' </summary>
    Private Sub cmb_Items_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cmb_Item1.SelectedIndexChanged, cmb_Item2.SelectedIndexChanged, cmb_Item3.SelectedIndexChanged, _
        cmb_Item4.SelectedIndexChanged, cmb_Item5.SelectedIndexChanged, cmb_Item6.SelectedIndexChanged, _
        cmb_Item7.SelectedIndexChanged, cmb_Item8.SelectedIndexChanged, cmb_Item9.SelectedIndexChanged, cmb_Item10.SelectedIndexChanged

        '機能　：　表示項目を変更した罫線の凡例名称・線種・色を設定する
        '引数　：　なし
        '返り　：　なし

        Dim w_Idx As Integer
        Dim i As Integer
        Dim objCmb As ComboBox

        objCmb = sender
        i = 0

        Do
            ' The search ends on the first matching Name. Every handled combo is in cmb_Items, so
            ' i stays within 0 to 9 as long as Control_Init has run.
            If objCmb.Name = cmb_Items(i).Name Then
                Exit Do
            End If
            i += 1
        Loop While i <= 9


        '罫線のデータのGL番号を取得する
        w_Idx = g_cResxMng.iGetGL(objCmb.Text)
        ' Setting Text raises tbx_ListNames_TextChanged, which trims the name before it is used.
        tbx_ListNames(i).Text = g_cListName.LineName(w_Idx)
        ' 初期表示時は、凡例名称がない場合は、ディフォルト名をセット
        NullToDefName(w_Idx, tbx_ListNames(i).Text)
        p_intStyle(i) = g_cListName.LineStyle(w_Idx)
        ' Setting this index raises the line's style handler, which stores the same value and
        ' redraws. A stored style outside the five entries cannot be selected here, because no
        ' clamp runs on this path.
        cmb_Styles(i).SelectedIndex = p_intStyle(i)
        p_objColor(i) = g_cListName.LineColor(w_Idx)
        MakeLine(pic_Lines(i), p_intStyle(i), p_objColor(i))

    End Sub
#End Region

#Region "TextBox.Text変更時処理"
    ''' <summary>
    ''' Limits each legend name through ByteCutString on every edit. It finds the line index by Name
    ''' in the same way as the item handler.
    ''' </summary>
    Private Sub tbx_ListNames_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    tbx_ListName1.TextChanged, tbx_ListName2.TextChanged, tbx_ListName3.TextChanged, tbx_ListName4.TextChanged, _
    tbx_ListName5.TextChanged, tbx_ListName6.TextChanged, tbx_ListName7.TextChanged, tbx_ListName8.TextChanged, _
    tbx_ListName9.TextChanged, tbx_ListName10.TextChanged
        '機能　：　TextBox.Text 文字数制限処理
        '引数　：　なし
        '返り　：　なし

        Dim i As Integer
        Dim objTxt As TextBox

        objTxt = sender
        i = 0

        Do
            If objTxt.Name = tbx_ListNames(i).Name Then
                Exit Do
            End If
            i += 1
        Loop While i <= 9

        ' Writing the result back raises TextChanged again, so this handler runs again with the
        ' new text.
        tbx_ListNames(i).Text = ByteCutString(tbx_ListNames(i).Text)
        ' Replacing Text moves the caret to the start, so it is set back to the end and typing
        ' continues after the last character.
        tbx_ListNames(i).SelectionStart = Len(tbx_ListNames(i).Text)
    End Sub
#End Region

#Region "デフォルト名称判断"
    ''' <summary>
    ''' With no As clause, the function returns Object. For example, item "X" with a text box
    ''' showing "X" returns an empty string, while "X2" returns "X2".
    ''' </summary>
    Private Function DefNameToNull(ByVal DefTxt As String, ByVal TbxText As String)
        '機能　：　文字列を比較し、デフォルト名称場合、Nullを返す
        '引数　：　DefTxt：凡例デフォルト名称 TxtText：凡例名称テキスト文字列
        '返り　：　Null または テキスト文字列

        If TbxText = DefTxt Then

            DefNameToNull = ""
        Else

            DefNameToNull = TbxText
        End If
    End Function
#End Region

#Region "空白判断"
    '設定内容を判断し、空なら、デフォルト名称を入れる
    Private Sub NullToDefName(ByVal ItemIdx As Integer, ByRef TbxText As String)
        '機能　：　凡例の設定内容(テキストの値)が空ならば、デフォルト名称を入れる
        '引数　：　ItemIdx：グラフ項目のインデックス
        '返り　：　なし

        If TbxText = "" Then
            ' Index 0 gets no default, so an empty name for such an item stays empty. Otherwise
            ' the default comes from g_cResxMng.Item for that index.
            If ItemIdx <> 0 Then

                TbxText = g_cResxMng.Item(ItemIdx)
            End If
        End If
    End Sub
#End Region

End Class
