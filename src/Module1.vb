' Holds program-wide shared state that forms read and write directly: constants for layout, axis
' limits and repeat-drawing points; enums whose numbering fixes units, line styles and saved-data
' column positions; and globals such as the graph range, its saved copies, the data tables and the
' resource manager. The helper routines work on that state. ByteCutString trims names to a 16-byte
' width, GetControl finds a control by name under a parent, and ReadCommentFile fills
' g_strFileMemo and g_arListMemo. The RC routines reset the five-slot g_RCData and g_RCEditData
' arrays, and InitRCEditData reads g_dGraFrom and g_dGraHour, so those must be set first.
Imports System.Data.OleDb
Imports System.IO
Imports System.Resources
Imports System

Module Module1

#Region "定数宣言"
    '
    Public Const gc_strPman As String = "P-man"

    '
    Public Const g_iLineMax As Integer = 9
    Public Const g_iColMax As Integer = 22

    '
    Public Const gc_iDataKindMax As Integer = 16

    '
    Public Const gc_iMainFormWidth As Integer = 800
    Public Const gc_iGraphWidth As Integer = 786
    Public Const gc_iRCWidth As Integer = 220
    Public Const gc_TopMargin As Integer = 30
    Public Const gc_LeftMargin As Integer = 50

    Public g_cInitData As InitData
    'テーブル１
    Public g_dTb1 As DataTable
    'テーブル２
    Public g_dTb2 As DataTable



    Public g_logCount As Long
    Public g_itemNo As Long

    '
    Public g_bteKind() As Byte
    Public g_h_mag() As Integer
    Public g_h_linetype() As Integer

    ''' <summary>
    ''' None is 0, so Temp through TimeSignal take the values 1 to 4.
    ''' </summary>
    Public Enum enmLogKind
        None
        Temp        '温度
        Humi        '湿度
        Press       '気圧
        TimeSignal  'タイムシグナル
    End Enum

    Public Enum enmLogSVPV
        None
        SV  'SV
        PV  'PV
    End Enum

    '
    Public Const G_DispResolution As Integer = 720
    Public Const G_MaxReadRecordCount As Integer = 3600

    ''' <summary>
    ''' Values are implicit, running from None = 0 to kPa = 20, so inserting a member renumbers
    ''' every later one.
    ''' </summary>
    Public Enum enmLogTani
        None
        C           '℃
        RH          '%
        MPa
        hPa
        V
        mV
        Pulse
        Hz
        m_s
        Percent     '%
        ON_OFF      'ON=1/OFF=0
        One         '標準１
        Two         '標準２
        Three       '標準３
        Four        '標準４
        Five        '標準５
        Six         '標準６
        Seven
        Eight
        kPa
    End Enum
    Public Enum enmLogPower
        None
        Times1      '1倍
        Times10     '10倍
        Times100    '100倍
        Times1000   '1000倍
    End Enum
    ''' <summary>
    ''' After None = 0 the colours come in Dot/Solid pairs, so odd values (YellowDot = 1) are dotted
    ''' and even values (YellowSolid = 2, up to BrownSolid = 16) are solid.
    ''' </summary>
    Public Enum enmLogLineType
        None        '表示なし
        YellowDot
        YellowSolid
        AquaDot
        AquaSolid
        PinkDot
        PinkSolid
        GreenDot
        GreenSolid
        BlueDot
        BlueSolid
        OrangeDot
        OrangeSolid
        RedDot
        RedSolid
        BrownDot
        BrownSolid
    End Enum
    ''' <summary>
    ''' Values are ordinals, not factors: One = 1, Ten = 2, Hundred = 3, Thou = 4, and MagMax = 5 is
    ''' one past the last real entry.
    ''' </summary>
    Public Enum enmLogMag
        None
        One = 1
        Ten
        Hundred
        Thou
        MagMax
    End Enum
    ''' <summary>
    ''' StaRun is 0 and StaStop 4, so StaMax = 5 equals the count of real states.
    ''' </summary>
    Public Enum enmDataSta
        StaRun '運転
        StaEco 'Eco
        StaWarning 'Warning
        StaAlarm 'Alarm
        StaStop 'Stop
        StaMax
    End Enum
    ''' <summary>
    ''' Basin starts at 2, so no member has the value 1; every later value is given explicitly up to
    ''' Air = 11.
    ''' </summary>
    Public Enum enmLogDetail
        None    'データなし
        Basin = 2  '槽内
        TestArea = 3 '試験槽
        HighBath = 4 '高濃度槽
        LowBath = 5 '低温槽
        WindWard = 6 '風上
        LeeWard = 7 '風下
        Sample = 8 '試料槽
        Wall = 9 '壁
        Plate = 10 'プレート
        Air = 11 '雰囲気
    End Enum
    Public Enum enmLogDetailSub
        None    '詳細なし
        One     '標準１
        Two
        Three
        Four
        Five
    End Enum

    Public g_strOpenFile As String = "" '選択されたファイル

    '保存データ
    Public Enum DataCol
        None = -1
        Nam     '名前
        Typ     'タイプ
        Adr     'アドレス
        Tim     '時刻
        Sta     'ステータス
        TSV     '設定温度SV
        TPV     '実測温度PV
        HSV     '設定湿度SV
        HPV     '実測湿度PV
        WSV     '設定気圧SV
        WPV     '実測気圧PV
        SSV     '設定生体SV
        SPV
        SPV1    '実測生体1
        SPV2
        SPV3
        SPV4
        SPV5
        TPV1
        TPV2
        TPV3
        TPV4
        APV
        HPV1    '実測湿度1
        HPV2
        HPV3
        HPV4
        PSV     'PID制御
        PPV
        TimSig  'タイムシグナル
        Mem
        File
        Dmy
    End Enum

    'ログテーブル
    Public g_dSetOrg As New System.Data.DataSet(G_sTableName)

    '
    Public g_arListMemo As New List(Of String)
    ''' <summary>
    ''' ReadCommentFile compares each line's leading timestamp with this value. A line stamped with
    ''' exactly this date at midnight carries the file-level memo rather than a list entry.
    ''' </summary>
    Public Const dateFileComment As DateTime = #1/1/2000#

    Public g_strFullName As String = ""

    'サンプリング表示カラム名(コメント取得時に設定）
    Public g_sColName(31) As String

    'サンプリングカラム非表示フラグ
    Public g_bColFlg(31) As Boolean

    'サンプリングデータn行目表示する．
    Public g_iDspLine(31) As Integer
    '
    Public g_ExpCnt As Integer = 0
    Public Const gc_iExpCntMax As Integer = 5
#End Region

#Region "定数宣言"
    Public g_currentRecord As Long 'カレントレコード
    '
    Public g_strFileMemo As String
    '
    Public g_windowState As FormWindowState
    '
    Public g_dGraFrom As Date
    Public g_dGraFrom_old As Date
    Public g_dGraHour As Double
    Public g_dGraHour_old As Double
    Public g_dGraTempMin As Double
    Public g_dGraTempMax As Double
    Public g_dGraHumiMin As Double
    Public g_dGraHumiMax As Double
    Public g_dGraPresMin As Double
    Public g_dGraPresMax As Double
    '
    Public g_pGraEqpF As Point
    Public g_pGraNow As Point
    '
    Public g_dGraHour_Save As Double
    Public g_dGraTempMin_Save As Double
    Public g_dGraTempMax_Save As Double
    Public g_dGraHumiMin_Save As Double
    Public g_dGraHumiMax_Save As Double
    Public g_dGraPresMin_Save As Double
    Public g_dGraPresMax_Save As Double
    Public g_bGraNowExp As Boolean
    '
    Public Const gc_iTempMax As Integer = 999
    Public Const gc_iTempMin As Integer = -99
    Public Const g_intTempMaxMinDiffLimit As Integer = 10
    Public Const gc_iGraTempDefMax As Integer = 100
    Public Const gc_iGraTempDefMin As Integer = 0
    '
    Public Const gc_iPreshPaMax As Integer = 2026   '固定桁で　XXXX.X
    Public Const gc_iPreshPaMin As Integer = -99
    Public Const gc_iPreshPaMaxMinDiffLimit As Integer = 10
    '
    Public Const gc_iGraPreshPaDefMax As Integer = 2026  '固定桁で　XXXX.X
    Public Const gc_iGraPreshPaDefMin As Integer = 0
    '
    Public Const gc_dPresMPaMax As Double = 0.5
    Public Const gc_dPresMPaMin As Double = -0.1
    Public Const gc_dPresMPaMaxMinDiffLimit As Double = 0.01
    '
    Public Const gc_dGraPresMPaDefMax As Double = 0.5
    Public Const gc_dGraPresMPaDefMin As Double = -0.1

    'kPa
    Public Const gc_iPreskPaMax As Double = 202.6
    Public Const gc_iPreskPaMin As Double = -9.9
    Public Const gc_iPreskPaMaxMinDiffLimit As Integer = 1
    '
    Public Const gc_iGraPreskPaDefMax As Double = 202.6
    Public Const gc_iGraPreskPaDefMin As Double = 0.0

    Public Const gc_lngType_P As Long = &HFF000000
    Public Const gc_strType_P As String = "J"  'ログファイル云々の判定に使用

    Public Const gc_lngLongSize As Long = 4
    Public Const gc_lngIntSize As Long = 2

    Public Const gc_iMinimumFileSize As Integer = 130

    Public Const STYLE As String = "Style:"
    Public Const STD As String = "STD"
    Public Const VAC As String = "VAC"

#End Region

#Region "列挙体"
    ''' <summary>
    ''' Auto is 0 and Ptn1 to Ptn5 take 1 to 5, so a pattern's number equals its value; None follows
    ''' at 6.
    ''' </summary>
    Public Enum enmPtnNo
        Auto = 0                'SVパターン自動
        Ptn1                    'パターン１
        Ptn2                    'パターン２
        Ptn3                    'パターン３
        Ptn4                    'パターン４
        Ptn5                    'パターン５
        None                    '
    End Enum
    Public Enum enmOrder
        Asc = 0         '昇順
        Desc = 1        '降順
    End Enum
    Public Enum enmGraphDays
        Hour_1      '1時間
        Hour_3      '3時間
        Hour_6      '6時間
        Hour_12     '12時間
        Hour_24     '24時間
        Days_3      '3日
        Days_6      '6日
        Days_12     '12日
    End Enum
#End Region

#Region "ヒストリデータ用構造体"
    '
    Public Structure g_StruStaPointInf
        Dim intStartX As Integer
        Dim intEndX As Integer
    End Structure
#End Region

#Region "繰り返し構造体"
    ''' <summary>
    ''' This is a value type, so the routines below copy an element out, change the copy and store
    ''' it back. Changing a field of the copy alone would leave the array untouched.
    ''' </summary>
    Public Structure g_StruRCData
        Dim blnChkFlg As Boolean
        Dim intPtnNo As Integer
        Dim blnStartFlg As Boolean
        Dim blnCompFlg As Boolean
        Dim StartPoint As g_StruRCDataPointInf      '開始点
        Dim EndPoint As g_StruRCDataPointInf        '終了点
    End Structure
    '繰り返しのとき開始、終了の座標に使用
    Public Structure g_StruRCDataPointInf
        Dim intX As Integer '座標群
        Dim intY As Integer '座標群
        Dim datTime As Date '表示上の時刻ではなく設定された時刻
        Dim sngTemp As Single
    End Structure
    '
    Public Enum enmRCChkKind
        RateChg = 0
        Extreme = 1
    End Enum
    Public Enum enmRCDataKind
        TPV = 0
        TPV1 = 1
        TPV2 = 2
        TPV3 = 3
        TPV4 = 4
        SPV = 5
        SPV1 = 6
        SPV2 = 7
        SPV3 = 8
        SPV4 = 9
        SPV5 = 10
        WPV = 11
        NONE = 12
    End Enum
    '
    Public Enum enmRCDispKind
        Auto = 0          '自動算出
        Edit = 1          '指定編集
    End Enum
    '
    Public Enum enmRCEditKind
        Time = 0
        Temp = 1
    End Enum
    Public Structure g_StruRCEditData
        Dim blnUseFlg As Boolean
        Dim intEditKind As Integer
        Dim datStartTime As Date
        Dim datEndTime As Date
        Dim sngStartTemp As Single
        Dim sngEndTemp As Single
        Public InFlgStaTemp As Boolean
        Public InFlgEndTemp As Boolean
    End Structure
    '
    Public g_RCType As Integer = enmRCDataKind.SPV1
    Public g_RCDispKind As Integer = enmRCDispKind.Auto
#End Region

    ' Windows7以降（Windows10含む）で C:\Windows\system32\ にしか拡張子.iniファイルを作成できず、
    ' 動作しない問題への対応
    Public g_AppPath As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)

    '20151127_ファイルコメントでのファイル履歴消える対応_start
    Public Const G_sTableName As String = "Test"    '呼び出し元で指定してもされてない為
    Public Const G_graphName As String = "Graph"
    Public Const G_sCHB_Log As String = ".clg"
    Public Const G_sHTR_Log As String = ".HTR"
    Public Const G_sCSV_Log As String = ".CSV"

    Public gc_HtrFile As New clsHtrFile

    Public g_cListName As New clsListName

    Public Const strListName As String = "ListName"
    Public Const strLineColor As String = "LineColor"
    Public Const strLineStyle As String = "LineStyle"

    ' 言語対応処理 [Start]
    Private Const ByteLimit As Integer = 16 '表示バイト数（リストコンボ、シーケンスの名前）

    Public Const LANG_JPN As Integer = 0 '日本語
    Public Const LANG_ENG As Integer = 1 '英語
    Public Const LANG_CHS As Integer = 2 '簡体語
    Public Const LANG_CHT As Integer = 3 '繁体語
    Public Const LANG_KOR As Integer = 4 '韓国語

    Public Const LANG_ID_JPN As Integer = &H411 '日本語のシステムID
    Public Const LANG_ID_ENG As Integer = &H409 '英語のシステムID
    Public Const LANG_ID_CHS As Integer = &H804 '簡体語のシステムID
    Public Const LANG_ID_CHT As Integer = &H404 '繁体語のシステムID
    Public Const LANG_ID_KOR As Integer = &H412 '韓国語のシステムID

    Public CurrentLangID As Integer

    ''' <summary>
    ''' Declared without a type, this field is an Object and calls on it are late bound. It must
    ''' come before rm, which reads it, because fields initialise in declaration order.
    ''' </summary>
    Public asm = System.Reflection.Assembly.GetExecutingAssembly

    'リソースマネージャ
    Public rm = New ResourceManager(asm.GetName.Name.ToString.Replace("-", "_") & "." & asm.GetName.Name.ToString, asm)

    ' 言語対応メッセージ文字列の空白追加方法
    ' ⇒ 各メッセージの後ろに空白を入れておけばいいのではないか？

    ''' <summary>
    ''' 言語のメッセージに後ろの文字までなくても表示されるようにするために空白を足している。
    ''' </summary>
    ''' <param name="vstrMsg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function MsgStrAdjustment(ByVal vstrMsg As String) As String
        ' Appends four spaces, so "OK" comes back as "OK" followed by four spaces, and Nothing
        ' comes back as the spaces alone.
        Return vstrMsg & "    "
    End Function

    ''' <summary>
    ''' ロードした文字列の全角８文字の場合のカット処理
    ''' </summary>
    ''' <param name="TrgStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ByteCutString(ByVal TrgStr As String) As String
        Dim TmpStr As String
        Dim Qsf() As Byte
        Dim Qef As System.Text.Encoding
        Dim i As Integer

        ' Grows the prefix one character at a time and converts it to code page 932, where a
        ' full-width character takes two bytes and an ASCII character one. The first prefix over
        ' 16 bytes ends the loop, and the prefix one character shorter is returned. Nine
        ' full-width characters reach 18 bytes, so eight are kept, while sixteen ASCII characters
        ' fit whole. An empty string skips the loop and is returned as is.
        For i = 0 To TrgStr.Length - 1
            TmpStr = TrgStr.Substring(0, i + 1)
            Qsf = System.Text.Encoding.Unicode.GetBytes(TmpStr)
            Qef = System.Text.Encoding.GetEncoding(932)
            If System.Text.Encoding.Convert(System.Text.Encoding.Unicode, Qef, Qsf).Length > ByteLimit Then
                TmpStr = TrgStr.Substring(0, i)
                Return TmpStr
            End If
        Next
        TmpStr = TrgStr
        Return TmpStr
    End Function


    Public g_cResxMng As New clsResxMng

#Region "繰返し描画小窓"
    ''' <summary>
    ''' The array is passed ByVal, but arrays are references, so the resets land in the caller's
    ''' array; it must hold at least gc_iRCPointMax (five) elements. Each point is zeroed and given
    ''' one fixed base time.
    ''' </summary>
    Public Sub InitRCData(ByVal RCData() As g_StruRCData)
        Dim datSysStartTime As Date = DateSerial(2007, 1, 1)
        Dim idx As Integer
        Dim wRCData As g_StruRCData

        For idx = 0 To gc_iRCPointMax - 1
            wRCData = RCData(idx)
            wRCData.blnChkFlg = False
            wRCData.intPtnNo = 0
            wRCData.blnStartFlg = False
            wRCData.blnCompFlg = False
            wRCData.StartPoint.intX = 0
            wRCData.StartPoint.intY = 0
            wRCData.StartPoint.datTime = datSysStartTime
            wRCData.StartPoint.sngTemp = 0
            wRCData.EndPoint.intX = 0
            wRCData.EndPoint.intY = 0
            wRCData.EndPoint.datTime = datSysStartTime
            wRCData.EndPoint.sngTemp = 0
            ' Writing the modified copy back is what makes the reset stick, since wRCData is a
            ' separate structure value.
            RCData(idx) = wRCData
        Next
    End Sub
    ''' <summary>
    ''' Only the check and start flags are cleared; the pattern number, completion flag and stored
    ''' points keep their values.
    ''' </summary>
    Public Sub ClearRCData()
        Dim idx As Integer
        Dim wRCData As g_StruRCData
        For idx = 0 To gc_iRCPointMax - 1
            wRCData = g_RCData(idx)
            wRCData.blnChkFlg = False
            wRCData.blnStartFlg = False
            g_RCData(idx) = wRCData
        Next
    End Sub

    'レートチェンジ時の範囲算出
    Public Sub CalcRateChgValue(ByVal StartTempSP As Single, ByVal EndTempSP As Single, _
                                ByRef StartTemp As Single, ByRef EndTemp As Single)
        ' Each endpoint moves toward the other by a tenth of the gap (gc_sngRCRateDif is 10),
        ' whichever way the ramp runs. Falling from 100 to 0, the gap is 100, giving StartTemp 90
        ' and EndTemp 10. Rising from 20 to 80, the gap is 60, giving 26 and 74. Equal inputs come
        ' back unchanged.
        If StartTempSP > EndTempSP Then
            StartTemp = StartTempSP - Math.Abs(StartTempSP - EndTempSP) / gc_sngRCRateDif
            EndTemp = EndTempSP + Math.Abs(StartTempSP - EndTempSP) / gc_sngRCRateDif
        Else
            StartTemp = StartTempSP + Math.Abs(StartTempSP - EndTempSP) / gc_sngRCRateDif
            EndTemp = EndTempSP - Math.Abs(StartTempSP - EndTempSP) / gc_sngRCRateDif
        End If
    End Sub

    ''' <summary>
    ''' Each slot's time range becomes the current graph window, from g_dGraFrom to g_dGraHour hours
    ''' later; with g_dGraHour at 24 the end falls one day after the start. The flag, kind and
    ''' temperatures are reset.
    ''' </summary>
    Public Sub InitRCEditData()
        Dim idx As Integer
        Dim wRCEditData As g_StruRCEditData
        For idx = 0 To gc_iRCPointMax - 1
            wRCEditData = g_RCEditData(idx)
            wRCEditData.blnUseFlg = False
            wRCEditData.intEditKind = 0
            wRCEditData.datStartTime = g_dGraFrom
            wRCEditData.datEndTime = g_dGraFrom.AddHours(g_dGraHour)
            wRCEditData.sngStartTemp = 0
            wRCEditData.sngEndTemp = 0
            g_RCEditData(idx) = wRCEditData
        Next
    End Sub

    ''' <summary>
    ''' A bound of gc_iRCPointMax - 1 = 4 gives five slots, matching the loops above that run from 0
    ''' to gc_iRCPointMax - 1.
    ''' </summary>
    Public g_RCData(gc_iRCPointMax - 1) As g_StruRCData

    '繰り返し関連定数
    Public Const gc_iRCPtnMax As Integer = 5 'ptn
    Public Const gc_iRCPtnDtlMax As Integer = 5
    Public Const gc_iRCPointMax As Integer = 5 '最大座標数
    Public Const gc_iRCRateChg As Integer = 10 '割合(％)
    Public Const gc_sngRCRateDif As Single = 10 '割合(％)
    Public g_RCEditData(gc_iRCPointMax - 1) As g_StruRCEditData
    Public Const gc_iRCStartTimeMax As Integer = 99
#End Region

#Region "メソッド"
    '対象文字列の名前を持つコントロールを返す
    '第一引数：親コントロール
    '第二引数：対象文字列
    '返り値：発見したコントロール　発見できなかった場合は空（Nothing）を返す。
    Public Function GetControl(ByVal cParent As System.Windows.Forms.Control, _
                               ByVal strName As String) As System.Windows.Forms.Control
        Dim wControl As System.Windows.Forms.Control

        '調査対象の子コントロールのうち
        For Each wControl In cParent.Controls
            If wControl.HasChildren Then

                '子コントロールの子コントロールを調査した結果が Nothing でなければ、調査結果を返す
                Dim wFound As System.Windows.Forms.Control = GetControl(wControl, strName)
                If wFound IsNot Nothing Then
                    Return wFound
                End If

            End If
            '対象文字列の名前を持つコントロールが見つかったら それを返す
            If wControl.Name = strName Then
                Return wControl
            End If
        Next
        '該当コントロールを見つけられなかった場合返り値に空を入れる
        Return Nothing
    End Function
#End Region

#Region "過去の不具合"
    '20091111
    'お客様：履歴操作でコメントファイルなし指定と有りで使用時にコメントが残る事が。。。。。
    '       otehrくファイル指定して使えなくなったとご連絡有り
    '対処
    'イレギュラーケース発生箇所を、特定の日時のコメントがある場合は、
    'なしの時でも、そのコメントまで取り込んでいる結果　であると想定
    'fix
    '今後、代入前にクリア動作を追加する必要が発生
    '*Memo にファイルへのコメントが保存されています。
    Public Sub ReadCommentFile( _
    ByRef opMemo As System.IO.StreamReader, _
    ByRef FileMemo As String)
        '追加：20090611
        Dim sTmp As String
        Dim dateOrg As Date
        Dim blnTopData As Boolean = True
        ' Reads the stream to its end, leaving the caller's reader exhausted.
        Do Until opMemo.EndOfStream
            sTmp = opMemo.ReadLine
            ' Comparing a String with Nothing treats Nothing as empty, so blank lines fail this
            ' test too. A dated line needs at least 20 characters: a 19-character timestamp, a
            ' separator at index 19 and the text from index 20.
            If sTmp <> Nothing AndAlso sTmp.Length >= 20 AndAlso Date.TryParse(sTmp.Substring(0, 19), dateOrg) Then
                ' The comparison covers the full date and time, so only a timestamp equal to
                ' dateFileComment selects the memo. That memo goes to both the caller and
                ' g_strFileMemo, and a later such line overwrites an earlier one.
                If Date.Parse(sTmp.Substring(0, 19)) = dateFileComment Then
                    FileMemo = sTmp.Substring(20)
                    g_strFileMemo = sTmp.Substring(20)
                Else
                    '重複は避ける
                    If g_arListMemo.Contains(sTmp) = False Then
                        g_arListMemo.Add(sTmp)
                    End If
                End If
            ElseIf sTmp <> Nothing Then
                ' An undated line becomes the memo only if it is the first line read. The flag is
                ' cleared after every line, so after a blank first line no undated line is used.
                ' When no line supplies a memo, FileMemo keeps the caller's value.
                If blnTopData Then
                    FileMemo = sTmp
                    g_strFileMemo = sTmp
                End If
            End If
            blnTopData = False
        Loop
    End Sub
#End Region

#Region "構造体の宣言"
    '
    Public Structure g_StruExpData
        Dim dblTempMin As Double
        Dim dblTempMax As Double
        Dim dblHumiMin As Double
        Dim dblHumiMax As Double
        Dim dblPresMin As Double
        Dim dblPresMax As Double
        Dim dblHour As Double
        Dim datFromDate As Date
        Dim intNowX As Integer
    End Structure
#End Region

    Public g_ExpData(gc_iExpCntMax - 1) As g_StruExpData

    Public PaType As String


#Region "汎用狭義PID"
    Public iStateTblSize As Integer
    Public Const iStateDefaultTblSize As Integer = 100
#End Region

#Region "グラフ機能"
    Public g_iPrintPage As Integer
    Public g_iPrintLine As Integer

    '余白（秒）(過不足無く印刷するため)
    Public Const g_intMarginSec As Integer = 14

    Public g_dStartDateTimeInfo As DateTime
    Public g_dEndDateTimeInfo As DateTime

#End Region

End Module
