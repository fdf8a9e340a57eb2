Imports System.IO
Imports System.Text
Public Class clsCSVDataLoad
    ''' <summary>
    ''' Holds the most recently formatted start or end time; Set_CSV_WM and Set_CSV_Exp each
    ''' overwrite it before copying it into the setting data and the form.
    ''' </summary>
    Dim tmpDateStr As String = ""
#Region "列挙子の定義"

    ''' <summary>
    ''' CSVデータ形式
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum enmCSVFormat
        ''' <summary>みちびきフォーマット</summary>
        WM
        ''' <summary>外部出力フォーマット</summary>
        Exp
    End Enum
    ''' <summary>
    ''' 外部出力CSVフォーマットのデータ内に配置されているヘッダ情報の定義(第2行)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum enmExpCSVCol_Second
        ''' <summary>機種情報</summary>
        EquType = 1
        ''' <summary>品番情報</summary>
        PrductNo = 3
        ''' <summary>サンプリングインターバル</summary>
        SampItvl = 5
        ''' <summary>ログカウント</summary>
        LogCnt = 7
    End Enum
    Public Enum enmExpCSVRow
        Date_ = 0
        Second = 1
        Record = 2
        Comment = 3
        DataHeader = 4
        Data = 5
    End Enum
#End Region

#Region "構造体の定義"
    ''' <summary>
    ''' CSV用の設定データ
    ''' </summary>
    Structure SettingData
        ''' <summary>Formクラスのインスタンス</summary>
        Dim Form1 As Form1
        ''' <summary>読み込みファイルパス</summary>
        Dim StrFileName As String
        ''' <summary>行データ</summary>
        Dim DRow As DataRow

        ''' <summary>行数</summary>
        Dim h_cnt As Long
        ''' <summary>先頭行情報</summary>
        Dim strStartDateTimeInfo As String

        ''' <summary>最終行情報</summary>
        Dim strEndDateTimeInfo As String

        ''' <summary>
        ''' Running temperature maximum and minimum, passed to Form1.MaxMinJudge for each
        ''' temperature value; after the load they size the temperature axis, and the 0 to 100
        ''' default is used when the maximum ends below the minimum.
        ''' </summary>
        Dim dblTempMax As Double
        Dim dblTempMin As Double

        ''' <summary>圧力最大値</summary>
        Dim dblPresMax As Double

        ''' <summary>圧力最小値</summary>
        Dim dblPresMin As Double
    End Structure
    ''' <summary>
    ''' 外部出力CSVフォーマットのデータ内で使用されているヘッダ情報の情報を格納するための構造体
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure HeaderData
        ''' <summary>機種情報</summary>
        Dim Type As String
        ''' <summary>品番情報</summary>
        Dim ProductNo As String
        ''' <summary>サンプリングインターバル</summary>
        Dim SmpItvl As String
        ''' <summary>ログカウント</summary>
        Dim LogCnt As String
        ''' <summary>開始レコード</summary>
        Dim StaRecord As String
        ''' <summary>終端レコード</summary>
        Dim EndRecord As String
        ''' <summary>コメント</summary>
        Dim Comment As String
    End Structure
#End Region

    ''' <summary>
    ''' データ設定用の構造体
    ''' </summary>
    Dim m_SettingData As SettingData
    ''' <summary>
    ''' ヘッダ情報格納用の構造体
    ''' </summary>
    Dim m_HeaderData As HeaderData
    ''' <summary>
    ''' エンコード用のEncodingクラス
    ''' </summary>
    Dim enc As Encoding

    ''' <summary>
    ''' 1行読み込みした行データを格納するための変数
    ''' </summary>
    Dim strlines() As String

    ''' <summary>
    ''' Because SettingData is a Structure, Get returns a copy and Set replaces the whole value, so
    ''' Form1 and StrFileName must be set on a value that is then assigned back before Load_CSV or
    ''' Load_CSVHeader runs.
    ''' </summary>
    Public Property SettingDatas() As SettingData
        Get
            Return m_SettingData
        End Get
        Set(ByVal value As SettingData)
            m_SettingData = value
        End Set
    End Property
    ''' <summary>
    ''' The header properties read m_HeaderData, which in this class is filled only by
    ''' Load_CSVHeader, so they hold values only after that call.
    ''' </summary>
    Public ReadOnly Property Type() As String
        Get
            Type = m_HeaderData.Type
        End Get
    End Property

    Public ReadOnly Property ProductNo() As String
        Get
            ProductNo = m_HeaderData.ProductNo
        End Get
    End Property

    Public ReadOnly Property SmpItvl() As String
        Get
            SmpItvl = m_HeaderData.SmpItvl
        End Get
    End Property

    Public ReadOnly Property LogCnt() As String
        Get
            LogCnt = m_HeaderData.LogCnt
        End Get
    End Property

    Public ReadOnly Property StaRecord() As String
        Get
            StaRecord = m_HeaderData.StaRecord
        End Get
    End Property

    Public ReadOnly Property EndRecord() As String
        Get
            EndRecord = m_HeaderData.EndRecord
        End Get
    End Property

    Public ReadOnly Property Comment() As String
        Get
            Comment = m_HeaderData.Comment
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when the detected layout has been decoded and loaded; a cancelled column
    ''' dialog or a short row in the fixed layout returns False.
    ''' </summary>
    Public Function Load_CSV()
        Dim strDATE As String
        Load_CSV = False
        ' The encoding is chosen from the current language ID; Load_LineData looks up the same
        ' encoding again for its own read.
        enc = gc_HtrFile.GetEncoding(CurrentLangID)
        Call Load_LineData(strlines, m_SettingData.StrFileName)
        Dim strline() = strlines(0).Split(",")
        strDATE = rm.getstring("CSV_DATE")
        strDATE = strDATE.Trim(",")
        If (strline(0) = strDATE) Then
            '外部出力フォーマットであれば、機種情報等の取得を行う
            If (Decode_CSVHeader() = False) Then
                Exit Function
            End If
            Call Set_CSV_Exp()
        ElseIf (Set_CSV_WM() = False) Then
            Exit Function
        End If

        Load_CSV = True
    End Function
    ''' <summary>
    ''' CSVの中のヘッダ情報を取得する
    ''' </summary>
    ''' <param name="strHeader">抽出したヘッダ情報</param>
    ''' <returns>取得成功時:True,取得失敗時:false </returns>
    ''' <remarks></remarks>
    Public Function Load_CSVHeader(ByRef strHeader() As String, ByRef StaCnt As Integer) As Boolean
        ' Reads the same file as Load_CSV and detects the layout in the same way; StaCnt returns
        ' the index of the first data line, 5 for the external layout and 1 for the fixed one.
        Dim strDATE As String
        Dim i As Integer
        enc = gc_HtrFile.GetEncoding(CurrentLangID)
        Call Load_LineData(strlines, m_SettingData.StrFileName)
        Dim strline() = strlines(0).Split(",")
        strDATE = rm.getstring("CSV_DATE")
        strDATE = strDATE.Trim(",")
        If (strline(0) = strDATE) Then
            StaCnt = 5
            strline = strlines(1).Split(",")
            ' On the external layout's second line, type, product number and sampling interval sit
            ' at fields 1, 3 and 5, with the labels in between; an empty value is shown as "---".
            m_HeaderData.Type = strline(1)
            If (m_HeaderData.Type = "") Then
                m_HeaderData.Type = "---"
            End If
            m_HeaderData.ProductNo = strline(3)
            If (m_HeaderData.ProductNo = "") Then
                m_HeaderData.ProductNo = "---"
            End If
            m_HeaderData.SmpItvl = strline(5)
            If (m_HeaderData.SmpItvl = "") Then
                m_HeaderData.SmpItvl = "---"
            End If
            ' The log count is the total line count minus the five header lines, so a file of 105
            ' lines reports 100.
            m_HeaderData.LogCnt = (strlines.Length - 5).ToString
            strline = strlines(2).Split(",")
            ' The start and end records are read as text from fields 1 and 3 of the record line,
            ' not from the data rows.
            m_HeaderData.StaRecord = strline(1).ToString
            m_HeaderData.EndRecord = strline(3).ToString
            strline = strlines(3).Split(",")
            m_HeaderData.Comment = strline(1).ToString
            ' The column mapping has to be decoded before strHeader is built, because the names
            ' below are looked up through DataKindList.
            If (Decode_CSVHeader() = False) Then
                Load_CSVHeader = False
                Exit Function
            End If
            ' One header name per data column, in file order, taken from the list names of the
            ' decoded column kinds.
            ReDim strHeader(DataKindList.Length - 1)
            For i = 0 To DataKindList.Length - 1
                strHeader(i) = g_cListName.GetListNameCOL(DataKindList(i))
            Next

        Else
            StaCnt = 1
            m_HeaderData.Type = "---"
            m_HeaderData.ProductNo = "---"
            m_HeaderData.SmpItvl = "---"
            ' In the fixed layout the first line is the only header, so 101 lines give a count of
            ' 100; the start and end records are the first fields of the first and last data rows.
            m_HeaderData.LogCnt = (strlines.Length - 1).ToString
            strline = strlines(1).Split(",")
            m_HeaderData.StaRecord = strline(0).ToString
            strline = strlines(strlines.Length - 1).Split(",")
            m_HeaderData.EndRecord = strline(0).ToString
            m_HeaderData.Comment = ""
            ' The nine names follow the column order that Set_CSV_WM fills: indices 3, 6, 5, 12,
            ' 11, 8, 7, 4 and 30.
            ReDim strHeader(8)
            strHeader(0) = g_sColName(3)
            strHeader(1) = g_sColName(6)
            strHeader(2) = g_sColName(5)
            strHeader(3) = g_sColName(12)
            strHeader(4) = g_sColName(11)
            strHeader(5) = g_sColName(8)
            strHeader(6) = g_sColName(7)
            strHeader(7) = g_sColName(4)
            strHeader(8) = g_sColName(30)
        End If
        Load_CSVHeader = True
    End Function

    ''' <summary>
    ''' 1行読み込み関数
    ''' </summary>
    ''' <param name="strLine">読み込みデータを格納する配列</param>
    ''' <param name="FilePath">読み込みファイルパス</param>
    ''' <returns>成功時:True, 失敗時:False</returns>
    ''' <remarks></remarks>
    Public Function Load_LineData(ByRef strLine() As String, ByVal FilePath As String) As Boolean
        ' FileShare.ReadWrite lets the file be opened even while another process holds it open for
        ' writing.
        Dim enc As Encoding = gc_HtrFile.GetEncoding(CurrentLangID)
        Using fs As New System.IO.FileStream( _
            FilePath, _
            System.IO.FileMode.Open, _
            System.IO.FileAccess.Read, _
            System.IO.FileShare.ReadWrite)
            Using sr As TextReader = _
                New System.IO.StreamReader(fs, enc)
                '１行毎に読み込み
                Dim lngCount As Long = 0
                ' The array starts with 1001 slots and grows by about 1000 whenever the count
                ' reaches its length. The last ReDim trims it to exactly the lines read, so an
                ' empty file gives an empty array.
                ReDim strLine(1000)

                Do While sr.Peek() >= 0
                    If strLine.Length = lngCount Then
                        ReDim Preserve strLine(strLine.Length + 1000)
                    End If
                    strLine(lngCount) = sr.ReadLine
                    lngCount += 1
                Loop
                ReDim Preserve strLine(lngCount - 1)
                sr.Close()
            End Using
        End Using

    End Function
    Private Function ADData_RecordCount() As Boolean
        Try
            ' Parses the file as UTF-8 comma-delimited fields. Each ReadFields call replaces
            ' strlines, so after the loop it holds only the fields of the final record. Any
            ' exception while opening or parsing returns False.
            Dim tfp As New FileIO.TextFieldParser(m_SettingData.StrFileName, System.Text.Encoding.GetEncoding("UTF-8"))
            tfp.TextFieldType = FileIO.FieldType.Delimited

            tfp.SetDelimiters(",")

            Do While (Not tfp.EndOfData)
                strlines = tfp.ReadFields
            Loop
            tfp.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Private Function Decode_CSVHeader() As Boolean
        Dim strline() = strlines(4).Split(",")
        Dim Check(strline.Length - 1) As Boolean
        Dim KindList(31) As Boolean
        Dim DataKindCnt As Integer = 0
        Dim i, j As Integer
        ReDim DataKindList(strline.Length - 1 - 3)
        Decode_CSVHeader = False

        'デフォルト値はFalse
        For j = 0 To strline.Length - 1 - 3
            Check(j) = False
        Next
        ' Indices 5 to 28 are the data kind columns that can be recognised; KindList marks which
        ' of them appear in the file.
        For i = 5 To 28
            KindList(i) = False
        Next
        '登録
        For j = 0 To strline.Length - 1 - 3
            ' First pass: a header text matches when it equals a column name in g_sColName. If
            ' several indices match, the last one wins and each match adds to DataKindCnt.
            For i = 5 To 28
                If (strline(j + 2) = g_sColName(i)) Then
                    Check(j) = True
                    KindList(i) = True
                    DataKindList(j) = i
                    DataKindCnt = DataKindCnt + 1
                End If
            Next
        Next
        ' Second pass, only for columns still unmatched: compares against the list names from
        ' g_cListName. A column that matches neither pass has Check False and DataKindList at 0
        ' when the dialog opens.
        For j = 0 To strline.Length - 1 - 3
            If (Check(j) = False) Then
                For i = 5 To 28
                    If (strline(j + 2) = g_cListName.GetListNameCOL(i)) Then
                        Check(j) = True
                        KindList(i) = True
                        DataKindList(j) = i
                        DataKindCnt = DataKindCnt + 1
                    End If
                Next
            End If
        Next
        ' The dialog receives the header texts and the match arrays; only Cancel makes the decode
        ' fail and stops the load.
        Dim frmData1 As New frmCSVDataKindSelect(strline, Check, KindList, DataKindList, DataKindCnt)
        If (frmData1.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' One entry per data column of the external layout, each an index into g_sColName. It is
    ''' filled by Decode_CSVHeader and read by Load_CSVHeader and Set_CSV_Exp.
    ''' </summary>
    Dim DataKindList() As Integer

#Region "内部用関数"
    Private Function Set_CSV_WM()
        Dim i As Integer
        With m_SettingData
            ' Every line after the first is a data row, so h_cnt is the line count minus one. The
            ' progress bar maximum equals the line count, which the i + 1 progress value reaches
            ' on the last row.
            .h_cnt = strlines.Length - 1

            Form2.ProgressBar1.Maximum = strlines.Length

            ' The fixed layout always fills the same nine columns, so they are flagged regardless
            ' of content; humidity controls are shown and pressure controls hidden.
            g_bColFlg(3) = True
            g_bColFlg(4) = True
            g_bColFlg(5) = True
            g_bColFlg(6) = True
            g_bColFlg(11) = True
            g_bColFlg(12) = True
            g_bColFlg(7) = True
            g_bColFlg(8) = True
            g_bColFlg(30) = True

            .Form1.nup_Graph_Humi_Min.Visible = True
            .Form1.nup_Graph_Humi_Max.Visible = True
            .Form1.Label27.Visible = True
            .Form1.Label28.Visible = True
            .Form1.nup_Graph_Pres_Min.Visible = False
            .Form1.nup_Graph_Pres_Max.Visible = False
            .Form1.Label29.Visible = False
            .Form1.Label30.Visible = False

            .Form1.txt_Sampling.Text = "---"
            .Form1.txt_LogCnt.Text = .h_cnt.ToString

            .Form1.txt_Type.Text = "---"
            .Form1.txt_ChbName.Text = "---"

            For i = 1 To strlines.Length - 1

                Dim strline() = strlines(i).Split(",")
                ' A short row stops the whole load with a message; SelectData2 then drops the rows
                ' added before it.
                If (strline.Length < 9) Then
                    MessageBox.Show( _
                        MsgStrAdjustment(rm.getString("FILE_LENGTH_ERR")), rm.getString("TAITL"), _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Exclamation)
                    Return False
                End If
                Dim retBuf As Double
                If (i = 1) Then
                    ' Start and end times come from the first field of the first and last data
                    ' rows, formatted as yyyy/MM/dd HH:mm:ss; a single data row sets both from the
                    ' same value.
                    g_dStartDateTimeInfo = DateTime.Parse(strline(0))
                    tmpDateStr = DateTime.Parse(strline(0)).ToString("yyyy/MM/dd HH:mm:ss")
                    .strStartDateTimeInfo = tmpDateStr

                    .Form1.txt_StartTime.Text = tmpDateStr
                End If
                If (i = strlines.Length - 1) Then
                    g_dEndDateTimeInfo = DateTime.Parse(strline(0))
                    tmpDateStr = DateTime.Parse(strline(0)).ToString("yyyy/MM/dd HH:mm:ss")
                    .strEndDateTimeInfo = tmpDateStr
                    .Form1.txt_EndTime.Text = tmpDateStr
                End If
                .DRow = g_dTb1.NewRow


                ' Field mapping for this layout: field 0 is the time, 1 and 2 are temperatures, 3
                ' and 4 go to columns 12 and 11, 5 and 6 to columns 8 and 7, 8 is the device
                ' state, and an optional field 9 goes to column 30.
                .DRow(g_sColName(3)) = DateTime.Parse(strline(0))

                If (strline.Length >= 9) Then
                    ' A state code that ConvertEquipmentState turns into an empty string is shown
                    ' as the running state text.
                    If (gc_HtrFile.ConvertEquipmentState(strline(8)) = "") Then
                        .DRow(g_sColName(4)) = rm.getstring("STAT_RUN")
                    Else
                        .DRow(g_sColName(4)) = gc_HtrFile.ConvertEquipmentState(strline(8))
                    End If

                Else
                    .DRow(g_sColName(4)) = rm.getString("STAT_RUN")
                End If

                ' Fields 2, 4 and 6 treat an exact "0" as no value and show "---", while fields 1,
                ' 3 and 5 keep zero. Text that is not a number becomes "---" in all six.
                If Double.TryParse(strline(2), retBuf) Then
                    If (strline(2) <> "0") Then
                        .DRow(g_sColName(5)) = strline(2)
                        ' Only fields 1 and 2 feed the temperature range; the other numeric fields
                        ' do not affect the axis.
                        .Form1.MaxMinJudge(strline(2), .dblTempMax, .dblTempMin)
                    Else
                        .DRow(g_sColName(5)) = "---"
                    End If

                Else
                    .DRow(g_sColName(5)) = "---"
                End If
                If Double.TryParse(strline(1), retBuf) Then
                    .DRow(g_sColName(6)) = strline(1)
                    .Form1.MaxMinJudge(strline(1), .dblTempMax, .dblTempMin)
                Else
                    .DRow(g_sColName(6)) = "---"
                End If
                If Double.TryParse(strline(4), retBuf) Then
                    If (strline(4) <> "0") Then
                        .DRow(g_sColName(11)) = strline(4)
                    Else
                        .DRow(g_sColName(11)) = "---"
                    End If

                Else
                    .DRow(g_sColName(11)) = "---"
                End If
                If Double.TryParse(strline(3), retBuf) Then
                    .DRow(g_sColName(12)) = strline(3)
                Else
                    .DRow(g_sColName(12)) = "---"
                End If

                If Double.TryParse(strline(6), retBuf) Then
                    If (strline(6) <> "0") Then
                        .DRow(g_sColName(7)) = strline(6)
                    Else
                        .DRow(g_sColName(7)) = "---"
                    End If
                Else
                    .DRow(g_sColName(7)) = "---"
                End If
                If Double.TryParse(strline(5), retBuf) Then
                    .DRow(g_sColName(8)) = strline(5)
                Else
                    .DRow(g_sColName(8)) = "---"
                End If
                If (strline.Length >= 10) Then
                    .DRow(g_sColName(30)) = strline(9)

                End If
                g_dTb1.Rows.Add(.DRow)
                ' AcceptChanges leaves each added row Unchanged, so the table holds no pending
                ' additions after the load.
                g_dTb1.Rows(g_dTb1.Rows.Count - 1).AcceptChanges()
                Form2.ProgressBar1.Value = i + 1
            Next
            '初期表示項目を設定する
            g_cInitData(0) = g_cResxMng(6)
            g_cInitData(1) = g_cResxMng(5)
            g_cInitData(2) = g_cResxMng(12)
            g_cInitData(3) = g_cResxMng(11)
            g_cInitData(4) = g_cResxMng(8)
            g_cInitData(5) = g_cResxMng(7)
            g_cInitData.Disp(0) = True
            g_cInitData.Disp(1) = True
            g_cInitData.Disp(2) = True
            g_cInitData.Disp(3) = True
            g_cInitData.Disp(4) = True
            g_cInitData.Disp(5) = True
            For i = 6 To 9
                g_cInitData.Disp(i) = False

            Next
            '最大最小温度に基づき、温度の最大/最小値を設定する
            If (.dblTempMax >= .dblTempMin) Then
                ' The axis gets a 10-unit margin on whole numbers, kept within -99 and 999. For
                ' example, readings from 21.4 to 35.2 give Floor(21.4)-10 = 11 and
                ' Ceiling(35.2)+10 = 46.
                If (Math.Floor(.dblTempMin) - 10 < -99) Then
                    .Form1.nup_Graph_Temp_Min.Value = -99
                Else
                    .Form1.nup_Graph_Temp_Min.Value = Math.Floor(.dblTempMin) - 10
                End If
                If (Math.Ceiling(.dblTempMax) + 10 > 999) Then
                    .Form1.nup_Graph_Temp_Max.Value = 999
                Else
                    .Form1.nup_Graph_Temp_Max.Value = Math.Ceiling(.dblTempMax) + 10
                End If
            Else
                .Form1.nup_Graph_Temp_Min.Value = 0
                .Form1.nup_Graph_Temp_Max.Value = 100
            End If

            ' The globals are read back from the controls, so they carry the clamped values the
            ' axis actually uses.
            g_dGraTempMin = Convert.ToDouble(.Form1.nup_Graph_Temp_Min.Value)
            g_dGraTempMax = Convert.ToDouble(.Form1.nup_Graph_Temp_Max.Value)
        End With
        Return True
    End Function
    Private Function Set_CSV_Exp()
        Dim i, j As Integer
        Dim strline() As String
        ' The first five lines are header lines (see enmExpCSVRow), so the data count and the
        ' progress bar maximum both exclude them.
        Dim DefLine As Integer = 5

        Dim ColTmp As Integer
        Dim UnitVal As Integer = 0

        With m_SettingData

            .h_cnt = strlines.Length - DefLine
            Form2.ProgressBar1.Maximum = strlines.Length - DefLine

            strline = strlines(enmExpCSVRow.DataHeader).Split(",")

            ' Columns 3, 4 and 30 are always filled, and each decoded data kind is flagged as
            ' well.
            g_bColFlg(3) = True
            g_bColFlg(4) = True

            g_bColFlg(30) = True
            For j = 0 To DataKindList.Length - 1

                g_bColFlg(DataKindList(j)) = True
                Select Case (DataKindList(j))
                    ' Temperature-type kinds need no control changes here; humidity kinds show the
                    ' humidity range controls, and pressure kinds hide the pressure range
                    ' controls.
                    Case 5, 6, 18 To 21, 12 To 17, 22, 10, 9

                    Case 7, 8, 23 To 26
                        .Form1.nup_Graph_Humi_Min.Visible = True
                        .Form1.nup_Graph_Humi_Max.Visible = True
                        .Form1.Label27.Visible = True
                        .Form1.Label28.Visible = True

                    Case 27, 28
                        .Form1.nup_Graph_Pres_Min.Visible = False
                        .Form1.nup_Graph_Pres_Max.Visible = False
                        .Form1.Label29.Visible = False
                        .Form1.Label30.Visible = False
                        ' The pressure unit comes from the header text of the pressure column: 3
                        ' if it contains the G_MPa2 unit text, otherwise 0. With several pressure
                        ' columns, the last one decides.
                        If (strline(j + 2).IndexOf(rm.getstring("G_MPa2")) <> -1) Then
                            UnitVal = 3
                        Else
                            UnitVal = 0
                        End If
                End Select
            Next

            Dim buf1 As Integer = 0
            strline = strlines(enmExpCSVRow.Second).Split(",")
            .Form1.txt_Type.Text = strline(enmExpCSVCol_Second.EquType)
            ' A product number that parses as an integer is shown with leading zeros to ten
            ' integer digits; anything else shows "---".
            If Integer.TryParse(strline(enmExpCSVCol_Second.PrductNo), buf1) Then
                .Form1.txt_ChbName.Text = buf1.ToString("0000000000.")
            Else
                .Form1.txt_ChbName.Text = "---"
            End If

            .Form1.txt_Sampling.Text = strline(enmExpCSVCol_Second.SampItvl)
            .Form1.txt_LogCnt.Text = .h_cnt.ToString

            ' In this layout start and end times come from fields 1 and 3 of the record line, not
            ' from the first and last data rows.
            strline = strlines(enmExpCSVRow.Record).Split(",")
            g_dStartDateTimeInfo = DateTime.Parse(strline(1))
            tmpDateStr = DateTime.Parse(strline(1)).ToString("yyyy/MM/dd HH:mm:ss")
            .strStartDateTimeInfo = tmpDateStr
            .Form1.txt_StartTime.Text = tmpDateStr

            g_dEndDateTimeInfo = DateTime.Parse(strline(3))
            tmpDateStr = DateTime.Parse(strline(3)).ToString("yyyy/MM/dd HH:mm:ss")
            .strEndDateTimeInfo = tmpDateStr
            .Form1.txt_EndTime.Text = tmpDateStr


            For i = DefLine To strlines.Length - 1

                strline = strlines(i).Split(",")
                .DRow = g_dTb1.NewRow

                Dim dblBuf As Double
                g_bColFlg(3) = True

                g_bColFlg(4) = True
                g_bColFlg(30) = True

                ' The time is stored as the raw text of field 0, unlike the fixed layout, which
                ' stores a parsed DateTime.
                .DRow(g_sColName(3)) = strline(0)

                .DRow(g_sColName(4)) = strline(enmExpCSVCol_Second.EquType)
                ' The last data column, at index DataKindList.Length + 2, follows the date, the
                ' state and all kind columns, and goes to column 30. For example, with 4 kinds it
                ' is field 6.
                .DRow(g_sColName(30)) = strline(1 + DataKindList.Length + 1)
                For j = 0 To DataKindList.Length - 1
                    .DRow(g_sColName(DataKindList(j))) = strline(j + 2)
                    Select Case (DataKindList(j))
                        Case 5, 6, 18 To 21, 12 To 17, 22, 10, 9
                            ' Temperature-type values feed the temperature range only when
                            ' numeric, whereas pressure values are passed to MaxMinJudge without a
                            ' numeric check.
                            If (Double.TryParse(strline(j + 2), dblBuf)) Then
                                .Form1.MaxMinJudge(strline(j + 2), .dblTempMax, .dblTempMin)
                            End If

                        Case 27, 28
                            .Form1.MaxMinJudge(strline(j + 2), .dblPresMax, .dblPresMin)
                    End Select
                Next

                g_dTb1.Rows.Add(.DRow)
                g_dTb1.Rows(g_dTb1.Rows.Count - 1).AcceptChanges()
                ' DefLine is subtracted so the progress value runs from 1 up to the maximum of
                ' line count minus five.
                Form2.ProgressBar1.Value = i + 1 - DefLine
            Next
            '初期表示項目を設定する
            ColTmp = 0
            ' Up to nine decoded kinds become visible initial display items in file order, and
            ' every remaining slot up to 9 is hidden. For example, 4 kinds show slots 0 to 3 and
            ' hide 4 to 9, while 12 kinds show slots 0 to 8 and hide only slot 9.
            If (9 > DataKindList.Length) Then
                ColTmp = DataKindList.Length
            Else
                ColTmp = 9
            End If
            For j = 0 To ColTmp - 1
                g_cInitData(j) = g_cResxMng(DataKindList(j))
                g_cInitData.Disp(j) = True

            Next
            For j = ColTmp To 9
                g_cInitData.Disp(j) = False
            Next
            '最大最小温度に基づき、温度の最大/最小値を設定する
            If (.dblTempMax >= .dblTempMin) Then
                If (Math.Floor(.dblTempMin) - 10 < -99) Then
                    .Form1.nup_Graph_Temp_Min.Value = -99
                Else
                    .Form1.nup_Graph_Temp_Min.Value = Math.Floor(.dblTempMin) - 10
                End If
                If (Math.Ceiling(.dblTempMax) + 10 > 999) Then
                    .Form1.nup_Graph_Temp_Max.Value = 999
                Else
                    .Form1.nup_Graph_Temp_Max.Value = Math.Ceiling(.dblTempMax) + 10
                End If
            Else
                .Form1.nup_Graph_Temp_Min.Value = 0
                .Form1.nup_Graph_Temp_Max.Value = 100
            End If

            g_dGraTempMin = Convert.ToDouble(.Form1.nup_Graph_Temp_Min.Value)
            g_dGraTempMax = Convert.ToDouble(.Form1.nup_Graph_Temp_Max.Value)


            ' The pressure unit is applied before the pressure range is set, so the range is set
            ' with the detected unit already selected.
            .Form1.PresUnitSelect(UnitVal)
            .Form1.PresUnitViewSetting()
            .Form1.PresMaxMinSetting(.dblPresMax, .dblPresMin)

        End With
    End Function
#End Region

End Class
