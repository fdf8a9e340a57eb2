' A dialog that lets the user give a data kind to each imported CSV item, with one numbered row
' per item showing its name and a kind combo box. The constructor stores the caller's arrays, then
' runs Init_Controls, Set_Controls and Init_CombBox in that order. The later two index the control
' arrays that Init_Controls builds. Rows with no known kind stay marked yellow until a choice is
' made: cbx_Changed clears the mark, and Check_InputData treats any mark still present as missing
' input. On OK the kinds are checked for duplicates, new names go to the global list-name store,
' and the kinds are written back into the caller's array.
Option Explicit On

Public Class frmCSVDataKindSelect

    ''' <summary>
    ''' These are layout sizes in pixels. Each extra row adds ONE_UNIT_HEIGHT, and the second column
    ''' of rows adds ONE_UNIT_WIDTH to the form width.
    ''' </summary>
    Private Const ONE_UNIT_HEIGHT As Integer = 30
    Private Const ONE_UNIT_WIDTH As Integer = 420
    Private Const DEF_SMALL_HEIGHT As Integer = 48
    Private Const DEF_MEDIUM_HEIGHT As Integer = 76
    Private Const DEF_FORM_HEIGHT As Integer = 192
    Private Const DEF_FORM_WIDTH As Integer = 429
    Private Const DEF_BUTTON_X As Integer = 209
    Private Const DEF_BUTTON_Y As Integer = 109
    ''' <summary>
    ''' The first column holds ROW_CNT_MAX + 1 = 8 rows, so a ninth item switches Set_Controls to
    ''' the two-column layout.
    ''' </summary>
    Private Const ROW_CNT_MAX As Integer = 7
    Private Const OthersDataCnt As Integer = 3 '取り込んだデータの凡例名称以外のデータの数

    ''' <summary>
    ''' Values 0 to 15 match the indices of the 16 row controls held in the arrays below.
    ''' </summary>
    Public Enum enmItemNo
        Item1 = 0
        Item2 = 1
        Item3 = 2
        Item4 = 3
        Item5 = 4
        Item6 = 5
        Item7 = 6
        Item8 = 7
        Item9 = 8
        Item10 = 9
        Item11 = 10
        Item12 = 11
        Item13 = 12
        Item14 = 13
        Item15 = 14
        Item16 = 15

    End Enum

    ''' <summary>
    ''' Init_Controls fills these row arrays, and index i is the row for item i, so only 16 items
    ''' can each have a row.
    ''' </summary>
    Dim lbl_Numbers(15) As Label
    Dim lbl_ListNames(15) As Label
    Dim cbx_DataKinds(15) As ComboBox


    Dim stArrayData() As String
    Dim CheckHeadList() As Boolean
    Dim CheckColList() As Boolean
    ''' <summary>
    ''' Holds the caller's array object itself, not a copy, so the caller sees what
    ''' DataKindList_Renew writes after the dialog closes.
    ''' </summary>
    Dim DataKindList() As Integer
    Dim CheckCnt As Integer
    ''' <summary>
    ''' Sizes the arrays in Check_InputData, so it must equal the number of False entries among the
    ''' first ItemCnt of CheckHeadList.
    ''' </summary>
    Dim UNKnownCnt As Integer 'DataKind Unknown
    Dim ItemCnt As Integer
    'コンストラクタ
    Public Sub New(ByVal tmpArrayData() As String, ByVal tmpCheckHead() As Boolean, ByVal tmpCheckCol() As Boolean, ByRef tmpDataKindList() As Integer, ByVal tmpCheckCnt As Integer)
        MyBase.New()
        ' 設計時のコンポーネント配置をサポートする
        InitializeComponent()

        stArrayData = tmpArrayData
        CheckHeadList = tmpCheckHead
        CheckColList = tmpCheckCol
        DataKindList = tmpDataKindList
        CheckCnt = tmpCheckCnt
        ' For example, 8 strings give 5 items, and the name of item i is read from stArrayData(i +
        ' 2).
        ItemCnt = stArrayData.Length - OthersDataCnt ' 取り込んだデータ数

        UNKnownCnt = ItemCnt - CheckCnt
        ' Layout and filling both index the control arrays, so Init_Controls must run first.
        Init_Controls()
        Set_Controls()
        Init_CombBox()
    End Sub
    Private Sub Init_Controls()
        Dim i As Integer

        lbl_Numbers(0) = lbl_No1
        lbl_Numbers(1) = lbl_No2
        lbl_Numbers(2) = lbl_No3
        lbl_Numbers(3) = lbl_No4
        lbl_Numbers(4) = lbl_No5
        lbl_Numbers(5) = lbl_No6
        lbl_Numbers(6) = lbl_No7
        lbl_Numbers(7) = lbl_No8
        lbl_Numbers(8) = lbl_No9
        lbl_Numbers(9) = lbl_No10
        lbl_Numbers(10) = lbl_No11
        lbl_Numbers(11) = lbl_No12
        lbl_Numbers(12) = lbl_No13
        lbl_Numbers(13) = lbl_No14
        lbl_Numbers(14) = lbl_No15
        lbl_Numbers(15) = lbl_No16

        ' Every row starts hidden, and Set_Controls shows only the rows that have an item.
        For i = 0 To 15
            lbl_Numbers(i).Visible = False
        Next i

        lbl_ListNames(0) = lbl_ListName1
        lbl_ListNames(1) = lbl_ListName2
        lbl_ListNames(2) = lbl_ListName3
        lbl_ListNames(3) = lbl_ListName4
        lbl_ListNames(4) = lbl_ListName5
        lbl_ListNames(5) = lbl_ListName6
        lbl_ListNames(6) = lbl_ListName7
        lbl_ListNames(7) = lbl_ListName8
        lbl_ListNames(8) = lbl_ListName9
        lbl_ListNames(9) = lbl_ListName10
        lbl_ListNames(10) = lbl_ListName11
        lbl_ListNames(11) = lbl_ListName12
        lbl_ListNames(12) = lbl_ListName13
        lbl_ListNames(13) = lbl_ListName14
        lbl_ListNames(14) = lbl_ListName15
        lbl_ListNames(15) = lbl_ListName16

        For i = 0 To 15
            lbl_ListNames(i).Visible = False
        Next i


        cbx_DataKinds(0) = cbx_DataKind1
        cbx_DataKinds(1) = cbx_DataKind2
        cbx_DataKinds(2) = cbx_DataKind3
        cbx_DataKinds(3) = cbx_DataKind4
        cbx_DataKinds(4) = cbx_DataKind5
        cbx_DataKinds(5) = cbx_DataKind6
        cbx_DataKinds(6) = cbx_DataKind7
        cbx_DataKinds(7) = cbx_DataKind8
        cbx_DataKinds(8) = cbx_DataKind9
        cbx_DataKinds(9) = cbx_DataKind10
        cbx_DataKinds(10) = cbx_DataKind11
        cbx_DataKinds(11) = cbx_DataKind12
        cbx_DataKinds(12) = cbx_DataKind13
        cbx_DataKinds(13) = cbx_DataKind14
        cbx_DataKinds(14) = cbx_DataKind15
        cbx_DataKinds(15) = cbx_DataKind16

        For i = 0 To 15
            cbx_DataKinds(i).Visible = False
        Next i

    End Sub
    Private Sub Set_Controls()

        ' With a single column, 5 items give a form height of 192 + 30 * 4 = 312, side boxes of 48
        ' + 120 = 168 and a button y of 109 + 120 = 229.
        If ItemCnt <= ROW_CNT_MAX + 1 Then
            '**** サイズ設定
            'Form及び各Boxのサイズ設定
            Me.Height = DEF_FORM_HEIGHT + ONE_UNIT_HEIGHT * (ItemCnt - 1)

            gbx_ListName1.Height = DEF_SMALL_HEIGHT + ONE_UNIT_HEIGHT * (ItemCnt - 1)
            gbx_DataKind1.Height = DEF_SMALL_HEIGHT + ONE_UNIT_HEIGHT * (ItemCnt - 1)
            gbx_1to8.Height = DEF_MEDIUM_HEIGHT + ONE_UNIT_HEIGHT * (ItemCnt - 1)

            '**** Enable/Visible設定
            'Box
            gbx_ListName1.Visible = True
            gbx_ListName1.Enabled = True
            gbx_DataKind1.Visible = True
            gbx_DataKind1.Enabled = True
            gbx_1to8.Visible = True
            gbx_1to8.Enabled = True

            'Box
            gbx_ListName2.Visible = False
            gbx_ListName2.Enabled = False
            gbx_DataKind2.Visible = False
            gbx_DataKind2.Enabled = False
            gbx_9to16.Visible = False
            gbx_9to16.Enabled = False

            'Form
            Me.Width = DEF_FORM_WIDTH

            'Button
            gbx_OKCancel.Location = New Point(DEF_BUTTON_X, DEF_BUTTON_Y + ONE_UNIT_HEIGHT * (ItemCnt - 1))

        Else ' ItemCnt > ROW_CNT_MAX + 1の場合
            '**** サイズ設定
            'Form及び各Boxのサイズ設定
            Me.Height = DEF_FORM_HEIGHT + 210

            ' The first column is fixed at its full 8-row size: 192 + 66 = 258 equals 48 + 30 * 7,
            ' and the form height of 192 + 210 also fits 8 rows.
            gbx_ListName1.Height = DEF_FORM_HEIGHT + 66
            gbx_DataKind1.Height = DEF_FORM_HEIGHT + 66
            gbx_1to8.Height = DEF_FORM_HEIGHT + 94

            ' The second column is sized for the items after the eighth: 10 items give 48 + 30 *
            ' (10 - 7 - 2) = 78, which is one row beyond the base height.
            gbx_ListName2.Height = DEF_SMALL_HEIGHT + ONE_UNIT_HEIGHT * (ItemCnt - ROW_CNT_MAX - 2)
            gbx_DataKind2.Height = DEF_SMALL_HEIGHT + ONE_UNIT_HEIGHT * (ItemCnt - ROW_CNT_MAX - 2)
            gbx_9to16.Height = DEF_MEDIUM_HEIGHT + ONE_UNIT_HEIGHT * (ItemCnt - ROW_CNT_MAX - 2)

            '**** Enable/Visible設定
            'Box
            gbx_ListName1.Visible = True
            gbx_ListName1.Enabled = True
            gbx_DataKind1.Visible = True
            gbx_DataKind1.Enabled = True
            gbx_1to8.Visible = True
            gbx_1to8.Enabled = True

            'Box
            gbx_ListName2.Visible = True
            gbx_ListName2.Enabled = True
            gbx_DataKind2.Visible = True
            gbx_DataKind2.Enabled = True
            gbx_9to16.Visible = True
            gbx_9to16.Enabled = True

            'Form
            Me.Width = DEF_FORM_WIDTH + ONE_UNIT_WIDTH

            'Button
            gbx_OKCancel.Location = New Point(DEF_BUTTON_X + ONE_UNIT_WIDTH, DEF_BUTTON_Y + 210)


        End If

        Dim i As Integer

        ' Only rows 0 to ItemCnt - 1 are shown, in both layouts.
        For i = 0 To ItemCnt - 1
            lbl_Numbers(i).Visible = True
            lbl_ListNames(i).Visible = True
            cbx_DataKinds(i).Visible = True
        Next i

    End Sub

    Private Sub Init_CombBox()
        Dim i, j As Integer

        For i = 0 To ItemCnt - 1 ' 各ボックスに対し

            ' The list holds column names 5 to 28, so list position n stands for g_sColName(n +
            ' 5), and Check_InputData compares these positions, not the names.
            For j = 5 To 28 ' データ種別のコンボボックス項目をセットする
                cbx_DataKinds(i).Items.Add(g_sColName(j))
            Next j

            ' A row whose kind was found in the file shows that kind and gets neither the yellow
            ' mark nor the change handler.
            If CheckHeadList(i) = True Then ' データ種別が取り込んだデータに含まれている場合
                lbl_ListNames(i).Text = stArrayData(i + 2)
                cbx_DataKinds(i).Text = g_sColName(DataKindList(i))
                cbx_DataKinds(i).Enabled = True
                lbl_Numbers(i).BackColor = System.Drawing.SystemColors.Control
            Else                             ' データが含まれていない場合
                lbl_ListNames(i).Text = stArrayData(i + 2)
                cbx_DataKinds(i).Text = "種別を指定してください。"

                lbl_ListNames(i).Enabled = True
                cbx_DataKinds(i).Enabled = True
                cbx_DataKinds(i).BackColor = System.Drawing.Color.Yellow
                ' The handler is attached only to unknown rows, and the yellow number label is the
                ' marker that Check_InputData reads.
                AddHandler cbx_DataKinds(i).SelectedIndexChanged, New System.EventHandler(AddressOf cbx_Changed)
                lbl_Numbers(i).BackColor = System.Drawing.Color.Yellow

            End If
        Next i

    End Sub
    Private Sub DataKindList_Renew()
        Dim i As Integer

        For i = 0 To ItemCnt - 1
            ' The column number is looked up from the displayed text for every row, including rows
            ' whose kind was already known.
            DataKindList(i) = g_cResxMng.iGetCOL(cbx_DataKinds(i).Text)
        Next i

    End Sub

    Private Sub btn_OK_Click(sender As System.Object, e As System.EventArgs) Handles btn_OK.Click


        ' Nothing is written back unless validation passes, and the dialog stays open after a
        ' failed check.
        If Check_InputData() = True Then

            'データ名称設定
            ListName_Renew()
            '取り込んだデータ順
            DataKindList_Renew()

            'ダイアログ画面にOKを返す
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Me.Close()

        End If
    End Sub

    Private Sub btn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_Cancel.Click

        'ダイアログ画面にCancelを返す
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub cbx_Changed(sender As Object, e As System.EventArgs)
        ' The row is found by matching the control Name against each combo box in the used rows.
        Dim tmp_cbx As ComboBox = sender
        Dim i As Integer

        For i = 0 To ItemCnt - 1
            If cbx_DataKinds(i).Name = tmp_cbx.Name Then
                lbl_Numbers(i).BackColor = System.Drawing.SystemColors.Control
                cbx_DataKinds(i).BackColor = System.Drawing.Color.White

            End If

        Next
    End Sub

    Private Function Check_InputData() As Boolean
        Dim i, j, k As Integer
        Check_InputData = False

        ' Par holds the chosen list positions and ParRow their row indices. With no unknown rows
        ' both arrays are empty, and validation passes at once.
        Dim Par(UNKnownCnt - 1) As Integer
        Dim ParRow(UNKnownCnt - 1) As Integer
        k = 0
        For i = 0 To ItemCnt - 1
            If CheckHeadList(i) = False Then
                ' A label that is still yellow means cbx_Changed never fired for that row.
                If lbl_Numbers(i).BackColor = System.Drawing.Color.Yellow Then
                    MessageBox.Show(MsgStrAdjustment("データ種別が未選択です。"), rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cbx_DataKinds(i).Focus()
                    Exit Function
                End If

                Par(k) = CInt(cbx_DataKinds(i).SelectedIndex)
                ParRow(k) = i

                k = k + 1
            End If
        Next i

        ' Each newly chosen kind, by list position, is checked against the kind of every other row,
        ' newly chosen or already known from the file.
        For i = 0 To k - 1
            ' For example, if row 0 is known at list position 3 and row 2 is also set to position
            ' 3, the check stops on row 2 with the duplicate message. Known rows are not compared
            ' with each other.
            For j = 0 To ItemCnt - 1
                If ParRow(i) <> j Then
                    If Par(i) = cbx_DataKinds(j).SelectedIndex Then
                        MessageBox.Show(MsgStrAdjustment("データ種別が重複しています。"), rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cbx_DataKinds(ParRow(i)).Focus()
                        Exit Function
                    End If
                End If
            Next
        Next
        ' Reached only when every unknown row has a kind and none of them clashes.
        Check_InputData = True
    End Function

    Private Sub ListName_Renew()
        Dim Par(UNKnownCnt - 1) As Integer
        Dim i, j As Integer
        For i = 0 To ItemCnt - 1
            If CheckHeadList(i) = False Then
                ' j is the column number of the chosen kind, and the stripped name is stored under
                ' that column.
                j = g_cResxMng.iGetCOL(cbx_DataKinds(i).Text)
                g_cListName.LineName(j) = Delete_UnitStr(lbl_ListNames(i).Text, j)
                ' Output is done for each column as its name is set, and only for rows the user
                ' assigned.
                g_cInitData.OutputListName(j)

            End If
        Next

    End Sub

    Private Function Delete_UnitStr(ByVal txt As String, ByVal ItemIdx As Integer) As String
        Dim idx As Integer = 0
        ' Columns are grouped by the resource marker that ends the unit text. The cases do not
        ' overlap, and columns not listed, such as 11, come back unchanged.
        Select Case ItemIdx
            Case 5, 6, 18 To 21, 12 To 17, 22, 10, 9
                idx = txt.IndexOf(rm.getstring("G_DO2"))
                If idx <> -1 Then
                    ' Removal starts two characters before the marker: a marker found at index 6
                    ' gives Remove(4, 4), which deletes characters 4 to 7.
                    txt = txt.Remove(idx - 2, 4)
                End If
            Case 7, 8, 23 To 26
                idx = txt.IndexOf(rm.getstring("G_PRH2"))
                If idx <> -1 Then
                    ' The same removal starts two characters before this marker but deletes six
                    ' characters.
                    txt = txt.Remove(idx - 2, 6)
                End If
            Case 27, 28
                idx = txt.IndexOf(rm.getstring("G_DO2"))
                If idx <> -1 Then
                    txt = txt.Remove(idx - 2, 6)
                End If

                ' The search runs again on the shortened text, so a second occurrence of the
                ' marker is removed the same way.
                idx = txt.IndexOf(rm.getstring("G_DO2"))
                If idx <> -1 Then
                    txt = txt.Remove(idx - 2, 6)
                End If
        End Select
        Return txt
    End Function
End Class
