' Converts a binary .clg log into one or more delimited CSV files. cmd_Select reads the picked
' file's chamber ID from bytes 36 to 43 and enables Cmd_Run. Cmd_Run settles the output name, asks
' before overwriting, shows Form2 as a progress window and calls MakeCsvClg. MakeCsvClg validates
' the header, resolves a product code, classifies each column descriptor into a kind code, then
' writes header lines and one row per distinct timestamp, optionally splitting into numbered
' parts. PresUnitSelect and PresUnitViewSetting share PaType, blnPrsUnitFlg and the two pressure
' column names, which must be set during the descriptor scan before the column header line is
' built.
Option Explicit On

Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Public Class Form4
    ''' <summary>
    ''' Set only by PresUnitSelect to "MPa", "hPa" or "kPa". It is Nothing until a recognised unit
    ''' byte is seen, and it keeps the previous conversion's value when a later log has no
    ''' recognised unit.
    ''' </summary>
    Dim PaType As String                '小数点表現
    ''' <summary>
    ''' While True, further pressure unit bytes are ignored, so the first recognised unit in a
    ''' descriptor scan wins. MakeCsvClg sets it back to False after the scan, so the next
    ''' conversion detects its unit again.
    ''' </summary>
    Dim blnPrsUnitFlg As Boolean = False
    ''' <summary>
    ''' Header text for kind-code 27 and 28 columns, filled by PresUnitViewSetting from PaType. Both
    ''' stay empty until a unit has been recognised, and such columns then get an empty header cell.
    ''' </summary>
    Dim DataColNamePSV As String = ""
    Dim DataColNamePPV As String = ""


    Private Sub Cmd_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the whole file only to show the chamber name, which becomes the read-only key shown in
    ''' the output header. Cmd_Run stays disabled until a file of at least 44 bytes has been chosen
    ''' here.
    ''' </summary>
    Private Sub cmd_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Select.Click
        Dim lngFileLen As Long, byData() As Byte, lngAvrNo As Long, lngAvrSubNo As Long
        '---------------------------------------------
        'Fill openfile dialog properties and open it
        '---------------------------------------------
        With OpenFileDialog1
            .FileName = ""              ' name of the file
            .InitialDirectory = g_cInitData.SaveDir
            .Title = rm.GetString("E_CHB_SEL")              ' title of the dialog
            .Filter = rm.GetString("E_CHB_LOG") & "(*" & ".clg" & ")|*" & ".clg" & "|All Files(*.*)|*.*"         ' type of the files selected
        End With
        'If OKed the dialog
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txt_File_Name.Text = OpenFileDialog1.FileName

            With New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                lngFileLen = CInt(.Length)
                ' ReDim takes an upper bound, so the array has one byte more than the file. The
                ' extra trailing byte stays zero.
                ReDim byData(CInt(lngFileLen))
                .Read(byData, 0, CInt(lngFileLen))
                .Close()
            End With
            ' A file shorter than 44 bytes holds no chamber name. It is refused as the conversion
            ' refuses an empty file.
            If lngFileLen < 44 Then
                MessageBox.Show(MsgStrAdjustment(CStr(rm.GetString("FILE_LENGTH_ERR"))), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Two little-endian Int32 values are padded to 4 and 6 digits. For example, 12 at
            ' offset 36 and 345 at offset 40 give "0012000345".
            lngAvrNo = BitConverter.ToInt32(byData, 36)
            lngAvrSubNo = BitConverter.ToInt32(byData, 40)
            txt_Chb_Name.Text = lngAvrNo.ToString("0000") & lngAvrSubNo.ToString("000000")

            Cmd_Run.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the same output name that MakeCsvClg will write, so the existence check here matches
    ''' the file that will actually be replaced.
    ''' </summary>
    Private Sub Cmd_Run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Run.Click
        '実行ボタン押下時
        Dim strFilename As String
        Dim strOutFileName As String
        Dim strDirectoryname As String
        Dim astrOutFilename() As String
        Dim s As String
        strFilename = Path.GetFileName(Me.txt_File_Name.Text)
        strDirectoryname = Path.GetDirectoryName(txt_File_Name.Text)
        astrOutFilename = strFilename.Split("_"c)
        ' Only the file name is lowercased before its extension becomes .csv, so a log picked
        ' through All Files is not overwritten. For example, Log_A.CLG gives log_a.csv, or
        ' log_a_1.csv when splitting.
        s = strDirectoryname & "\" & Path.ChangeExtension(strFilename.ToLower, ".csv")
        ' RadioButton1 means no splitting. Otherwise the first part gets the suffix _1. For
        ' example, C:\logs\log_a.csv becomes C:\logs\log_a_1.csv.
        If Me.RadioButton1.Checked Then
            strOutFileName = s
        Else
            strOutFileName = Path.ChangeExtension(s, Nothing) & "_1.csv"
        End If

        ' Only the first output file is checked here. Later split parts are deleted without asking
        ' inside MakeCsvClg.
        If File.Exists(strOutFileName) = True Then
            ' Button2 makes "No" the default, so pressing Enter keeps the existing file.
            If MessageBox.Show(MsgStrAdjustment(CType(rm.GetString("E_DBL_NAME"), String)), Me.Text, MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If

        ' The shared Form2 instance serves as the progress window. Its bar stays hidden until
        ' MakeCsvClg has read the file and starts parsing.
        With Form2
            .Text = CType(rm.GetString("M_SYORI"), String)
            .ProgressBar1.Value = 0
            .ProgressBar1.Visible = False

            .Show()
            .Label1.Text = CType(rm.GetString("M_RUN"), String) & ControlChars.CrLf & CType(rm.GetString("M_STOP"), String)
            ' Lets Form2 paint its label before the conversion blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()

            ' The form is disabled during the run, so clicks processed by the DoEvents call inside
            ' MakeCsvClg cannot start a second conversion.
            Me.Enabled = False
            MakeCsvClg()                        'clg変換実施

            ' Hidden, not closed: Mono ignores Close on a form while another (this one) is modal.
            .Hide()
            Me.Enabled = True
            Me.Focus()


        End With
    End Sub

    ''' <summary>
    ''' Parses the header, descriptors and records from one in-memory byte array, then writes CSV
    ''' parts. Any exception is caught, shown in a message box and ends the conversion. g_arListMemo
    ''' is always restored on exit.
    ''' </summary>
    Private Sub MakeCsvClg()
        '---------------------------------------------------------------
        'CLGファイルの解析を行い結果をCSVに出力する
        '---------------------------------------------------------------
        Dim lngMaxRecCnt As Long                'レコード数
        Dim lngDataPoints As Long               'ログ数
        Dim strInFileName As String = Me.txt_File_Name.Text
        Dim intReadPos As Integer               'ヘッダー読込位置
        Dim lngFileLen As Long                  'ファイル長
        Dim lngDataHeaderPos As Long            'データ読込位置
        Dim byData() As Byte
        Dim lngTimeCollected As Long
        ' Record times are seconds counted from this base. For example, 86400 gives 2007-01-02
        ' 00:00:00.
        Dim StartTime As DateTime = DateSerial(2007, 1, 1)        'clgファイル内の通算秒を日時に戻す為の基準日
        Dim bytDataHeader() As Byte
        ' Only the file name is lowercased, as in Cmd_Run, so this names the file that Cmd_Run checked.
        Dim strOutFileName As String = Path.Combine(Path.GetDirectoryName(strInFileName), Path.ChangeExtension(Path.GetFileName(strInFileName).ToLower, ".csv"))
        Dim fs As StreamWriter
        Dim fsMemoRead As StreamReader
        Dim strHeaderFileName As String         'ヘッダーファイル名
        Dim buff As String = ""         '
        Dim strColName As String = ""
        Dim lngDataSize As Long                 'ヘッダー内ファイル容量
        Dim lngDataTopPoint As Long             'DataTop開始位置
        Dim lngTitleDataPoint As Integer        '各行のデータ数
        Dim lngIntervalSec As Integer           'サンプリング間隔[sec]
        Dim lngStartStep As Long          '開始点の経過時間
        Dim lngEndStep As Long            'データ終了時間
        Dim lngDecShift() As Integer            '小数点の桁数
        Dim lngDecPointType As Integer           '小数点の桁数
        ' Indexed by a column's decimal-shift byte. Shifts 0 and 1 use an empty format (integer
        ' text), and 2 to 4 give 1 to 3 decimals. Only shifts 0 to 4 have an entry.
        Dim aDecPoint(4) As String              '小数点書式
        Dim ii As Integer
        Dim j As Integer
        Dim i As Integer
        Dim lngCntNo As Integer
        Dim lngStartRec As Integer
        Dim lngMonitorStartLine As Integer
        Dim lngFileCount As Integer                               '出力ファイル数カウント用変数
        Dim OutFileName As String               '出力先ファイル名
        Dim buffDateTime As String

        Dim sStsStop As String
        Dim sStsAlarm As String
        Dim sStsWarning As String
        Dim sStsRun As String
        Dim sStsEco As String

        Dim lngSoftID As Long
        Dim loginPossible As Boolean = False
        Dim strProductCode As String = ""   '製品コード
        Dim strLogState As String
        Dim strSourceDataCodePage As String = "shift-jis"
        Dim strMemo As String = ""          'メモ
        Dim arOpenLogMemo As List(Of String) = g_arListMemo    '開いているログのメモ（出力後に戻す）

        Dim sProductCodeValue As String
        Dim typeLngLeft As UInteger
        Dim numFlg As Boolean
        Dim arrPartCode() As String
        Dim strValue As String

        aDecPoint(0) = ""
        aDecPoint(1) = ""
        aDecPoint(2) = "0.0"
        aDecPoint(3) = "0.00"
        aDecPoint(4) = "0.000"

        Try
            sStsStop = CType(rm.GetString("STAT_STOP"), String)         '停止
            sStsAlarm = CType(rm.GetString("STAT_ALARM"), String)           'アラーム
            sStsWarning = CType(rm.GetString("STAT_WARN"), String)      '警告
            sStsRun = CType(rm.GetString("STAT_RUN"), String)           '運転中
            sStsEco = CType(rm.GetString("STAT_ECO"), String)           'エコ運転中

            '------------------------------------------------------------
            '----０．ファイルオープン
            '------------------------------------------------------------
            Form2.ProgressBar1.Visible = True

            Form2.Label1.Text = CType(rm.GetString("M_READ"), String) & ControlChars.CrLf & CType(rm.GetString("M_STOP"), String)
            System.Windows.Forms.Application.DoEvents()
            ' The file is read again rather than reusing cmd_Select's bytes, so edits made since
            ' the selection are picked up.
            With New FileStream(strInFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                lngFileLen = CInt(.Length)
                ReDim byData(CInt(lngFileLen))
                .Read(byData, 0, CInt(lngFileLen))
                .Close()
            End With
            ' An empty file is refused before any header offset is read.
            If lngFileLen = 0 Then
                Form2.Hide()
                MessageBox.Show(MsgStrAdjustment(CStr(rm.GetString("FILE_LENGTH_ERR"))), CStr(rm.GetString("TAITL")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            '-----------------------------------------------------
            'clgファイル解析用ヘッダーファイル有りならばメモ文取得
            '-----------------------------------------------------
            strHeaderFileName = Path.Combine(Path.GetDirectoryName(strInFileName), Path.GetFileNameWithoutExtension(strInFileName).ToLower & "m" & Path.GetExtension(strInFileName).ToLower)
            ' The memo file is the input name with "m" before its extension, e.g. run.clg gives runm.clg.
            ' Without it, strMemo stays empty.
            ' 開いているログ以外の出力では、そのログのメモだけを使う
            If String.Compare(strInFileName, g_strFullName, True) <> 0 Then g_arListMemo = New List(Of String)
            If File.Exists(strHeaderFileName) Then
                fsMemoRead = New StreamReader(strHeaderFileName)
                ReadCommentFile(fsMemoRead, strMemo)
                fsMemoRead.Close()
            End If
            fsMemoRead = Nothing
            '------------------------------------------------------------
            '----４０ＭＢ未満及び以上のファイルのヘッダーを読み込み
            '------------------------------------------------------------
            intReadPos = 0
            Dim bm_lngDataSize As Boolean = False
            ' The header starts with the stored total file size at offset 0 and the data-top
            ' offset at offset 4.
            lngDataSize = BitConverter.ToInt32(byData, intReadPos)           'クロスウェーブファイル容量
            intReadPos += 4
            lngDataTopPoint = BitConverter.ToInt32(byData, intReadPos)            'DataTop開始位置(79284で固定)
            intReadPos += 4
            ' The value at offset 124 serves as a bit mask for opu_spec columns. Only its low 16
            ' bits are ever tested.
            Dim ver As UInt64 = BitConverter.ToUInt32(byData, 124)
            ' A file is accepted in two ways. Either its stored size equals the real length and
            ' the record count comes from offset 132, or the bytes after data-top divide evenly
            ' into records of 8 + 2*N bytes. For example, with N = 10, data-top 1000 and length
            ' 3800, 2800 Mod 28 = 0, giving 100 records. In the second case the LOG_COUNT header
            ' still shows the value at offset 132.
            If lngDataSize = lngFileLen Then                                               '40MB未満の場合。
                bm_lngDataSize = True
                lngMaxRecCnt = BitConverter.ToInt32(byData, 132)                             'レコード数
                lngDataPoints = lngMaxRecCnt
            Else                                                                          '40MB以上の場合。
                lngTitleDataPoint = BitConverter.ToInt16(byData, 130)
                If (lngFileLen - lngDataTopPoint) Mod (8 + (2 * lngTitleDataPoint)) = 0 Then
                    bm_lngDataSize = True
                    lngDataSize = lngFileLen
                    lngMaxRecCnt = (lngFileLen - lngDataTopPoint) \ (8 + (2 * lngTitleDataPoint))  'レコード数
                    lngDataPoints = BitConverter.ToInt32(byData, 132)
                End If
            End If
            If bm_lngDataSize Then
                ' intReadPos is 8 here, so the soft ID is read from offset 32.
                intReadPos += 24
                lngSoftID = BitConverter.ToInt32(byData, intReadPos)
                intReadPos += 4

                'Softid比較
                If (lngSoftID And &HFF000000) = &H5000000 Then
                    strProductCode = ""
                    For ii = 0 To 15
                        If byData(16 + ii) = 0 Then
                            Exit For
                        Else
                            strProductCode &= Chr(byData(16 + ii))
                        End If
                    Next
                    loginPossible = True
                ElseIf g_cInitData.p_ProductCodeInfo IsNot Nothing Then
                    ' SoftIDを製品名に変換
                    sProductCodeValue = "&H" & Hex(lngSoftID \ 256)
                    typeLngLeft = CType((lngSoftID And 255), UInteger)
                    For ii = 0 To g_cInitData.p_ProductCodeInfo.Length - 1
                        If CULng(sProductCodeValue) = CULng("&H" & g_cInitData.p_ProductCodeInfo(ii).lngType) Then
                            numFlg = False
                            ' userNum may be a number followed by 以外, which matches any low byte
                            ' except that number; "A～B", which matches A to B inclusive; or a
                            ' plain number, which must match exactly. Any other text never
                            ' matches.
                            If Regex.IsMatch(g_cInitData.p_ProductCodeInfo(ii).userNum, "\d+以外") Then
                                If typeLngLeft <> CDbl(Replace(g_cInitData.p_ProductCodeInfo(ii).userNum, "以外", "")) Then
                                    numFlg = True
                                End If
                            ElseIf Regex.IsMatch(g_cInitData.p_ProductCodeInfo(ii).userNum, "\d+～\d+") Then
                                arrPartCode = g_cInitData.p_ProductCodeInfo(ii).userNum.ToString().Split("～"c)
                                If CUInt(arrPartCode(0)) <= typeLngLeft AndAlso typeLngLeft <= CUInt(arrPartCode(1)) Then
                                    numFlg = True
                                End If
                            ElseIf IsNumeric(g_cInitData.p_ProductCodeInfo(ii).userNum) Then
                                If typeLngLeft = CType(g_cInitData.p_ProductCodeInfo(ii).userNum, UInteger) Then
                                    numFlg = True
                                End If
                            End If

                            If numFlg Then
                                ' Entries whose soft ID has a zero top byte get "J" appended to
                                ' the table's type name. The first matching entry ends the search.
                                If (lngSoftID And &HFF000000) = 0 Then
                                    strProductCode = g_cInitData.p_ProductCodeInfo(ii).strType & "J"
                                Else
                                    strProductCode = g_cInitData.p_ProductCodeInfo(ii).strType
                                End If
                                loginPossible = True
                                Exit For
                            End If
                        End If
                    Next
                End If

                ' With no match, the decimal soft ID itself is written as the product code.
                If Not loginPossible Then
                    strProductCode = lngSoftID.ToString
                End If
                Form2.ProgressBar1.Maximum = CInt(lngDataSize)
            Else
                Form2.Hide()
                MessageBox.Show(MsgStrAdjustment(CStr(rm.GetString("FILE_LENGTH_ERR"))), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The header gives N columns at offset 130, the sampling interval in seconds at 128,
            ' and the start and end seconds at 136 and 140.
            lngTitleDataPoint = BitConverter.ToInt16(byData, 130)                     '各行のデータ数
            lngIntervalSec = BitConverter.ToInt16(byData, 128)
            lngStartStep = BitConverter.ToInt32(byData, 136)
            lngEndStep = BitConverter.ToInt32(byData, 140)

            ' Both arrays have N+1 elements and are used from index 1, matching the 1-based column
            ' loops.
            ReDim bytDataHeader(lngTitleDataPoint)
            ReDim lngDecShift(lngTitleDataPoint)

            ' Column descriptors are 8 bytes each from offset 160. Byte 0 is the group, byte 1 the
            ' subgroup, byte 2 the type, byte 3 the variant, byte 4 the pressure unit (group 3
            ' only) and byte 5 the decimal shift.
            lngDataHeaderPos = 160  'ヘッダー情報

            ' Runs before the kind codes below are passed to g_cListName.GetListNameCOL.
            g_cListName.DataCntByKind()

            ' Maps each descriptor to a kind code. A combination not listed leaves 0. An all-zero
            ' descriptor becomes 32, which gets no column, and group 4 becomes 29, which expands
            ' to one column per mask bit. For example, 01 02 00 01 gives 18.
            For lngCntNo = 1 To lngTitleDataPoint
                If byData(lngDataHeaderPos) = 1 Then
                    If byData(lngDataHeaderPos + 1) = 1 Then
                        If byData(lngDataHeaderPos + 2) = 2 OrElse byData(lngDataHeaderPos + 2) = 0 Then         '
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 5                   '          : PSV[MPa](12)
                            End If
                        ElseIf byData(lngDataHeaderPos + 2) = 8 Then                ' &H7200[OPU]
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 11                  ' OPU(1)       : OPU(3)
                            End If
                        ElseIf byData(lngDataHeaderPos + 2) = 9 Then                '
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 9                   ' OPU(1)       : OPU(7)
                            End If
                        End If
                    ElseIf byData(lngDataHeaderPos + 1) = 2 Then
                        If byData(lngDataHeaderPos + 2) = 2 OrElse byData(lngDataHeaderPos + 2) = 0 Then         '
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 6                         ' TSV[0.1deg Cel]
                            ElseIf byData(lngDataHeaderPos + 3) = 1 Then
                                bytDataHeader(lngCntNo) = 18                         '
                            ElseIf byData(lngDataHeaderPos + 3) = 2 Then
                                bytDataHeader(lngCntNo) = 19                         '
                            ElseIf byData(lngDataHeaderPos + 3) = 3 Then
                                bytDataHeader(lngCntNo) = 20                         ' TSV(0.1K)
                            ElseIf byData(lngDataHeaderPos + 3) = 4 Then
                                bytDataHeader(lngCntNo) = 21                         '
                            End If
                        ElseIf byData(lngDataHeaderPos + 2) = 8 Then
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 12                  ' ompv 0.1%
                            ElseIf byData(lngDataHeaderPos + 3) = 1 Then
                                bytDataHeader(lngCntNo) = 13
                            ElseIf byData(lngDataHeaderPos + 3) = 2 Then
                                bytDataHeader(lngCntNo) = 14
                            ElseIf byData(lngDataHeaderPos + 3) = 3 Then
                                bytDataHeader(lngCntNo) = 15
                            ElseIf byData(lngDataHeaderPos + 3) = 4 Then
                                bytDataHeader(lngCntNo) = 16
                            ElseIf byData(lngDataHeaderPos + 3) = 5 Then
                                bytDataHeader(lngCntNo) = 17                  'ompv precentage
                            End If
                        ElseIf byData(lngDataHeaderPos + 2) = 9 Then
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 10                    ' OPU(1)       : OPU(7)
                            End If
                        ElseIf byData(lngDataHeaderPos + 2) = 11 Then
                            bytDataHeader(lngCntNo) = 22                    '設定
                        End If
                    End If
                ElseIf byData(lngDataHeaderPos) = 2 Then
                    If byData(lngDataHeaderPos + 1) = 1 Then
                        If byData(lngDataHeaderPos + 2) = 2 OrElse byData(lngDataHeaderPos + 2) = 0 Then         '
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 7                         'setting             '(0：lsb0 1:lsb1,2- lsb1.lsb2)
                            End If
                        End If
                    ElseIf byData(lngDataHeaderPos + 1) = 2 Then
                        If byData(lngDataHeaderPos + 2) = 2 OrElse byData(lngDataHeaderPos + 2) = 0 Then
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 8                   'setting             '(0：lsb0 1:lsb1,2- lsb1.lsb2)
                            ElseIf byData(lngDataHeaderPos + 3) = 1 Then
                                bytDataHeader(lngCntNo) = 23                   'setting             '(0：lsb0 1:lsb1,2- lsb1.lsb2)
                            ElseIf byData(lngDataHeaderPos + 3) = 2 Then
                                bytDataHeader(lngCntNo) = 24                   'setting             '(0：lsb0 1:lsb1,2- lsb1.lsb2)
                            ElseIf byData(lngDataHeaderPos + 3) = 3 Then
                                bytDataHeader(lngCntNo) = 25                   'setting             '(0：lsb0 1:lsb1,2- lsb1.lsb2)
                            ElseIf byData(lngDataHeaderPos + 3) = 4 Then
                                bytDataHeader(lngCntNo) = 26                   'setting             '(0：lsb0 1:lsb1,2- lsb1.lsb2)
                            End If
                        End If
                    End If
                ElseIf byData(lngDataHeaderPos) = 3 Then            'ヘッダーデータが"PresUnit"の場合
                    If byData(lngDataHeaderPos + 1) = 1 Then
                        If byData(lngDataHeaderPos + 2) = 2 OrElse byData(lngDataHeaderPos + 2) = 0 Then         '
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 27                   'presib
                            End If
                        End If
                    ElseIf byData(lngDataHeaderPos + 1) = 2 Then
                        If byData(lngDataHeaderPos + 2) = 2 OrElse byData(lngDataHeaderPos + 2) = 0 Then         '
                            If byData(lngDataHeaderPos + 3) = 0 Then
                                bytDataHeader(lngCntNo) = 28                   'presob
                            End If
                        End If
                    End If
                    '------------------------圧力単位の検証-----------------------------
                    PresUnitSelect(byData(lngDataHeaderPos + 4))
                    '--------------------------------------------------------------------------------------------------------------
                ElseIf byData(lngDataHeaderPos) = 4 Then             'OPU詳細
                    bytDataHeader(lngCntNo) = 29                     'opu_spec
                ElseIf byData(lngDataHeaderPos) = 0 AndAlso byData(lngDataHeaderPos + 1) = 0 AndAlso byData(lngDataHeaderPos + 2) = 0 AndAlso byData(lngDataHeaderPos + 3) = 0 Then
                    bytDataHeader(lngCntNo) = 32
                End If
                ' The shift is stored for every column, including no-data and opu_spec ones,
                ' though only value columns use it.
                lngDecShift(lngCntNo) = byData(lngDataHeaderPos + 5)
                lngDataHeaderPos += 8
            Next

            ' Must run after the scan, so the 27/28 header names reflect the unit just detected.
            PresUnitViewSetting()

            '-----------------------------------------------------------------------------
            lngStartRec = 1
            ' Records are read from offset 512. Each record holds a 4-byte time, a 4-byte status
            ' word and N 2-byte values.
            lngDataHeaderPos = 512
            ' Starting at -1 means the first record is written unless its time is also -1.
            Dim lngTimeCollectedPrev As Long = -1      '通算秒バッファ
            '----------------------------------------------------------------------
            lngFileCount = 1
            Do
                If RadioButton1.Checked Then
                    OutFileName = strOutFileName
                Else
                    ' The counter becomes the part suffix. For example, log_a.csv gives
                    ' log_a_2.csv for the second part.
                    OutFileName = Path.ChangeExtension(strOutFileName, Nothing) & "_" & CStr(lngFileCount) & ".csv"
                End If

                If File.Exists(OutFileName) Then                             '既存ファイル処理
                    File.Delete(OutFileName)
                End If

                ' The code page follows CurrentLangID. An ID not listed keeps the value from the
                ' previous pass, starting from shift-jis.
                If CurrentLangID = 1041 Then
                    strSourceDataCodePage = "shift-jis"
                ElseIf CurrentLangID = 1033 Then
                    strSourceDataCodePage = "utf-8"
                ElseIf CurrentLangID = 2052 Then
                    strSourceDataCodePage = "gb2312"
                ElseIf CurrentLangID = 1028 Then
                    strSourceDataCodePage = "big5"
                ElseIf CurrentLangID = 1042 Then
                    strSourceDataCodePage = "ks_c_5601-1987"
                End If

                fs = New StreamWriter(OutFileName, False, System.Text.Encoding.GetEncoding(strSourceDataCodePage))

                '----------------------------------------------------------------------
                '----ヘッダー情報書き込み
                '----------------------------------------------------------------------

                Dim strDelim As String
                strDelim = CStr(IIf(RadioButton4.Checked, ",", ";"))

                ' The first line holds the moment of conversion, not a time from the log.
                buff = CType(rm.GetString("CSV_DATE"), String) & Now.ToString(g_cInitData.DateFormatString & " HH:mm:ss")
                fs.WriteLine(buff)

                buff = CType(rm.GetString("PROCODE"), String) & strDelim & strProductCode
                buff &= strDelim & CType(rm.GetString("CHB_NAME"), String) & strDelim & txt_Chb_Name.Text

                buff &= strDelim & CType(rm.GetString("SAMPLING"), String) & strDelim & lngIntervalSec & " " & CType(rm.GetString("SEC"), String)
                buff &= strDelim & CType(rm.GetString("LOG_COUNT"), String) & strDelim & lngDataPoints
                fs.WriteLine(buff)

                buff = CType(rm.GetString("START_TIME"), String) & strDelim & DateAdd(DateInterval.Second, lngStartStep, StartTime).ToString(g_cInitData.DateFormatString & " HH:mm:ss")
                buff &= strDelim & CType(rm.GetString("END_TIME"), String) & strDelim & DateAdd(DateInterval.Second, lngEndStep, StartTime).ToString(g_cInitData.DateFormatString & " HH:mm:ss")
                fs.WriteLine(buff)

                '-------------------------------------------
                '--------------メモ書き込み
                buff = CType(rm.GetString("MEMO"), String) & strDelim & strMemo
                fs.WriteLine(buff)


                blnPrsUnitFlg = False
                ' These two leading headers line up with the date and state fields that begin
                ' every data row.
                strColName = g_sColName(3) & strDelim & g_sColName(4) & strDelim
                For lngCntNo = 1 To lngTitleDataPoint
                    ' Kind-32 columns get no header, and the row loop also writes nothing for
                    ' them, keeping header and rows the same width.
                    If bytDataHeader(lngCntNo) <> 32 Then       'Nodataの時は列を追加しない
                        If bytDataHeader(lngCntNo) <> 29 Then
                            Select Case bytDataHeader(lngCntNo)
                                Case 27
                                    strColName &= DataColNamePSV & strDelim
                                Case 28
                                    strColName &= DataColNamePPV & strDelim
                                Case Else
                                    '---Y軸----------------------------------------------------------------------------------------------------------
                                    strColName &= g_cListName.GetListNameCOL(bytDataHeader(lngCntNo)) & strDelim
                                    '------------------------------------------------------------------------------------------------------------------
                            End Select
                        Else            'opu_spec
                            ' Each set bit of ver adds one opu_spec column, named with suffix ii +
                            ' 1. The data rows use the same mask on their 16-bit word, so header
                            ' and rows have to stay aligned.
                            For ii = 0 To 15
                                If (CLng(ver) And (1 << ii)) <> 0 Then
                                    strColName &= g_cListName.GetListNameCOL(bytDataHeader(lngCntNo)) & " " & CStr(ii + 1) & strDelim
                                End If
                            Next

                        End If
                    End If
                Next
                ' The final header lines up with the memo text appended at the end of matching
                ' rows.
                strColName &= g_sColName(30)
                fs.WriteLine(strColName)
                '---------------------------------------------------------------------------------------------------------------------
                '----項目データ
                '---------------------------------------------------------------------------------------------------------------------
                lngMonitorStartLine = 0
                ' Only written rows count toward the split limit, so skipped duplicate-time
                ' records do not move a part boundary.
                For i = lngStartRec To CInt(lngMaxRecCnt)
                    ' And binds tighter than Or, so this reads as (30000 rows and RadioButton2) or
                    ' (60000 rows and RadioButton3). lngDataHeaderPos has not yet moved past
                    ' record i, so the next part starts exactly there.
                    If lngMonitorStartLine >= 30000 And RadioButton2.Checked Or lngMonitorStartLine >= 60000 And RadioButton3.Checked Then
                        lngStartRec = i
                        Exit For
                    End If
                    lngTimeCollected = BitConverter.ToInt32(byData, lngDataHeaderPos)
                    ' A record whose time equals the previous one is skipped whole (else branch),
                    ' which removes consecutive duplicate timestamps.
                    If lngTimeCollected <> lngTimeCollectedPrev Then
                        lngTimeCollectedPrev = lngTimeCollected
                        lngMonitorStartLine += 1
                        '--------------------------------------------------------------------------------------------------------------
                        '---サンプリング間隔----------------Time分の行を作る-----------------------------------------------------------
                        '--------------------------------------------------------------------------------------------------------------
                        buff = Format(DateTime.Parse(DateAdd(DateInterval.Second, lngTimeCollected, StartTime)), g_cInitData.DateFormatString & " HH:mm:ss") & strDelim

                        ' Kept apart from buff because memo entries are matched against this exact
                        ' date text.
                        buffDateTime = Format(DateTime.Parse(DateAdd(DateInterval.Second, lngTimeCollected, StartTime)), g_cInitData.DateFormatString & " HH:mm:ss")

                        lngDataHeaderPos += 4                      'タイム部分(4byte)の読み込みポインタ移動
                        ' The second word holds the status flags in bits 27 to 31 and per-column
                        ' valid flags in its low bits.
                        lngTimeCollected = (BitConverter.ToInt32(byData, lngDataHeaderPos))
                        lngDataHeaderPos += 4
                        ' Bit 31 clear means stopped. Otherwise bits 29 and 28 both set mean
                        ' alarm, and bit 29 alone means warning, since the "= 0" test yields -1 or
                        ' 0 for the And. Then bit 27 means eco, and anything else means running.
                        ' For example, &HA0000000 gives warning and &H88000000 gives eco.
                        If ((lngTimeCollected >> 31) And &H1) = 0 Then
                            strLogState = sStsStop
                        Else
                            If ((lngTimeCollected >> 29) And &H1 And ((lngTimeCollected >> 28) And &H1)) <> 0 Then        ' AランプがあるとAlarm
                                strLogState = sStsAlarm
                            ElseIf ((lngTimeCollected >> 29) And &H1 And ((lngTimeCollected >> 28) And &H1) = 0) <> 0 Then     'Aランプが無くて、Wランプがあると　>>リミットアラームは赤ランプ点灯するが条件にのらない28,29bit下げてもだめ
                                strLogState = sStsWarning
                            ElseIf ((lngTimeCollected >> 27) And &H1) = 1 Then
                                strLogState = sStsEco
                            Else
                                strLogState = sStsRun
                            End If
                        End If
                        buff &= strLogState & strDelim          'sLojState

                        For j = 1 To lngTitleDataPoint
                            If bytDataHeader(j) <> 32 Then
                                If bytDataHeader(j) <> 29 Then
                                    ' A zero shift is treated as 1, so the value is divided by 1
                                    ' but still formatted with the empty format of aDecPoint(0).
                                    lngDecPointType = lngDecShift(j)
                                    If lngDecPointType = 0 Then
                                        lngDecPointType = 1
                                    End If

                                    '----Y軸----------------------------------------------------------------------------------------------------------
                                    If ((lngTimeCollected >> (j - 1)) And &H1) <> 0 Then
                                        strValue = Format(BitConverter.ToInt16(byData, lngDataHeaderPos) / 10 ^ (lngDecPointType - 1), aDecPoint(lngDecShift(j))) & strDelim
                                        buff &= IIf(RadioButton4.Checked, strValue, strValue.Replace(".", ","))
                                    ElseIf lngDecPointType = 1 Then
                                        buff &= "-999" & strDelim
                                    Else
                                        buff &= Format(-9999 / 10 ^ (lngDecPointType - 1), aDecPoint(lngDecShift(j))) & strDelim
                                    End If
                                    '-----------------------------------------------------------------------------------------------
                                Else            'opu_spec
                                    ' Each mask bit enabled in ver writes the matching bit of this
                                    ' word as 0 or 1. This happens regardless of the column's
                                    ' valid flag.
                                    Dim usOpuSpecData As UShort = BitConverter.ToUInt16(byData, lngDataHeaderPos)
                                    For ii = 0 To 15
                                        If (CLng(ver) And (1 << ii)) <> 0 Then
                                            buff &= CStr((usOpuSpecData >> ii) And &H1) & strDelim
                                        End If
                                    Next

                                End If
                            End If
                            ' Every column takes 2 bytes, including no-data ones, so the offset
                            ' stays aligned with the record layout.
                            lngDataHeaderPos += 2
                        Next

                        If g_arListMemo.Count <> 0 Then
                            '---memo----------------------------------------------------------------------------------------
                            For j = 0 To g_arListMemo.Count - 1           'メモ数分処理
                                ' Each memo entry is expected to start with the 19-character date
                                ' text, then one separator, then the memo. Several memos with the
                                ' same time are appended one after another.
                                If g_arListMemo(j).Substring(0, 19) = buffDateTime Then
                                    buff &= g_arListMemo(j).Substring(20)
                                End If
                            Next
                        End If

                        fs.WriteLine(buff)
                    Else
                        lngDataHeaderPos += 8                             '時間ポインタ　+8
                        lngDataHeaderPos += lngTitleDataPoint * 2                      'データ　読込開始位置を１レコード分ずらす
                    End If

                    ' Tracks the byte offset against the maximum set from lngDataSize.
                    Form2.ProgressBar1.Value = CInt(lngDataHeaderPos)
                Next
                ' With no records, the user is warned, but a part containing only the header lines
                ' is still written.
                If lngMaxRecCnt = 0 Then
                    Form2.Hide()
                    MessageBox.Show(MsgStrAdjustment(CType(rm.GetString("DATA_NOTHING"), String)), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

                fs.Close()
                fs = Nothing
                ' i passes lngMaxRecCnt only when the For loop ran to its end. A split exit leaves
                ' i on the next record, so another part follows. With zero records, i stays 1,
                ' which also ends the loop.
                If i > lngMaxRecCnt Then
                    Exit Do
                End If
                ' Output stops after 100 parts even if records remain.
                lngFileCount += 1
            Loop While lngFileCount <= 100
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
        Finally
            g_arListMemo = arOpenLogMemo
        End Try
    End Sub
    ''' <summary>
    ''' Unit bytes 3, 4 and 20 map to MPa, hPa and kPa. Other values are ignored, and only the first
    ''' recognised one is kept until blnPrsUnitFlg is cleared.
    ''' </summary>
    Private Sub PresUnitSelect(ByVal PresUnit As Integer)
        If PresUnit = 3 Then             '圧力単位(MPa)

            If Not blnPrsUnitFlg Then
                PaType = "MPa"
                blnPrsUnitFlg = True
            End If

        ElseIf PresUnit = 4 Then       '圧力単位(hPa)

            If Not blnPrsUnitFlg Then
                PaType = "hPa"
                blnPrsUnitFlg = True
            End If

        ElseIf PresUnit = 20 Then        '圧力単位(kPa)

            If Not blnPrsUnitFlg Then
                PaType = "kPa"
                blnPrsUnitFlg = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' When PaType is Nothing or unrecognised, both pressure column names keep whatever they held
    ''' before.
    ''' </summary>
    Private Sub PresUnitViewSetting()                   'csv用の圧力列設定
        If PaType = "MPa" Then
            DataColNamePSV = CType(rm.GetString("COL19"), String)           'PSV[Mpa]
            DataColNamePPV = CType(rm.GetString("COL20"), String)           'PPV[Mpa]
        ElseIf PaType = "hPa" Then
            DataColNamePSV = CType(rm.GetString("COL19h"), String)           'PSV[hPa]
            DataColNamePPV = CType(rm.GetString("COL20h"), String)           'PPV[hPa]
        ElseIf PaType = "kPa" Then
            DataColNamePSV = CType(rm.GetString("COL19k"), String)           'PSV[kPa]
            DataColNamePPV = CType(rm.GetString("COL20k"), String)           'PPV[kPa]
        End If
    End Sub


    ''' <summary>
    ''' Sets every caption from the resource manager and applies the localised font at 9 points, so
    ''' the labels follow the current language.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = CType(rm.GetString("CHB_NAME"), String)               'チャンバー名
        Label2.Text = CType(rm.GetString("E_KIJYUN"), String)               '基準ファイル

        cmd_Select.Text = CType(rm.GetString("E_SELECT"), String)           '選択
        Cmd_Close.Text = CType(rm.GetString("E_END"), String)               '終了
        Cmd_Run.Text = CType(rm.GetString("E_START"), String)               '開始

        GroupBox1.Text = CType(rm.GetString("OUTFILE_DIVIDE"), String)      '出力ファイル分割
        RadioButton1.Text = CType(rm.GetString("DIVIDE_NOTHING"), String)   '分割しない
        RadioButton2.Text = CType(rm.GetString("DIVIDE_30000"), String)     '30000行毎
        RadioButton3.Text = CType(rm.GetString("DIVIDE_60000"), String)     '60000行毎

        GroupBox2.Text = CType(rm.GetString("DECIMAL_POINT"), String)       '小数点
        RadioButton4.Text = CType(rm.GetString("DOTS"), String)             'ドット
        RadioButton5.Text = CType(rm.GetString("COMMAS"), String)           'カンマ
        Me.Font = New Font(CType(rm.GetString("FONT_DEF").ToString, String), 9)
    End Sub

End Class
