' Loads one binary log file into the viewer. Data_load shows the progress form, reads the matching
' comment file, and reads the whole log into a byte array. It then calls headData_Load to parse
' the fixed header and the item definitions, and readRecord turns up to 3600 fixed-size records
' into rows of g_dTb1. headData_Load sets g_itemNo and g_logCount and fills g_bteKind, g_h_mag and
' g_h_linetype, all of which readRecord depends on, so the header must be parsed before any record
' is read. Pressure items pick a unit through PresUnitSelect, and PresUnitViewSetting and
' PresMaxMinSetting then set the labels, resource keys and pressure-axis boxes for that unit.
Imports P_Viewer.Viewer_Config
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.IO
Imports P_Viewer.Class_cDataChk
Imports P_Viewer.Module1
Imports P_Viewer.Class_cDataEntry
Imports P_Viewer.Class_intDataDef

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "変数定義部"

    'RC DispText背景色
    Private intTransparentRGB As Integer = RGB(255, 255, 153)

    ' RCデータ表示文字列TextBox
    Private ColRCStartDate(4) As TextBox
    ''' <summary>
    ''' Each RC TextBox array is declared with upper bound 4, so it holds five boxes at indices 0 to
    ''' 4.
    ''' </summary>
    Private ColRCEndDate(4) As TextBox
    Private ColRCStartTemp(4) As TextBox
    Private ColRCEndTemp(4) As TextBox
    Private ColRCdeltaDate(4) As TextBox
    Private ColRCdeltaTemp(4) As TextBox
    Private ColRC(4) As TextBox

    ' 圧力単位識別用
    Private blnPrsUnitFlg As Boolean = False
    ''' <summary>
    ''' PresUnitViewSetting sets this to a resource key name for the chosen pressure unit, such as
    ''' "G_MPa"; it stays empty while no unit has been recognised.
    ''' </summary>
    Private strPrsTxt_BARE As String = "" 'バレ印
    ''' <summary>
    ''' Paired with strPrsTxt_BARE, and set to the same key with a "2" suffix, such as "G_MPa2".
    ''' </summary>
    Private strPrsTxt_FRAME As String = "" 'フレーム印

    ' 圧力軸最小値
    Private dPrsMinRng As Double = 0.0

    ' 印刷モード
    Private PrintMode As enmPrintMode = enmPrintMode.PRINT_LIST

    ' スクロールフラグ
    Public bScroll As Boolean = False
    Public dispIndex As Long = 0
    Public scrollExcute As Boolean = False

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any member here touches a control, because it creates
    ''' the designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "データ読込"
    ''' <summary>
    ''' CLGデータロード
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Data_load(ByRef strStartDateTimeInfo As String, ByRef strEndDateTimeInfo As String) As Boolean
        ' ic stays 0, so the progress bar first gets a Maximum of 0; headData_Load raises it
        ' before the record loop assigns Value, and a ProgressBar throws if Value exceeds Maximum.
        Dim ic As Integer = 0
        Dim i As Integer 'ループインデックス(ファイル読み取りデータ用)
        Dim d_Time As Long 'データサンプル時間
        Dim d_Date As Long 'データサンプル日付
        Dim readBuf() As Byte 'バイナリーデータバッファ
        ' AtsuLim1 is passed to readRecord as the running maximum and AtsuLim2 as the running
        ' minimum; both start beyond the -99..999 box range, so any real value replaces them.
        Dim AtsuLim1 As Double = -99
        Dim AtsuLim2 As Double = 999

        Data_load = False
        Try
            'ファイルオープン
            Form2.BringToFront()
            Form2.Text = rm.getString("M_SYORI")
            Form2.ProgressBar1.Visible = True
            Form2.ProgressBar1.Maximum = ic
            Form2.Label1.Text = rm.getString("M_READ") & vbCrLf & rm.getString("M_STOP")
            ' Lets Form2 repaint before the blocking file reads below.
            Application.DoEvents()
            ' The memo list is cleared at the start of each load; readRecord searches it for each
            ' row's memo text.
            g_arListMemo.Clear()
            Dim dMinRng As Double
            Dim dIndex As Double
            Dim sr As StreamReader
            ' コメントファイル読込み XXXXm.clg
            ' Only the file name is lowercased: the folder is kept as given, as file systems that tell
            ' case apart need it.
            Dim coFName As String = Path.Combine(Path.GetDirectoryName(g_strFullName), Path.GetFileNameWithoutExtension(g_strFullName).ToLower & "m" & Path.GetExtension(g_strFullName).ToLower)
            ' For example, "Data\LOG01.CLG" gives the comment file "Data\log01m.clg", looked up in
            ' the same folder.
            If System.IO.File.Exists(coFName) Then
                sr = New StreamReader(coFName)
                ReadCommentFile(sr, txt_FileMemo.Text)
                sr.Close()
            End If
            sr = Nothing
            'ファイルの読込み
            Dim fs As New System.IO.FileStream(g_strFullName, _
                System.IO.FileMode.Open, _
                System.IO.FileAccess.Read, _
                System.IO.FileShare.ReadWrite)
            ' d_Time holds the file length in bytes here, not a time.
            d_Time = fs.Length
            ' ReDim takes an upper bound, so this allocates one byte more than the file; for a
            ' 2112-byte file the array has 2113 bytes, and headData_Load uses buf.Length - 1 to
            ' get 2112 back.
            ReDim readBuf(d_Time)
            fs.Read(readBuf, 0, d_Time)
            fs.Close()

            ' An empty file is rejected before any header offset is read; Exit Try leaves the
            ' result False.
            If d_Time = 0 Then
                Form2.Hide()
                MessageBox.Show(MsgStrAdjustment(rm.getString("FILE_LENGTH_ERR")), rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Try
            End If
            'ヘッダ情報取得
            If headData_Load(readBuf, strStartDateTimeInfo, strEndDateTimeInfo) = False Then
                Exit Try
            End If

            ' d_Date is the read position: records start at offset 512, and readRecord advances it
            ' by one record length per call.
            d_Date = 512
            ' The pair passed to readRecord and PresMaxMinSetting depends on the unit
            ' headData_Load chose; any unit other than MPa or hPa takes the third pair.
            If PaType = "MPa" Then
                dMinRng = -0.1
                dIndex = 0.5
            ElseIf PaType = "hPa" Then
                dMinRng = -99
                dIndex = 2026
            Else
                dMinRng = -9.9
                dIndex = 202.6
            End If
            'データ取得
            For i = 1 To If(3600 > g_logCount, g_logCount, 3600)
                'レコード読込み
                readRecord(readBuf, d_Date, AtsuLim1, AtsuLim2, dMinRng, dIndex, g_dTb1)

                Form2.ProgressBar1.Value = i
            Next
            'データ判定処理
            If g_logCount = 0 Then
                Form2.Hide()
                MessageBox.Show(MsgStrAdjustment(rm.getString("DATA_NOTHING")), rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Try
            End If

            g_RCType = 6
            TSM_Disp_RC_PtnNone.Checked = False
            TSM_Disp_RC_Ptn1.Checked = False
            TSM_Disp_RC_Ptn2.Checked = False
            TSM_Disp_RC_Ptn3.Checked = False
            TSM_Disp_RC_Ptn4.Checked = False
            TSM_Disp_RC_Ptn5.Checked = False
            ' The test is true once any counted value was read, because the running max then ends
            ' at or above the running min. For values from 20.3 to 25.7 the boxes become 10 (Floor
            ' 20 minus 10) and 36 (Ceiling 26 plus 10), clamped to -99 and 999. With no counted
            ' value, max stays -99 below min 999 and the else branch uses 0..100.
            If AtsuLim1 >= AtsuLim2 Then
                'データの最大、最小が同じ場合
                '表現範囲を最大、最小見合わせズラす(設定数値は-99～999の範囲で設定協議事項)
                If Math.Floor(AtsuLim2) - 10 < -99 Then
                    nup_Graph_Temp_Min.Value = -99
                Else
                    nup_Graph_Temp_Min.Value = Math.Floor(AtsuLim2) - 10
                End If
                If Math.Ceiling(AtsuLim1) + 10 > 999 Then
                    nup_Graph_Temp_Max.Value = 999
                Else
                    nup_Graph_Temp_Max.Value = Math.Ceiling(AtsuLim1) + 10
                End If
            Else
                'データと項目の最大、最小が異なる場合
                ' あらかじめ 0～100 に設定 
                nup_Graph_Temp_Min.Value = 0
                nup_Graph_Temp_Max.Value = 100
            End If

            ' Value is set rather than Text: on Mono, a Text set read back through Value leaves the
            ' box ignoring the next value typed into it. The values above lie within each box's range.
            g_dGraTempMin = Convert.ToDouble(nup_Graph_Temp_Min.Value)
            g_dGraTempMax = Convert.ToDouble(nup_Graph_Temp_Max.Value)

            ' PresMaxMinSetting sorts its two arguments itself, so the MPa pair (-0.1, 0.5) yields
            ' -0.1 as the minimum candidate and 0.5 as the maximum before clamping.
            PresMaxMinSetting(dMinRng, dIndex)

            g_cInitData.RCEditInFlgInit()
            g_currentRecord = 0

            'データ読込終了
            Data_load = True

        Catch ex As Exception
            ' Data_load was set to False at the start, so any exception shows its message and
            ' reports failure; Form2 is not hidden on this path.
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Function
    ''' <summary>
    ''' ファイルヘッダー部の情報取得
    ''' </summary>
    ''' <param name="buf">CLGファイルのデータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function headData_Load(ByRef buf() As Byte, ByRef strStartDateTimeInfo As String, ByRef strEndDateTimeInfo As String) As Boolean
        ' Header layout read here: Int32 at 0 and 4, model code at 32, serial at 36 and sub-number
        ' at 40, three 16-byte text fields from 48, sampling at 128, item count at 130, record
        ' count at 132, start and end seconds at 136 and 140, and 8-byte item definitions from
        ' 160.
        Try
            headData_Load = False
            Dim fileSize As Long                            ' ファイルサイズ
            Dim headSize As Long                            ' ヘッダーサイズ
            Dim fileOffset As Long = 0                      ' ファイル読取オフセット
            Dim productCode As Long                         ' 機種コード
            Dim serialNo As Long                            ' 製造番号
            Dim subNo As Long
            Dim calendaSecond As Long
            Dim Type_Cd As Boolean = False                  ' 機種コード有無
            Dim FileErr As Boolean = False              ' ファイルエラー
            Dim bHeadOk As Boolean = False
            Const fmtS As String = "&H"                     ' 機種コード先頭条件
            Const HEADER_REV_LEN_MAX As Integer = 31        ' バージョンヘッダー配列数
            Dim bitData(HEADER_REV_LEN_MAX) As Integer      ' バイナリデータ[]
            Dim initDate As Date = DateSerial(2007, 1, 1)   ' ピリオドの基準日時
            Dim i As Integer                                ' ループカウンタ
            Dim sampling As Integer
            Dim lStartTimeSp As Long
            Dim lEndTimeSp As Long
            Dim lLogCount As Long
            Dim bPresDefLnMinMaxChange As Boolean

            'ヘッダー部サイズ
            fileSize = buf.Length - 1                       ' ファイルサイズ
            ' Files of 130 bytes or fewer are rejected before any header field is read; FileErr
            ' then skips both header checks, so bHeadOk stays False.
            If (fileSize >= 130) Then
                headSize = System.BitConverter.ToInt32(buf, fileOffset)  ' ヘッダーサイズ
                fileOffset = fileOffset + 4
                calendaSecond = System.BitConverter.ToInt32(buf, fileOffset)
                fileOffset = fileOffset + 4
            Else
                FileErr = True
                bHeadOk = False
            End If
            'データ個数がヘッダ情報に記載されていない場合
            If headSize = fileSize AndAlso FileErr = False Then
                bHeadOk = True
                g_logCount = System.BitConverter.ToInt32(buf, 132) ' データ個数
                lLogCount = g_logCount
            ElseIf FileErr = False Then
                g_itemNo = System.BitConverter.ToInt16(buf, 130) 'データ項目数
                ' Record size is 8 + 2 * item count. For example, 4 items give 16 bytes, and a
                ' 2112-byte file with 512 at offset 4 gives (2112 - 512) / 16 = 100 records. In
                ' that case the value at 132 is kept only for the count display.
                If (fileSize - calendaSecond) Mod (8 + (2 * g_itemNo)) = 0 Then
                    bHeadOk = True
                    'ヘッダ情報のサイズをファイルサイズに強制変更する
                    headSize = fileSize
                    g_logCount = (fileSize - calendaSecond) \ (8 + (2 * g_itemNo)) 'データ個数
                    lLogCount = System.BitConverter.ToInt32(buf, 132)
                End If
            End If
            If bHeadOk = True Then
                ' The Int16 at offset 8 is read but not kept; the offset then passes it and 22
                ' more bytes, landing on offset 32.
                System.BitConverter.ToInt16(buf, fileOffset)
                fileOffset = fileOffset + 2 + 22
                productCode = System.BitConverter.ToInt32(buf, fileOffset)  ' 機種コード
                fileOffset = fileOffset + 4
                ' A top byte of &H05 means the model name is taken as 16 single-byte characters
                ' from offsets 16 to 31.
                If &H5000000 = (productCode And &HFF000000) Then
                    txt_Type.Text = ""
                    For i = 0 To 15
                        txt_Type.Text &= (Chr(buf(16 + i)))
                    Next
                Else
                    'マスターファイルから記述子を設定する
                    If Not (g_cInitData.p_ProductCodeInfo Is Nothing) Then
                        ' productCode \ 256 is compared, as a hex number, with lngType, and the
                        ' low byte (supNo) is then checked against userNum.
                        Dim chkNo As String = fmtS & Hex(productCode \ 256)
                        Dim supNo As UInt32 = (productCode And &HFFUI)
                        For i = 0 To g_cInitData.p_ProductCodeInfo.Length - 1
                            'マスターファイルの記述子と取得した機種コードが一致した場合
                            If CULng(chkNo) = CULng("&H" & g_cInitData.p_ProductCodeInfo(i).lngType) Then
                                Dim numFlag As Boolean = False
                                ' userNum has three forms: "N以外" matches any low byte except N,
                                ' "A～B" matches an inclusive range, and a plain number matches
                                ' only that value. A userNum in any other form never matches.
                                If Regex.IsMatch(g_cInitData.p_ProductCodeInfo(i).userNum, "\d+以外") Then
                                    If supNo <> CDbl(Replace(g_cInitData.p_ProductCodeInfo(i).userNum, "以外", "")) Then
                                        numFlag = True
                                    End If
                                ElseIf Regex.IsMatch(g_cInitData.p_ProductCodeInfo(i).userNum, "\d+～\d+") Then
                                    Dim userArr As String()
                                    userArr = g_cInitData.p_ProductCodeInfo(i).userNum.ToString.Split("～"c)
                                    If CUInt(userArr(0)) <= supNo AndAlso supNo <= CUInt(userArr(1)) Then
                                        numFlag = True
                                    End If
                                ElseIf IsNumeric(g_cInitData.p_ProductCodeInfo(i).userNum) Then
                                    If supNo = CUInt(g_cInitData.p_ProductCodeInfo(i).userNum) Then
                                        numFlag = True
                                    End If
                                End If
                                If numFlag Then
                                    ' A model code whose top byte is 0 gets "J" appended to the
                                    ' master name; only the first master entry that matches is
                                    ' used.
                                    If (productCode And &HFF000000) = 0 Then
                                        txt_Type.Text = g_cInitData.p_ProductCodeInfo(i).strType & "J"
                                    Else
                                        txt_Type.Text = g_cInitData.p_ProductCodeInfo(i).strType
                                    End If
                                    Type_Cd = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    ' With no master match, or no master table, the model code is shown as a
                    ' decimal number.
                    If Type_Cd = False Then
                        txt_Type.Text = productCode.ToString
                    End If
                End If

                serialNo = System.BitConverter.ToInt32(buf, fileOffset)            ' シリアル・ナンバー(表示用)
                fileOffset = fileOffset + 4
                subNo = System.BitConverter.ToInt32(buf, fileOffset)
                fileOffset = fileOffset + 4 + 4
                ' The serial is padded to 4 digits and the sub-number to 6, so 12 and 345 give
                ' "0012000345".
                txt_ChbName.Text = serialNo.ToString("0000") & subNo.ToString("000000")
                ' The progress bar maximum is the header size capped at 3600, matching the record
                ' loop's cap.
                If (headSize > 3600) Then
                    Form2.ProgressBar1.Maximum = 3600
                Else
                    Form2.ProgressBar1.Maximum = headSize
                End If
            Else
                ' An unaccepted header ends here with a message, and the function returns False.
                Form2.Hide()
                MessageBox.Show(MsgStrAdjustment(rm.getString("FILE_LENGTH_ERR")), rm.getString("TAITL"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Try
            End If

            '品名取得
            Dim strProduceName As String = ""
            Dim strOpeName1 As String = ""
            Dim strOpeName2 As String = ""
            ' The text fields start at offset 48, right after the serial fields.
            For i = 0 To 15
                strProduceName &= Chr(buf(fileOffset + i))
            Next
            fileOffset = fileOffset + 16

            'コメント1
            For i = 0 To 15
                strOpeName1 &= Chr(buf(fileOffset + i))
            Next
            fileOffset = fileOffset + 16

            'コメント2
            For i = 0 To 15
                strOpeName2 &= Chr(buf(fileOffset + i))
            Next

            ' The item count is read again at 130 and clamped to 0..16, so a stored 20 becomes 16.
            ' This bounds the per-item arrays and the definition area, which is 16 * 8 bytes
            ' starting at 160.
            sampling = System.BitConverter.ToInt16(buf, &H80) 'サンプリング間隔
            g_itemNo = System.BitConverter.ToInt16(buf, &H82) 'データ項目数
            If (g_itemNo < 0) Then
                g_itemNo = 0
            ElseIf (g_itemNo > 16) Then
                g_itemNo = 16
            End If

            ' Both times are seconds after the base date in initDate, so 86400 shows as the base
            ' date plus one day.
            lStartTimeSp = System.BitConverter.ToInt32(buf, 136)
            lEndTimeSp = System.BitConverter.ToInt32(buf, 140) '最終ページカレンダー秒数
            txt_Sampling.Text = CStr(sampling) & " " & rm.getString("SEC")
            txt_LogCnt.Text = CStr(lLogCount) ' パターン件数
            strStartDateTimeInfo = DateAdd(DateInterval.Second, lStartTimeSp, initDate).ToString(g_cInitData.DateFormatString & " HH:mm:ss")
            strEndDateTimeInfo = DateAdd(DateInterval.Second, lEndTimeSp, initDate).ToString(g_cInitData.DateFormatString & " HH:mm:ss")
            txt_StartTime.Text = strStartDateTimeInfo
            txt_EndTime.Text = strEndDateTimeInfo


            'データ項目数分の要素数を持つ配列宣言
            ReDim g_bteKind(g_itemNo)           '項目種別
            ReDim g_h_mag(g_itemNo)             '拡大No
            ReDim g_h_linetype(g_itemNo)        '描画線種

            'empty(予備）
            fileOffset = 160
            ' The humidity and pressure range controls are hidden first and shown again only when
            ' a matching item definition appears. The unit flag is cleared so the first recognised
            ' pressure unit in this file wins.
            Label27.Visible = False
            Label28.Visible = False
            nup_Graph_Humi_Min.Visible = False
            nup_Graph_Humi_Max.Visible = False
            Label29.Visible = False
            Label30.Visible = False
            nup_Graph_Pres_Min.Visible = False
            nup_Graph_Pres_Max.Visible = False
            bPresDefLnMinMaxChange = False
            blnPrsUnitFlg = False

            g_cListName.DataCntByKind()
            g_cInitData.clearRCDisp()
            ' Each definition holds: byte 0 group, byte 1 and byte 2 sub-type, byte 3 variant,
            ' byte 4 pressure unit, byte 5 magnification and byte 6 line type. The resulting kind
            ' is the DataTable column readRecord writes. A combination not listed leaves the kind
            ' at 0, which readRecord skips.
            For i = 1 To (g_itemNo)
                'データ項目設定
                If buf(fileOffset) = &H1 Then                                '温度
                    If buf(fileOffset + 1) = &H1 Then                            '内部
                        If buf(fileOffset + 2) = &H2 OrElse _
                           buf(fileOffset + 2) = &H0 Then                        '校正なし
                            If buf(fileOffset + 3) = &H0 Then
                                g_bteKind(i) = 5
                            End If
                        ElseIf buf(fileOffset + 2) = &H8 Then                       '当点校正
                            If buf(fileOffset + 3) = &H0 Then
                                g_bteKind(i) = 11
                            End If
                        ElseIf (buf(fileOffset + 2) = &H9) AndAlso (buf(fileOffset + 3) = &H0) Then                     'マニュアルキャリブレーション
                            g_bteKind(i) = 9
                        End If
                    ElseIf buf(fileOffset + 1) = &H2 Then                       '外部
                        If buf(fileOffset + 2) = &H2 OrElse _
                           buf(fileOffset + 2) = &H0 Then                       '校正なし
                            If buf(fileOffset + 3) = &H0 Then
                                g_bteKind(i) = 6
                                ' Only the first external temperature item's variant (0 to 10)
                                ' goes into DataKind(0); the flag blocks later items from changing
                                ' it.
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 0
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H1 Then
                                g_bteKind(i) = 18
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 1
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H2 Then
                                g_bteKind(i) = 19
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 2
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H3 Then
                                g_bteKind(i) = 20
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 3
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H4 Then
                                g_bteKind(i) = 21
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 4
                                    bPresDefLnMinMaxChange = True
                                End If
                            End If
                        ElseIf buf(fileOffset + 2) = &H8 Then                       '当点校正
                            If buf(fileOffset + 3) = &H0 Then
                                g_bteKind(i) = 12
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 5
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H1 Then
                                g_bteKind(i) = 13
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 6
                                    bPresDefLnMinMaxChange = True
                                End If

                            ElseIf buf(fileOffset + 3) = &H2 Then
                                g_bteKind(i) = 14
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 7
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H3 Then
                                g_bteKind(i) = 15
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 8
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H4 Then
                                g_bteKind(i) = 16
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 9
                                    bPresDefLnMinMaxChange = True
                                End If
                            ElseIf buf(fileOffset + 3) = &H5 Then
                                g_bteKind(i) = 17
                                If Not bPresDefLnMinMaxChange Then
                                    g_cInitData.DataKind(0) = 10
                                    bPresDefLnMinMaxChange = True
                                End If
                            End If
                        ElseIf buf(fileOffset + 2) = &H9 Then
                            If buf(fileOffset + 3) = &H0 Then
                                g_bteKind(i) = 10
                            End If
                        ElseIf buf(fileOffset + 2) = &HB Then
                            ' Sub-type &HB maps to kind 22 whatever byte 3 holds.
                            g_bteKind(i) = 22
                        End If
                    End If
                ElseIf buf(fileOffset) = &H2 Then                            '湿度           
                    If buf(fileOffset + 1) = &H1 Then                    '内部
                        If (buf(fileOffset + 2) = &H2 OrElse buf(fileOffset + 2) = &H0) AndAlso buf(fileOffset + 3) = &H0 Then                        '校正なし
                            g_bteKind(i) = 7
                            ' 湿度限界設定 有効
                            Label27.Visible = True
                            Label28.Visible = True
                            nup_Graph_Humi_Min.Visible = True
                            nup_Graph_Humi_Max.Visible = True
                        End If
                    ElseIf buf(fileOffset + 1) = &H2 Then
                        If (buf(fileOffset + 2) = &H2 OrElse buf(fileOffset + 2) = &H0) Then
                            If buf(fileOffset + 3) = &H0 Then                            '当点校正
                                g_bteKind(i) = 8
                                ' 湿度限界設定 有効
                                Label27.Visible = True
                                Label28.Visible = True
                                nup_Graph_Humi_Min.Visible = True
                                nup_Graph_Humi_Max.Visible = True
                            ElseIf buf(fileOffset + 3) = &H1 Then                       'Default
                                g_bteKind(i) = 23
                                ' 湿度限界設定 有効
                                Label27.Visible = True
                                Label28.Visible = True
                                nup_Graph_Humi_Min.Visible = True
                                nup_Graph_Humi_Max.Visible = True
                            ElseIf buf(fileOffset + 3) = &H2 Then                       '奨学館校正
                                g_bteKind(i) = 24
                                ' 湿度限界設定 有効
                                Label27.Visible = True
                                Label28.Visible = True
                                nup_Graph_Humi_Min.Visible = True
                                nup_Graph_Humi_Max.Visible = True
                            ElseIf buf(fileOffset + 3) = &H3 Then                       '行巡校正
                                g_bteKind(i) = 25
                                ' 湿度限界設定 有効
                                Label27.Visible = True
                                Label28.Visible = True
                                nup_Graph_Humi_Min.Visible = True
                                nup_Graph_Humi_Max.Visible = True
                            ElseIf buf(fileOffset + 3) = &H4 Then                       'ユーザー校正
                                g_bteKind(i) = 26
                                ' 湿度限界設定 有効
                                Label27.Visible = True
                                Label28.Visible = True
                                nup_Graph_Humi_Min.Visible = True
                                nup_Graph_Humi_Max.Visible = True
                            End If
                        End If
                    End If
                ElseIf buf(fileOffset) = &H3 Then                            '気圧
                    If buf(fileOffset + 1) = &H1 Then                    '内部
                        If (buf(fileOffset + 2) = &H2 OrElse buf(fileOffset + 2) = &H0) AndAlso buf(fileOffset + 3) = &H0 Then                        '校正なし
                            g_bteKind(i) = 27
                            ' 気圧限界設定 有効
                            Label29.Visible = True
                            Label30.Visible = True
                            nup_Graph_Pres_Min.Visible = True
                            nup_Graph_Pres_Max.Visible = True
                        End If
                    ElseIf buf(fileOffset + 1) = &H2 Then                    '外部
                        If (buf(fileOffset + 2) = &H2 OrElse buf(fileOffset + 2) = &H0) Then
                            If buf(fileOffset + 3) = &H0 Then                            '当点校正
                                g_bteKind(i) = 28
                                ' 気圧限界設定 有効
                                Label29.Visible = True
                                Label30.Visible = True
                                nup_Graph_Pres_Min.Visible = True
                                nup_Graph_Pres_Max.Visible = True
                            End If
                        End If
                    End If
                    '気圧単位
                    PresUnitSelect(buf(fileOffset + 4))
                End If
                ' readRecord uses the magnification as a decimal shift and the line type feeds the
                ' style set below.
                g_h_mag(i) = buf(fileOffset + 5)                            '拡大No
                g_h_linetype(i) = buf(fileOffset + 6)

                '①「内部、外部」の場合：
                If buf(fileOffset) = &H1 AndAlso buf(fileOffset + 1) = &H2 Then
                    g_cInitData.setRCDisp(g_bteKind(i))
                End If
                ' Each definition takes 8 bytes, so item i starts at 160 + 8 * (i - 1).
                fileOffset = fileOffset + 8
            Next

            ' 気圧初期設定
            PresUnitViewSetting()

            ' Up to ten display slots are cleared before being refilled from the kinds present.
            For i = 0 To 9
                g_cInitData(i) = ""
                g_cInitData.Disp(i) = False
                bitData(i) = 0
            Next

            ' The first item of each kind sets that kind's column flag and supplies its line type;
            ' later items of the same kind are ignored. Unmatched items flag kind 0, which lies
            ' outside the 5..28 range below.
            For i = 1 To (g_itemNo)
                If Not g_bColFlg(g_bteKind(i)) Then
                    g_bColFlg(g_bteKind(i)) = True
                    bitData(g_bteKind(i)) = g_h_linetype(i)
                End If
            Next
            Dim kindCnt As Integer = 0
            ' Slots are filled in ascending kind order, not item order, and only the first ten
            ' flagged kinds get one.
            For kind As Integer = 5 To 28
                If g_bColFlg(kind) AndAlso (kindCnt <= 9) Then
                    g_cInitData.Disp(kindCnt) = True
                    g_cInitData(kindCnt) = g_cListName.GLName(kind)
                    kindCnt = kindCnt + 1
                End If
                Dim lineColor As Color
                Dim lineStyle As Integer
                ' Every kind from 5 to 28 gets a style. Kinds without an item use line type 0 from
                ' bitData, and a kind whose ColorValid or StyleValid is set keeps its existing
                ' colour or style.
                g_cInitData.GetLineStyle(bitData(kind), lineColor, lineStyle)
                If Not g_cListName.ColorValid(kind) Then
                    g_cListName.LineColor(kind) = lineColor
                End If
                If Not g_cListName.StyleValid(kind) Then
                    g_cListName.LineStyle(kind) = lineStyle
                End If

            Next

            headData_Load = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        End Try
    End Function

    ''' <summary>
    ''' レコード読込み：pos のレコードを tbl に1行追加し、pos を次のレコードへ進める
    ''' </summary>
    Private Sub readRecord(ByRef buf() As Byte, ByRef pos As Long, ByRef tempMax As Double, ByRef tempMin As Double, _
                           ByVal presMin As Double, ByVal presMax As Double, ByVal tbl As DataTable)
        ' A record is an Int32 time in seconds after the base date, an Int32 state, then one Int16
        ' per item, so item i is read at pos + 8 + 2 * (i - 1).
        Dim dRow As DataRow = tbl.NewRow
        Dim recTime As Date = DateSerial(2007, 1, 1).AddSeconds(System.BitConverter.ToInt32(buf, pos))
        Dim state As Integer = System.BitConverter.ToInt32(buf, pos + 4)
        Dim strTime As String = recTime.ToString(g_cInitData.DateFormatString & " HH:mm:ss")

        dRow(3) = recTime
        '状態（Form4 のCSV出力と同じ判定）
        If ((state >> 31) And &H1) = 0 Then
            dRow(4) = rm.getString("STAT_STOP")
        ElseIf ((state >> 29) And &H1) = 1 AndAlso ((state >> 28) And &H1) = 1 Then
            dRow(4) = rm.getString("STAT_ALARM")
        ElseIf ((state >> 29) And &H1) = 1 Then
            dRow(4) = rm.getString("STAT_WARN")
        ElseIf ((state >> 27) And &H1) = 1 Then
            dRow(4) = rm.getString("STAT_ECO")
        Else
            dRow(4) = rm.getString("STAT_RUN")
        End If

        For i As Integer = 1 To CInt(g_itemNo)
            If g_bteKind(i) <> 0 Then
                ' Bit i - 1 of the state marks item i as valid; a clear bit stores "---" in that
                ' item's column.
                If ((state >> (i - 1)) And &H1) = 0 Then
                    dRow(g_bteKind(i)) = "---"
                Else
                    ' Magnification 0 or 1 means no shift. Raw 253 with magnification 2 gives
                    ' 25.3, written as "25.3"; with magnification 3 it gives 0.253, written as
                    ' "0.253".
                    Dim iShift As Integer = Math.Max(g_h_mag(i), 1)
                    Dim dValue As Double = System.BitConverter.ToInt16(buf, pos + 6 + 2 * i) / 10 ^ (iShift - 1)
                    dRow(g_bteKind(i)) = dValue.ToString("F" & (iShift - 1))
                    Select Case g_bteKind(i)
                        ' Humidity (7, 8, 23-26) and pressure (27, 28) kinds are excluded, so the
                        ' running max and min that set Data_load's temperature boxes come from the
                        ' other kinds only.
                        Case 7, 8, 23 To 26, 27, 28
                        Case Else
                            tempMax = Math.Max(tempMax, dValue)
                            tempMin = Math.Min(tempMin, dValue)
                    End Select
                End If
            End If
        Next

        'メモ
        For Each strMemo As String In g_arListMemo
            If strMemo.StartsWith(strTime) Then
                dRow(30) = Mid(strMemo, 21)
                Exit For
            End If
        Next
        dRow(31) = g_strFullName

        ' Columns 3, 4 and 30 (time, state, memo) are flagged as used for every loaded row.
        g_bColFlg(3) = True
        g_bColFlg(4) = True
        g_bColFlg(30) = True
        tbl.Rows.Add(dRow)
        ' AcceptChanges marks the new row unchanged, so later edits can be told apart from loaded
        ' values.
        dRow.AcceptChanges()
        ' Moves to the next record; with 4 items the step is 8 + 8 = 16 bytes.
        pos += 8 + 2 * g_itemNo
    End Sub

    Public Sub PresUnitSelect(ByVal PresUnit As Integer)
        ' Only the first recognised code takes effect until headData_Load clears the flag. Codes
        ' 3, 4 and 20 select MPa, hPa and kPa, and any other code leaves PaType as it was.
        If Not blnPrsUnitFlg Then
            If PresUnit = 3 Then             '圧力単位(MPa)
                PaType = "MPa"
                blnPrsUnitFlg = True
            ElseIf PresUnit = 4 Then       '圧力単位(hPa)
                PaType = "hPa"
                blnPrsUnitFlg = True
            ElseIf PresUnit = 20 Then        '圧力単位(kPa)
                PaType = "kPa"
                blnPrsUnitFlg = True
            End If
        End If
    End Sub

    '圧力単位の表示設定（範囲ラベル、グラフの単位、列名）
    Public Sub PresUnitViewSetting()
        ' If PaType is none of the three units, nothing here changes, so the label and keys keep
        ' their earlier values.
        If PaType = "MPa" Then
            Label29.Text = rm.getString("ERA_PRES")
            strPrsTxt_BARE = "G_MPa"
            strPrsTxt_FRAME = "G_MPa2"
            g_cResxMng.INIT()
        ElseIf PaType = "hPa" Then
            Label29.Text = rm.getString("ERA_PRESh")
            strPrsTxt_BARE = "G_hPa"
            strPrsTxt_FRAME = "G_hPa2"
            g_cResxMng.UnitChghPa()
        ElseIf PaType = "kPa" Then
            Label29.Text = rm.getString("ERA_PRESk")
            strPrsTxt_BARE = "G_kPa"
            strPrsTxt_FRAME = "G_kPa2"
            g_cResxMng.UnitChgkPa()
        End If
    End Sub

    '圧力軸の範囲設定（呼出元により最小・最大の順が異なる）
    Public Sub PresMaxMinSetting(ByVal dValue1 As Double, ByVal dValue2 As Double)
        Dim dLimMin As Double, dLimMax As Double
        Dim iDecimal As Integer
        ' As in Data_load, any unit other than MPa or hPa takes the kPa range.
        If PaType = "MPa" Then
            dLimMin = gc_dPresMPaMin
            dLimMax = gc_dPresMPaMax
            dPrsMinRng = gc_dPresMPaMaxMinDiffLimit
            iDecimal = 2
        ElseIf PaType = "hPa" Then
            dLimMin = gc_iPreshPaMin
            dLimMax = gc_iPreshPaMax
            dPrsMinRng = gc_iPreshPaMaxMinDiffLimit
            iDecimal = 0
        Else
            dLimMin = gc_iPreskPaMin
            dLimMax = gc_iPreskPaMax
            dPrsMinRng = gc_iPreskPaMaxMinDiffLimit
            iDecimal = 1
        End If
        ' The decimal places give increments of 0.01 for MPa, 1 for hPa and 0.1 for kPa.
        nup_Graph_Pres_Min.DecimalPlaces = iDecimal
        nup_Graph_Pres_Max.DecimalPlaces = iDecimal
        nup_Graph_Pres_Min.Increment = CDec(10 ^ -iDecimal)
        nup_Graph_Pres_Max.Increment = CDec(10 ^ -iDecimal)
        ' The minimum box stops the minimum span below the top and the maximum box above the bottom.
        nup_Graph_Pres_Min.Minimum = CDec(dLimMin)
        nup_Graph_Pres_Min.Maximum = CDec(dLimMax - dPrsMinRng)
        nup_Graph_Pres_Max.Minimum = CDec(dLimMin + dPrsMinRng)
        nup_Graph_Pres_Max.Maximum = CDec(dLimMax)
        ' The smaller argument is clamped into the minimum box's range and the larger into the
        ' maximum box's range, so both values always lie within the limits set just above.
        nup_Graph_Pres_Min.Value = CDec(Math.Min(Math.Max(Math.Min(dValue1, dValue2), dLimMin), dLimMax - dPrsMinRng))
        nup_Graph_Pres_Max.Value = CDec(Math.Max(Math.Min(Math.Max(dValue1, dValue2), dLimMax), dLimMin + dPrsMinRng))
        ' The globals are copied from the boxes so the graph uses the values the boxes actually
        ' hold.
        g_dGraPresMin = Convert.ToDouble(nup_Graph_Pres_Min.Value)
        g_dGraPresMax = Convert.ToDouble(nup_Graph_Pres_Max.Value)
    End Sub
#End Region

End Class
