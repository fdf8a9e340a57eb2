' Loads the viewer's settings from an INI file beside the executable when constructed, exposes
' them through properties, and writes selected parts back on request. The constructor reads the
' save folder, table size, date format, language and product code list, and calls GetRCInf to fill
' six pattern slots: slot 0 starts zeroed, and slots 1 to 5 come from sections RCPtn1 to RCPtn5,
' each with five detail subsections. SaveInit_RCInf writes slots 1 to 5 back in that same section
' layout, so a save followed by a new instance reloads them. List item names, colors and styles
' live in the shared g_cListName object; BootedInit fills them through InitListName, and
' OutputListName writes one item back. SetLanguage rebuilds the shared rm resource manager from
' Lang, and the pattern load and save use rm for the on and off flag words.
Imports System.Text
Imports System.Runtime.InteropServices

Public Class InitData

    Private p_SaveDir As String
    Private p_CameraDir As String
    ''' <summary>
    ''' Ten line slots, indexes 0 to 9, filled with defaults by the constructor; the four arrays
    ''' below share the same index.
    ''' </summary>
    Private p_strLine(9) As String
    Private p_intStyle(9) As Integer
    Private p_objColor(9) As Color
    Private p_blnDisp(9) As Boolean

    Private p_intDateFormat As Integer


    ''' <summary>
    ''' Six pattern slots, 0 to 5. Slot 0 is never read from or written to the INI file, while slots
    ''' 1 to 5 map to sections RCPtn1 to RCPtn5.
    ''' </summary>
    Private p_RCPtn(5) As g_StruRCPtnInf
    Private p_intLang As Integer
    Public p_ProductCodeInfo() As g_StruProductCodeInfo
    Private p_DefaultLine() As Integer = {0, 14, 6, 10, 4, 2, 1, 3, 5, 8, 7, 9, 11, 12, 13, 13, 13}

    ''' <summary>
    ''' One pattern: a start time, a data kind and the column that kind maps to, plus five detail
    ''' rows that GetRCInf allocates for every slot.
    ''' </summary>
    Public Structure g_StruRCPtnInf
        Dim intRCStartTime As Integer                       'RCNo1の開始時間
        Dim intDataKind As Integer                          'データ種類
        Dim intDataKindCol As Integer                       'データ種類の列数

        Dim p_RCPtnDetail() As g_StruRCPtnInfDetail         'RCNo1の詳細データ
    End Structure

    Public Structure g_StruRCPtnInfDetail
        Dim blnUseFlg As Boolean                            '使用フラグ
        Dim sngStartTempSP As Single                        '開始温度SP
        Dim sngEndTempSP As Single                          '終了温度SP
        Dim intChkKind As Integer                           'チェック値の種類
        Dim sngStartTemp As Single                          '開始チェック値
        Dim sngEndTemp As Single                            '終了チェック値
        Dim blnChkFlg As Boolean                            'チェック値完了フラグ
        Dim StaInFlg As Boolean                             '開始チェック値実測値入力フラグ
        Dim EndInFlg As Boolean                             '終了チェック値実測値入力フラグ
    End Structure

    ''' <summary>
    ''' One entry per numbered key in the product code INI, split from a comma-separated value by
    ''' the constructor.
    ''' </summary>
    Public Structure g_StruProductCodeInfo
        Dim lngType As String
        Dim userNum As String
        Dim strType As String
    End Structure

    ''' <summary>
    ''' Returns lpDefault when the key or section is missing. Callers pass the builder's capacity of
    ''' 256 as nSize, so longer values come back truncated.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias _
        "GetPrivateProfileString" (<MarshalAs(UnmanagedType.LPTStr)> ByVal lpAppName As String, _
        <MarshalAs(UnmanagedType.LPTStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpDefault As String, _
        ByVal lpReturnedString As StringBuilder, _
        ByVal nSize As Integer, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpFileName As String) _
        As Integer

    ' The strings are passed as plain in-parameters (MarshalAs): Mono copies a Declare's String
    ' arguments back into the caller, cutting non-ASCII text and failing on Nothing.
    Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpAppName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Full path of the main INI file, built in the constructor from the startup folder and the
    ''' application title.
    ''' </summary>
    Private IniFileName As String
    Private ProductCodeInfoFileName As String

    ''' <summary>
    ''' The three user32 imports below are used only by ActivateForm.
    ''' </summary>
    Public Declare Function AttachThreadInput Lib "user32.dll" (ByVal idAttach As Integer, ByVal idAttachTo As Integer, ByVal fAttach As Boolean) As Boolean
    Public Declare Function GetForegroundWindow Lib "user32.dll" () As IntPtr
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

    ''' <summary>
    ''' Every INI read here reuses one 256-character builder, so each value must be copied out with
    ''' ToString before the next call overwrites it.
    ''' </summary>
    Public Sub New()
        Dim sr As StringBuilder

        '初期値
        Dim color() As String = {"&H8080FF", "&H0000FF", "&HFF8080", "&HFF0000", "&H9ACD32", "&H006400", "&H40E0D0", "&H9400D3", "&HFF8C00", "&H8B4513"}

        ' Both INI paths sit in an INIT folder under the startup folder; the main file is named
        ' after the application title.
        IniFileName = System.Windows.Forms.Application.StartupPath & "\INIT\" & My.Application.Info.Title & ".INI"
        ProductCodeInfoFileName = System.Windows.Forms.Application.StartupPath & "\INIT\P-Viewer_ProductCodeInfo.INI"
        sr = New StringBuilder

        sr.Capacity = 256
        ' If SaveDir is absent, the default is a DATA folder one level above the startup folder.
        GetPrivateProfileString("SaveDir", "SaveDir", System.Windows.Forms.Application.StartupPath & "\..\DATA", sr, sr.Capacity, IniFileName)
        p_SaveDir = sr.ToString

        For i As Integer = 0 To 9
            p_strLine(i) = ""
            p_intStyle(i) = 0
            ' The strings are VB hex literals, so CLng parses them. FromWin32 takes the low byte
            ' as red, which is the reverse byte order of an HTML #RRGGBB string.
            p_objColor(i) = Drawing.ColorTranslator.FromWin32(CInt(CLng(color(i))))
            p_blnDisp(i) = True
        Next

        GetPrivateProfileString("StateTblSize", "StateTblSize", "100", sr, sr.Capacity, IniFileName)
        ' Integer.Parse throws if the stored value is not an integer, and the default of "100"
        ' applies only when the key is missing.
        iStateTblSize = Integer.Parse(sr.ToString)

        GetPrivateProfileString("SET", "DateForm", "0", sr, sr.Capacity, IniFileName)
        ' Values 1 and 2 pick the alternative orders in DateFormatString, and anything else gives
        ' year-first. CInt throws on text that is not numeric.
        p_intDateFormat = CInt(sr.ToString)

        ' GetRCInf calls rm.getstring, so rm must already be assigned when this constructor runs;
        ' SetLanguage cannot supply it here, because the language is only read after this call.
        GetRCInf()

        '言語情報
        GetPrivateProfileString("LanguageInf", "Language", 0, sr, sr.Capacity, IniFileName)
        ' Text that is not numeric falls back to 0, the first case in SetLanguage.
        If IsNumeric(sr.ToString) Then
            p_intLang = CInt(sr.ToString)
        Else
            p_intLang = CInt(0)
        End If

        ' Keys "1", "2", … are read in order until one is missing, so a gap in the numbering ends
        ' the list. If key "1" is missing, p_ProductCodeInfo stays Nothing.
        Dim n As Integer = 1
        Do
            GetPrivateProfileString("ProductCodeInfo", n.ToString, "ERROR", sr, sr.Capacity, ProductCodeInfoFileName)
            ' The missing-key default doubles as the end marker, so a stored value of exactly
            ' ERROR also ends the list.
            If sr.ToString <> "ERROR" Then
                ReDim Preserve p_ProductCodeInfo(n - 1)
                Dim mystart() As String
                ' For example, "A,12,B" gives lngType "A", userNum "12" and strType "B"; with
                ' fewer fields the later ones fall back to "" (lngType to "-1").
                mystart = sr.ToString.Split(","c)
                p_ProductCodeInfo(n - 1).lngType = IIf(0 < mystart.Length, mystart(0), "-1")
                p_ProductCodeInfo(n - 1).userNum = If(1 < mystart.Length, mystart(1), "")
                p_ProductCodeInfo(n - 1).strType = If(2 < mystart.Length, mystart(2), "")
                n = n + 1
            End If
        Loop Until sr.ToString = "ERROR"
    End Sub

    ''' <summary>
    ''' Call after construction to load list item names, colors and styles into g_cListName.
    ''' </summary>
    Public Sub BootedInit()
        'リスト項目名、色とスタイル初期化
        InitListName()
    End Sub

    'RC_Edit時のときの開始・終了温度入力不可の初期化
    Public Sub RCEditInFlgInit()
        ' Sets both input flags for all five edit rows of g_RCEditData.
        For i As Integer = 0 To 4
            g_RCEditData(i).InFlgStaTemp = True
            g_RCEditData(i).InFlgEndTemp = True
        Next i
    End Sub

    'RC情報を取得
    Private Sub GetRCInf()
        Dim sr As StringBuilder
        Dim strSec As String

        '初期値
        strSec = "RCInf"

        sr = New StringBuilder

        sr.Capacity = 256
        ' Slot 0 is reset to fixed defaults, and slots 1 to 5 are read from the INI, so any edits
        ' to slot 0 are lost on reload.
        For i As Integer = 0 To 5
            With p_RCPtn(i)
                ' Each slot gets a fresh five-row detail array (0 to 4), which every detail
                ' property and loop in this class indexes.
                ReDim p_RCPtn(i).p_RCPtnDetail(4)
                If i = 0 Then
                    .intRCStartTime = 0
                    .intDataKind = 0
                    .intDataKindCol = 6
                Else
                    strSec = "RCPtn" & i.ToString

                    GetPrivateProfileString(strSec, "StartTime", "0", sr, sr.Capacity, IniFileName)
                    If IsNumeric(sr.ToString) Then
                        .intRCStartTime = CInt(sr.ToString)
                    Else
                        .intRCStartTime = 0
                    End If
                    ' Start time is clamped to 0 to 99; for example, 150 is stored as 99 and -5 as
                    ' 0.
                    If .intRCStartTime < 0 Then
                        .intRCStartTime = 0
                    ElseIf .intRCStartTime > 99 Then
                        .intRCStartTime = 99
                    End If
                    GetPrivateProfileString(strSec, "DataKind", 0, sr, sr.Capacity, IniFileName)
                    If IsNumeric(sr.ToString) Then
                        .intDataKind = CInt(sr.ToString)
                    Else
                        .intDataKind = 0
                    End If
                    ' Maps the data kind to a column number, for example kind 1 to column 18 and
                    ' kind 11 to column 10. An out-of-range kind is reset to kind 0 with column 6.
                    Select Case .intDataKind
                        Case 0
                            .intDataKindCol = 6
                        Case 1
                            .intDataKindCol = 18
                        Case 2
                            .intDataKindCol = 19
                        Case 3
                            .intDataKindCol = 20
                        Case 4
                            .intDataKindCol = 21
                        Case 5
                            .intDataKindCol = 12
                        Case 6
                            .intDataKindCol = 13
                        Case 7
                            .intDataKindCol = 14
                        Case 8
                            .intDataKindCol = 15
                        Case 9
                            .intDataKindCol = 16
                        Case 10
                            .intDataKindCol = 17
                        Case 11
                            .intDataKindCol = 10
                        Case Else
                            .intDataKind = 0
                            .intDataKindCol = 6
                    End Select
                End If

                For j As Integer = 0 To 4
                    With p_RCPtn(i).p_RCPtnDetail(j)
                        If i = 0 Then
                            .blnUseFlg = False
                            .sngStartTempSP = 0
                            .sngEndTempSP = 0
                            .intChkKind = 0
                            .sngStartTemp = 0
                            .sngEndTemp = 0
                            .blnChkFlg = False
                            .StaInFlg = True
                            .EndInFlg = True
                        Else
                            ' Detail rows use sections such as RCPtn2-3 for slot 2, row index 2;
                            ' the row number in the name is one higher than the array index.
                            strSec = "RCPtn" & i.ToString & "-" & (j + 1).ToString
                            ' The default is the resource's OFF_F word, so a missing key reads as
                            ' off.
                            GetPrivateProfileString(strSec, "UseFlg", rm.getstring("OFF_F"), sr, sr.Capacity, IniFileName)
                            ' A use flag is on only when the trimmed value matches the resource's
                            ' ON_F word, ignoring case.
                            If String.Compare(sr.ToString.Trim, rm.getstring("ON_F"), True) = 0 Then
                                '空白無視。大文字小文字無視で比較
                                .blnUseFlg = True
                            Else
                                .blnUseFlg = False
                            End If
                            GetPrivateProfileString(strSec, "TempSPStart", "0", sr, sr.Capacity, IniFileName)
                            If IsNumeric(sr.ToString) Then
                                .sngStartTempSP = CSng(sr.ToString)
                            Else
                                .sngStartTempSP = 0
                            End If
                            GetPrivateProfileString(strSec, "TempSPEnd", "0", sr, sr.Capacity, IniFileName)
                            If IsNumeric(sr.ToString) Then
                                .sngEndTempSP = CSng(sr.ToString)
                            Else
                                .sngEndTempSP = 0
                            End If
                            GetPrivateProfileString(strSec, "ChkKind", 0, sr, sr.Capacity, IniFileName)
                            If IsNumeric(sr.ToString) Then
                                .intChkKind = CInt(sr.ToString)
                            Else
                                .intChkKind = 0
                            End If

                            GetPrivateProfileString(strSec, "TempStart", "0", sr, sr.Capacity, IniFileName)
                            If IsNumeric(sr.ToString) Then
                                .sngStartTemp = CSng(sr.ToString)
                            Else
                                .sngStartTemp = 0
                            End If
                            GetPrivateProfileString(strSec, "TempEnd", "0", sr, sr.Capacity, IniFileName)
                            If IsNumeric(sr.ToString) Then
                                .sngEndTemp = CSng(sr.ToString)
                            Else
                                .sngEndTemp = 0
                            End If
                            .blnChkFlg = False

                            ' Any check kind other than 1 is stored as 0, and the setpoints and
                            ' check values are passed to CalcRateChgValue; kind 1 keeps the check
                            ' values read from the file.
                            If .intChkKind <> 1 Then
                                .intChkKind = 0
                                CalcRateChgValue(.sngStartTempSP, .sngEndTempSP, .sngStartTemp, .sngEndTemp)
                            End If
                            .StaInFlg = True
                            .EndInFlg = True

                            ' A row whose start and end setpoints are equal, or whose start and
                            ' end check values are equal, is forced off; for example, setpoints
                            ' 100 and 100 disable the row even if UseFlg was on.
                            If .sngStartTempSP = .sngEndTempSP OrElse .sngStartTemp = .sngEndTemp Then
                                .blnUseFlg = False
                            End If
                        End If
                    End With
                Next
            End With
        Next

    End Sub

    'INIファイル：SaveDir
    Public Property SaveDir() As String
        Get
            Return p_SaveDir
        End Get
        Set(ByVal value As String)
            p_SaveDir = value
        End Set
    End Property

    Public Property CameraDir() As String
        Get
            Return p_CameraDir
        End Get
        Set(ByVal value As String)
            p_CameraDir = value
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property over the ten line strings; an index outside 0 to 9 throws.
    ''' </summary>
    Default Public Property DataList(ByVal Index As Integer) As String
        Get
            Return p_strLine(Index)
        End Get
        Set(ByVal Value As String)
            p_strLine(Index) = Value
        End Set
    End Property


    Public Property Disp(ByVal Index As Integer) As Boolean
        Get
            Return p_blnDisp(Index)
        End Get
        Set(ByVal Value As Boolean)
            p_blnDisp(Index) = Value
        End Set
    End Property

    ''' <summary>
    ''' List of pattern numbers to display, built by setRCDisp without duplicates and reset to
    ''' Nothing by clearRCDisp.
    ''' </summary>
    Public RCDisp() As Integer                      'RC有効時表示

    Public Property RCStartTime(ByVal Index As Integer) As Integer
        Get
            Return p_RCPtn(Index).intRCStartTime
        End Get
        Set(ByVal value As Integer)
            p_RCPtn(Index).intRCStartTime = value
        End Set
    End Property

    Public Property DataKind(ByVal Index As Integer) As Integer
        Get
            Return p_RCPtn(Index).intDataKind
        End Get
        Set(ByVal value As Integer)
            ' Setting a kind also updates the column that DataKindCol returns, using the same
            ' mapping as the load for kinds 0 to 11.
            With p_RCPtn(Index)
                .intDataKind = value
                Select Case .intDataKind
                    Case 0
                        .intDataKindCol = 6
                    Case 1
                        .intDataKindCol = 18
                    Case 2
                        .intDataKindCol = 19
                    Case 3
                        .intDataKindCol = 20
                    Case 4
                        .intDataKindCol = 21
                    Case 5
                        .intDataKindCol = 12
                    Case 6
                        .intDataKindCol = 13
                    Case 7
                        .intDataKindCol = 14
                    Case 8
                        .intDataKindCol = 15
                    Case 9
                        .intDataKindCol = 16
                    Case 10
                        .intDataKindCol = 17
                    Case 11
                        .intDataKindCol = 10
                    ' An unknown kind here is stored as 12 with column 0, not reset to kind 0 as
                    ' the load does.
                    Case Else
                        .intDataKind = 12
                        .intDataKindCol = 0
                End Select
            End With
        End Set
    End Property

    ''' <summary>
    ''' Read-only: the column changes only through the DataKind setter or during the load.
    ''' </summary>
    Public ReadOnly Property DataKindCol(ByVal Index As Integer) As Integer
        Get
            Return p_RCPtn(Index).intDataKindCol
        End Get
    End Property

    '表示するRCの設定
    Public Sub setRCDisp(ByVal index As Integer)
        Dim i As Integer
        Dim blnDisp = True

        ' The first call creates a one-element array and jumps straight to storing the index in
        ' it.
        If IsNothing(RCDisp) Then
            ReDim RCDisp(0)
            GoTo L0
        End If

        ' An index already in the list skips the store, so, for example, {2} plus 3 gives {2, 3},
        ' while {2} plus 2 stays {2}.
        For i = 0 To RCDisp.Length - 1
            If index = RCDisp(i) Then
                blnDisp = False
                GoTo L0
            End If
        Next
        ' Grows the array by one slot; the label then writes the new index into that last slot.
        ReDim Preserve RCDisp(RCDisp.Length)

L0:
        If blnDisp Then
            RCDisp(RCDisp.Length - 1) = index
        End If
    End Sub

    '表示するRCの設定クリア
    Public Sub clearRCDisp()
        RCDisp = Nothing
    End Sub

    'RC使用フラグのチェックテスト未実行分を自動クリア
    Public Sub ClearUseFlgAuto()
        For i As Integer = 0 To 4
            ' Only the working slot 0 is affected: each row whose check has not been completed is
            ' switched off.
            If p_RCPtn(0).p_RCPtnDetail(i).blnChkFlg = False Then
                p_RCPtn(0).p_RCPtnDetail(i).blnUseFlg = False
            End If
        Next
    End Sub

    Public Property Lang() As Integer
        Get
            Return p_intLang
        End Get
        Set(ByVal value As Integer)
            p_intLang = value
        End Set
    End Property

    'RC_Edit
    Public Property UseFlg(ByVal Index1 As Integer, ByVal Index2 As Integer) As Boolean
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(Index2).blnUseFlg
        End Get
        Set(ByVal Value As Boolean)
            p_RCPtn(Index1).p_RCPtnDetail(Index2).blnUseFlg = Value
        End Set
    End Property

    Public Property StartTempSP(ByVal Index1 As Integer, ByVal Index2 As Integer) As Single
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(Index2).sngStartTempSP
        End Get
        Set(ByVal Value As Single)
            p_RCPtn(Index1).p_RCPtnDetail(Index2).sngStartTempSP = Value
        End Set
    End Property

    Public Property EndTempSP(ByVal Index1 As Integer, ByVal Index2 As Integer) As Single
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(Index2).sngEndTempSP
        End Get
        Set(ByVal Value As Single)
            p_RCPtn(Index1).p_RCPtnDetail(Index2).sngEndTempSP = Value
        End Set
    End Property

    Public Property ChkKind(ByVal Index1 As Integer, ByVal Index2 As Integer) As Integer
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(Index2).intChkKind
        End Get
        Set(ByVal Value As Integer)
            p_RCPtn(Index1).p_RCPtnDetail(Index2).intChkKind = Value
        End Set
    End Property

    Public Property StartTemp(ByVal Index1 As Integer, ByVal Index2 As Integer) As Single
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(Index2).sngStartTemp
        End Get
        Set(ByVal Value As Single)
            p_RCPtn(Index1).p_RCPtnDetail(Index2).sngStartTemp = Value
        End Set
    End Property

    Public Property EndTemp(ByVal Index1 As Integer, ByVal Index2 As Integer) As Single
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(Index2).sngEndTemp
        End Get
        Set(ByVal Value As Single)
            p_RCPtn(Index1).p_RCPtnDetail(Index2).sngEndTemp = Value
        End Set
    End Property

    Public Property ChkFlg(ByVal Index1 As Integer, ByVal Index2 As Integer) As Boolean
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(Index2).blnChkFlg
        End Get
        Set(ByVal Value As Boolean)
            p_RCPtn(Index1).p_RCPtnDetail(Index2).blnChkFlg = Value
        End Set
    End Property

    Public Property InOutStaTemp(ByVal Index1 As Integer, ByVal INdex2 As Integer) As Boolean
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(INdex2).StaInFlg
        End Get
        Set(ByVal value As Boolean)
            p_RCPtn(Index1).p_RCPtnDetail(INdex2).StaInFlg = value
        End Set
    End Property

    Public Property InOutEndTemp(ByVal Index1 As Integer, ByVal INdex2 As Integer) As Boolean
        Get
            Return p_RCPtn(Index1).p_RCPtnDetail(INdex2).EndInFlg
        End Get
        Set(ByVal value As Boolean)
            p_RCPtn(Index1).p_RCPtnDetail(INdex2).EndInFlg = value
        End Set
    End Property

    Public Sub ClearChkFlg()
        ' Clears the check-complete flag on all thirty rows of all six slots.
        For i As Integer = 0 To 5
            For j As Integer = 0 To 4
                p_RCPtn(i).p_RCPtnDetail(j).blnChkFlg = False
            Next
        Next
    End Sub

    ''' <summary>
    ''' When strFile is empty, the main INI path is used and, because the parameter is ByRef, the
    ''' caller's variable receives that path. Returns False as soon as any write fails, leaving keys
    ''' written up to that point in the file.
    ''' </summary>
    Public Function SaveInit_RCInf(Optional ByRef strFile As String = "") As Boolean
        Dim strSec As String
        Dim m As Integer
        Dim n As Integer
        Dim blnResult As Boolean

        Dim strFlg As String

        blnResult = False
        If strFile = "" Then
            strFile = IniFileName
        End If

        strSec = "RCInf"

        ' Only slots 1 to 5 are saved; slot 0 has no section.
        For m = 1 To 5
            With p_RCPtn(m)
                strSec = "RCPtn" & m.ToString

                If WritePrivateProfileString(strSec, "StartTime", .intRCStartTime.ToString, strFile) = 0 Then GoTo ErrorRtn
                If WritePrivateProfileString(strSec, "DataKind", .intDataKind.ToString, strFile) = 0 Then GoTo ErrorRtn

                For n = 0 To 4
                    With p_RCPtn(m).p_RCPtnDetail(n)
                        strSec = "RCPtn" & m.ToString & "-" & (n + 1).ToString
                        ' The flag is written as the resource's ON_F or OFF_F word, which is the
                        ' form the load compares against.
                        strFlg = IIf(.blnUseFlg, rm.getString("ON_F"), rm.getString("OFF_F"))
                        If WritePrivateProfileString(strSec, "UseFlg", strFlg, strFile) = 0 Then GoTo ErrorRtn
                        If WritePrivateProfileString(strSec, "TempSPStart", .sngStartTempSP.ToString, strFile) = 0 Then GoTo ErrorRtn
                        If WritePrivateProfileString(strSec, "TempSPEnd", .sngEndTempSP.ToString, strFile) = 0 Then GoTo ErrorRtn
                        If WritePrivateProfileString(strSec, "ChkKind", .intChkKind.ToString, strFile) = 0 Then GoTo ErrorRtn
                        ' Check values are stored only for check kind 1. For other kinds, passing
                        ' Nothing as the value makes WritePrivateProfileString delete the
                        ' TempStart and TempEnd keys, so the next load reads 0 for them.
                        If .intChkKind = 1 Then
                            If WritePrivateProfileString(strSec, "TempStart", .sngStartTemp.ToString, strFile) = 0 Then GoTo ErrorRtn
                            If WritePrivateProfileString(strSec, "TempEnd", .sngEndTemp.ToString, strFile) = 0 Then GoTo ErrorRtn
                        Else
                            If WritePrivateProfileString(strSec, "TempStart", Nothing, strFile) = 0 Then GoTo ErrorRtn
                            If WritePrivateProfileString(strSec, "TempEnd", Nothing, strFile) = 0 Then GoTo ErrorRtn
                            CalcRateChgValue(.sngStartTempSP, .sngEndTempSP, .sngStartTemp, .sngEndTemp)
                        End If
                    End With
                Next
            End With
        Next m

        blnResult = True

ErrorRtn:
        Return blnResult
    End Function

    ''' <summary>
    ''' Same file choice and ByRef behaviour as SaveInit_RCInf; writes only the language number.
    ''' </summary>
    Public Function SaveInit_Lang(Optional ByRef strFile As String = "") As Boolean
        Dim strSec As String
        Dim blnResult As Boolean

        blnResult = False
        If strFile = "" Then
            strFile = IniFileName
        End If

        strSec = "LanguageInf"

        If WritePrivateProfileString(strSec, "Language", p_intLang.ToString, strFile) = 0 Then GoTo ErrorRtn

        blnResult = True
ErrorRtn:
        Return blnResult
    End Function

    '言語リソースの切替
    Public Sub SetLanguage()
        Dim strSuffix As String

        ' Language 1 selects locale ID 1033 and the "_en" resource set; 0 and any other value
        ' select 1041 and the base set.
        Select Case p_intLang
            Case 0
                CurrentLangID = 1041
                strSuffix = "." & asm.GetName.Name.ToString
            Case 1
                CurrentLangID = 1033
                strSuffix = "." & asm.GetName.Name.ToString & "_en"
            Case Else
                CurrentLangID = 1041
                strSuffix = "." & asm.GetName.Name.ToString
        End Select

        ' The base name joins the assembly name with dashes replaced by underscores and the
        ' suffix, which keeps any dashes. For an assembly named My-App with language 1, this gives
        ' My_App.My-App_en.
        rm = New System.Resources.ResourceManager(asm.GetName.Name.ToString.Replace("-", "_") & strSuffix, asm)
    End Sub

    '日付書式
    Public ReadOnly Property DateFormatString() As String
        Get
            Dim strFormat As String

            ' 1 gives month-first, 2 gives day-first, and any other value gives year-first,
            ' matching the constructor's default of 0.
            If p_intDateFormat = 1 Then
                strFormat = "MM/dd/yyyy"
            ElseIf p_intDateFormat = 2 Then
                strFormat = "dd/MM/yyyy"
            Else
                strFormat = "yyyy/MM/dd"
            End If
            Return strFormat
        End Get
    End Property

    'フォームを前面に表示
    Public Sub ActivateForm(ByVal formName As Form)
        ' Win32 normally stops a background thread from taking the foreground. Attaching the
        ' form's thread input to the foreground window's thread for the Activate call lets the
        ' activation through, and the input is detached again right after.
        Dim hForeWnd As IntPtr = GetForegroundWindow()
        Dim intForeThread As Integer = GetWindowThreadProcessId(hForeWnd, IntPtr.Zero.ToInt32)
        Dim hTargetWnd As IntPtr = formName.Handle
        Dim intTargetThread As Integer = GetWindowThreadProcessId(hTargetWnd, 0)

        AttachThreadInput(intTargetThread, intForeThread, True)
        formName.Activate()
        AttachThreadInput(intTargetThread, intForeThread, False)
    End Sub

    Private Sub InitListName()

        Dim sr As New StringBuilder
        Dim strWork As String
        Dim intWork As Integer
        Dim intWork2 As Integer

        ' Hex color text is parsed with a fixed en-US culture, so the result does not depend on
        ' the user's regional settings.
        Dim mintProvider As New System.Globalization.CultureInfo("en-US")

        sr.Capacity = 256

        ' Covers list items 5 to 28 only. Each item's key is g_cListName(i), used in three
        ' sections: ListName, LineColor and LineStyle.
        For i As Integer = 5 To 28
            GetPrivateProfileString("ListName", g_cListName(i), "", sr, sr.Capacity, IniFileName)

            strWork = sr.ToString

            If strWork <> "" Then
                ' A stored name is passed through ByteCutString; a missing name is stored as an
                ' empty string.
                g_cListName.LineName(i) = ByteCutString(sr.ToString)
            Else
                g_cListName.LineName(i) = ""
            End If

            GetPrivateProfileString("LineColor", g_cListName(i), "", sr, sr.Capacity, IniFileName)

            strWork = sr.ToString

            If strWork <> "" Then
                ' A color counts as valid only if it parses as hex and is exactly six characters.
                ' For example, "FF8000" becomes "#FF8000", while "F00" parses but is rejected and
                ' falls back to black.
                If Integer.TryParse(strWork, System.Globalization.NumberStyles.HexNumber, mintProvider, intWork2) Then
                    If strWork.Length = 6 Then
                        strWork = "#" & strWork
                        g_cListName.LineColor(i) = ColorTranslator.FromHtml(strWork)
                        g_cListName.ColorValid(i) = True
                    Else
                        g_cListName.LineColor(i) = Color.Black
                        g_cListName.ColorValid(i) = False
                    End If
                Else
                    g_cListName.LineColor(i) = Color.Black
                    g_cListName.ColorValid(i) = False
                End If
            Else
                g_cListName.LineColor(i) = Color.Black
                g_cListName.ColorValid(i) = False
            End If

            GetPrivateProfileString("LineStyle", g_cListName(i), "", sr, sr.Capacity, IniFileName)
            strWork = sr.ToString

            If strWork <> "" Then
                ' A style counts as valid only if it is an integer from 0 to 4; text that is not
                ' numeric becomes -1 and fails the range check, so the style is set to 0 and
                ' marked invalid.
                If Integer.TryParse(strWork, intWork) Then
                    intWork = Integer.Parse(strWork)
                Else
                    intWork = -1
                End If
                If intWork >= 0 AndAlso intWork <= 4 Then
                    g_cListName.LineStyle(i) = intWork
                    g_cListName.StyleValid(i) = True
                Else
                    g_cListName.LineStyle(i) = 0
                    g_cListName.StyleValid(i) = False
                End If
            Else
                g_cListName.LineStyle(i) = 0
                g_cListName.StyleValid(i) = False
            End If

        Next i

    End Sub

    ''' <summary>
    ''' Writes one item's settings back to the main INI under the same keys InitListName reads.
    ''' Write results are not checked.
    ''' </summary>
    Public Sub OutputListName(ByVal ItemIdx As Integer)
        Dim sr As String

        ' A custom name is saved only when it is valid and differs from GLName; otherwise an empty
        ' value is written, and InitListName reads that back as an empty name.
        If g_cListName.ListNameValid(ItemIdx) Then
            If g_cListName.LineName(ItemIdx) <> g_cListName.GLName(ItemIdx) Then
                WritePrivateProfileString("ListName", g_cListName(ItemIdx), g_cListName.LineName(ItemIdx), IniFileName)
            Else
                WritePrivateProfileString("ListName", g_cListName(ItemIdx), "", IniFileName)
            End If
        Else
            WritePrivateProfileString("ListName", g_cListName(ItemIdx), "", IniFileName)
        End If

        If g_cListName.ColorValid(ItemIdx) Then
            Dim col As Color

            col = g_cListName.LineColor(ItemIdx)
            ' Writes the color as six upper-case hex digits without "#", the exact form
            ' InitListName accepts; for example, red 255, green 128, blue 0 gives "FF8000".
            sr = String.Format("{0:X2}{1:X2}{2:X2}", col.R, col.G, col.B)
            WritePrivateProfileString("LineColor", g_cListName(ItemIdx), sr, IniFileName)
        End If

        ' An invalid color or style leaves that key in the file unchanged.
        If g_cListName.StyleValid(ItemIdx) Then
            WritePrivateProfileString("LineStyle", g_cListName(ItemIdx), g_cListName.LineStyle(ItemIdx).ToString, IniFileName)
        End If

    End Sub

    '線の色とスタイルの設定
    Public Sub GetLineStyle(ByVal intLineType As Integer, ByRef Color As Drawing.Color, ByRef Style As Integer)
        ' Types 1 to 16 come in pairs that share a color: the odd type of each pair gets style 2
        ' and the even type style 0. For example, 5 gives pink with style 2, and 6 gives pink with
        ' style 0. Any other type gives black with style 0.
        Select Case intLineType
            Case 1
                Color = System.Drawing.Color.Yellow
                Style = 2
            Case 2
                Color = System.Drawing.Color.Yellow
                Style = 0
            Case 3
                Color = System.Drawing.Color.Aqua
                Style = 2
            Case 4
                Color = System.Drawing.Color.Aqua
                Style = 0
            Case 5
                Color = System.Drawing.Color.Pink
                Style = 2
            Case 6
                Color = System.Drawing.Color.Pink
                Style = 0
            Case 7
                Color = System.Drawing.Color.Green
                Style = 2
            Case 8
                Color = System.Drawing.Color.Green
                Style = 0
            Case 9
                Color = System.Drawing.Color.Blue
                Style = 2
            Case 10
                Color = System.Drawing.Color.Blue
                Style = 0
            Case 11
                Color = System.Drawing.Color.Orange
                Style = 2
            Case 12
                Color = System.Drawing.Color.Orange
                Style = 0
            Case 13
                Color = System.Drawing.Color.Red
                Style = 2
            Case 14
                Color = System.Drawing.Color.Red
                Style = 0
            Case 15
                Color = System.Drawing.Color.Brown
                Style = 2
            Case 16
                Color = System.Drawing.Color.Brown
                Style = 0
            Case Else
                Color = System.Drawing.Color.Black
                Style = 0
        End Select
    End Sub

End Class
