''' <summary>
''' Lets the user pick two .clg binary logs, by dialog or drag and drop, and writes them out merged.
''' LoadLog checks a file's header against its length, sets readOK1 or readOK2, and has
''' updateLogInfo fill that file's text boxes. Once both flags are set, it parses the shown start
''' and end times back and enables overlapSetGroup when the periods overlap. The merge click rereads
''' both files, runs mergeCheck, then either concatenates the record areas or calls
''' createDataOverlap, and prepends a rebuilt 512-byte header. The path and time text boxes and
''' overlapSetGroup.Enabled carry state between these steps.
''' </summary>
Public Class frmMergeLog

#Region "プライベート"

  Private Enum FileCol As Integer
    file1 = 1
    file2 = 2
  End Enum

  ''' <summary>
  ''' Inclusive time period. isConnote is True when target lies between startDate and endDate with
  ''' both ends counted, so periods that only touch at one second still test as overlapping.
  ''' </summary>
  Private Class kikan
    Public startDate As DateTime
    Public endDate As DateTime

    Public Function isConnote(ByVal target As DateTime) As Boolean
      If startDate <= target AndAlso target <= endDate Then
        Return True
      End If
      Return False
    End Function
  End Class

#End Region

#Region "パブリック"
  ''' <summary>
  ''' Set by LoadLog when file 1 (readOK2: file 2) passes the size checks, and cleared when it
  ''' fails; the merge button is enabled only while both are True.
  ''' </summary>
  Public readOK1 As Boolean
  Public readOK2 As Boolean
#End Region

#Region "イベント"

  '--------------
  ' フォーム ロード
  '--------------
  Private Sub frmMergeLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Stays disabled until LoadLog finds that the two loaded periods overlap; the merge click
    ' reads this Enabled state to choose between plain concatenation and the overlap path.
    overlapSetGroup.Enabled = False

    ' Every caption comes from the resource lookup rm; the sixteen LogDataLabel captions number
    ' the descriptor slots that updateLogInfo fills for each file.
    Me.Text = rm.getString("MLOG_TITLE")
    LogLabel1.Text = rm.getString("select_file_1")
    LogLabel2.Text = rm.getString("select_file_2")
    readFileButton1.Text = rm.getString("E_SELECT")
    readFileButton2.Text = rm.getString("E_SELECT")
    LogInfoGroup.Text = rm.getString("MLOG_LABEL2")
    fileLabel1.Text = rm.getString("MLOG_LABEL1") & "1"
    fileLabel2.Text = rm.getString("MLOG_LABEL1") & "2"
    typeLabel.Text = rm.getString("PROCODE")
    NumberLabel.Text = rm.getString("CHB_NAME")
    itemNumLabel.Text = rm.getString("MLOG_LABEL3")
    totalLogLabel.Text = rm.getString("LOG_COUNT")
    startTimeLabel.Text = rm.getString("START_TIME")
    endTimeLabel.Text = rm.getString("END_TIME")
    LogDataLabel1.Text = rm.getString("MLOG_LABEL4_S") & "1" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel2.Text = rm.getString("MLOG_LABEL4_S") & "2" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel3.Text = rm.getString("MLOG_LABEL4_S") & "3" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel4.Text = rm.getString("MLOG_LABEL4_S") & "4" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel5.Text = rm.getString("MLOG_LABEL4_S") & "5" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel6.Text = rm.getString("MLOG_LABEL4_S") & "6" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel7.Text = rm.getString("MLOG_LABEL4_S") & "7" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel8.Text = rm.getString("MLOG_LABEL4_S") & "8" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel9.Text = rm.getString("MLOG_LABEL4_S") & "9" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel10.Text = rm.getString("MLOG_LABEL4_S") & "10" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel11.Text = rm.getString("MLOG_LABEL4_S") & "11" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel12.Text = rm.getString("MLOG_LABEL4_S") & "12" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel13.Text = rm.getString("MLOG_LABEL4_S") & "13" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel14.Text = rm.getString("MLOG_LABEL4_S") & "14" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel15.Text = rm.getString("MLOG_LABEL4_S") & "15" & rm.getString("MLOG_LABEL4_E")
    LogDataLabel16.Text = rm.getString("MLOG_LABEL4_S") & "16" & rm.getString("MLOG_LABEL4_E")
    overlapSetGroup.Text = rm.getString("MLOG_LABEL5")
    overlapRadio1.Text = rm.getString("MLOG_LABEL1") & "1"
    overlapRadio2.Text = rm.getString("MLOG_LABEL1") & "2"
    mergeExcuteButton.Text = rm.getString("MLOG_LABEL6")
    closeButton.Text = rm.getString("E_END")

    readOK1 = False
    readOK2 = False

  End Sub

  '------------------------
  ' ログファイル 選択ボタン
  ' 　ログファイル チェック処理
  '------------------------
  Private Sub readFileButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readFileButton1.Click
    ' Both buttons share readFileButton; the number decides which column of text boxes and which
    ' readOK flag the load updates.
    readFileButton(1)
  End Sub

  Private Sub readFileButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readFileButton2.Click
    readFileButton(2)
  End Sub

  '---------------------------------
  'ログを選択ボタン
  'ログファイル　選択処理
  '---------------------------------
  Private Sub readFileButton(ByVal fileNum As Integer)
    'ダイアログを表示するメッセージ
    Dim message As String = rm.getString("MLOG_MESSAGE1")
    'ダイアログに表示するフィルター文字列
    Dim condition As String = rm.getString("E_CHB_LOG") & "(*" & ".clg" & ")|*" & ".clg"

    ' Any exception from the dialog or from LoadLog, such as a file that cannot be opened or a
    ' time string that cannot be parsed, is shown in a message box instead of leaving the handler.
    Try
      With OpenFileDialog
        '初期表示するファイル名（フルパス指定）
        .FileName = ""
        'タイトルの設定
        .Title = message
        '表示するファイルの種類の設定
        .Filter = condition
      End With

      ' Cancelling leaves the previously loaded file, its flag and its text boxes as they were.
      If OpenFileDialog.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
        Return
      End If
      'ログファイル 読込処理に渡す
      Dim filePath As String = OpenFileDialog.FileName

      'ログファイル 読込処理
      LoadLog(filePath, fileNum)

    Catch oException As Exception
      'エラーが発生した時はエラーの内容を表示する
      MessageBox.Show(oException.Message, "ERROR")
    End Try
  End Sub

  '-----------------------------------------
  ' ログファイル 読込処理
  ' 　ログファイル チェック処理+ログ情報更新処理
  '-----------------------------------------
  Private Sub LoadLog(ByVal filePath As String, ByVal fileNum As Integer)
    ' The path is shown before any check, so a rejected file still appears in its box while its
    ' readOK flag is cleared below.
    If fileNum = 1 Then
      LogTextBox1.Text = filePath
    Else
      LogTextBox2.Text = filePath
    End If

    ' ファイルを読んでバッファに格納する
    Dim fst = New IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
    ' CInt raises an overflow for files of 2 GB or more.
    Dim fileSize As Long = CInt(fst.Length)   ' ファイルサイズ取得（バイト単位）
    ' VB array bounds are inclusive, so the buffer holds fileSize + 1 bytes and its last byte
    ' stays zero; the merge click builds its buffers the same way and treats Length - 1 as the
    ' file size.
    Dim allByte(fileSize) As Byte ' ファイルサイズ分のバッファを確保
    fst.Read(allByte, 0, fileSize)  ' ファイルの内容をすべてバッファに読み込む
    fst.Close()

    Dim logCheck As Boolean = True


    ' A file smaller than the 512-byte header cannot hold the fields read at offsets up to 143 or
    ' the item descriptors from 160.
    If fileSize < 512 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL1") & fileNum & rm.getString("MLOG_EMESSAGE2")), "ERROR", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      logCheck = False

      'ファイルサイズ整合性チェック
    Else
      Dim checkFileSize As Long
      Dim checkNowPosition As Long
      Dim nowPosition As Long = 0

      ' The first Int32 stores the file's own length and must equal the real size; the next Int32
      ' is the offset where records begin, used in the length formula below.
      checkFileSize = BitConverter.ToInt32(allByte, nowPosition)
      nowPosition += 4

      checkNowPosition = BitConverter.ToInt32(allByte, nowPosition)
      nowPosition += 4

      ' E.g. a stored length of 652 read from a 640-byte file fails here before the record fields
      ' are looked at.
      If fileSize <> checkFileSize Then
        MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL1") & fileNum & rm.getString("MLOG_EMESSAGE2")), "ERROR", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        logCheck = False
      Else
        Dim logItemNum As Long
        Dim logTotalCount As Long


        'ログ項目数
        logItemNum = BitConverter.ToInt16(allByte, 130)

        'ログ件数
        logTotalCount = BitConverter.ToInt32(allByte, 132)

        ' Each record is 8 bytes plus 2 per item, so the start offset plus count times record size
        ' must equal the file size; e.g. offset 512, 3 items and 10 records give 512 + 10 * 14 =
        ' 652 bytes.
        If fileSize <> checkNowPosition + (logTotalCount * (8 + (2 * logItemNum))) Then
          MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL1") & fileNum & " " & rm.getString("MLOG_EMESSAGE2")), "ERROR", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
          logCheck = False
        End If
      End If
    End If

    'ログファイル チェック結果がOKの場合
    If logCheck = True Then
      ' Only a file that passes every check gets its flag set and its header shown; on failure its
      ' text boxes keep whatever an earlier load put there.
      If fileNum = 1 Then
        readOK1 = True
      Else
        readOK2 = True
      End If
      'ログ情報更新処理
      Call updateLogInfo(allByte, fileNum)
    Else
      If fileNum = 1 Then
        readOK1 = False
      Else
        readOK2 = False
      End If
    End If

    ' With both files accepted, the times are parsed back from the text updateLogInfo wrote, so a
    ' date format that DateTime.Parse cannot read makes this throw.
    If LogTextBox1.Text <> "" AndAlso LogTextBox2.Text <> "" AndAlso readOK1 = True AndAlso readOK2 = True Then
      Dim kikan1 As New kikan
      Dim kikan2 As New kikan

      kikan1.startDate = DateTime.Parse(startTimeTxt1.Text)
      kikan1.endDate = DateTime.Parse(endTimeTxt1.Text)
      kikan2.startDate = DateTime.Parse(startTimeTxt2.Text)
      kikan2.endDate = DateTime.Parse(endTimeTxt2.Text)

      ' Testing each period for either end of the other catches partial overlap and containment
      ' alike; e.g. 10:00-12:00 against 11:00-13:00 is caught because the first period contains
      ' 11:00.
      If kikan1.isConnote(kikan2.startDate) OrElse kikan1.isConnote(kikan2.endDate) OrElse kikan2.isConnote(kikan1.startDate) OrElse kikan2.isConnote(kikan1.endDate) Then
        overlapSetGroup.Enabled = True
        MessageLabel.Text = rm.getString("MLOG_EMESSAGE1")
      Else
        ' Without overlap the warning is cleared and the overlap choice stays disabled, so the
        ' merge click concatenates the two files.
        MessageLabel.Text = ""
        overlapSetGroup.Enabled = False
      End If

      ' Merging is allowed whether or not the periods overlap; overlap only changes how the merge
      ' click combines the records.
      mergeExcuteButton.Enabled = True
    Else
      ' Rejecting either file disables merging, even when the other file is still loaded.
      mergeExcuteButton.Enabled = False
    End If

  End Sub

  '--------------------------
  'ログファイル 情報更新処理
  '--------------------------
  Private Sub updateLogInfo(ByVal buf() As Byte, ByVal fileNum As Integer)

    '各ログの情報区分別
    Dim type As TextBox
    Dim productNum As TextBox
    Dim itemNum As TextBox
    Dim totalLog As TextBox
    Dim startTime As TextBox
    Dim endTime As TextBox

    ' Set once a product code table entry accepts the code; otherwise the raw code is shown in
    ' decimal.
    Dim getRegistryCheck As Boolean = False
    Dim logProductNum As Long
    Dim logYear As Long
    Dim logMonth As Long
    Dim logItemNum As Long
    Dim logTotalCount As Long
    ' Record times are stored as seconds counted from this date, so 86400 means 2007-01-02
    ' 00:00:00.
    Dim startDate As DateTime = DateSerial(2007, 1, 1)
    Dim startLogTotalTime As Long
    Dim endLogTotalTime As Long

    Dim blank As String = "---"

    ' Collects the sixteen descriptor text boxes of the chosen file so the loop at the end can
    ' fill them by index.
    Dim logDatas As New List(Of TextBox)

    '選択されたファイルでどっちを使うか選ぶ
    If fileNum = 1 Then
      type = typeTxt1
      productNum = NumberTxt1
      itemNum = itemNumTxt1
      totalLog = totalLogTxt1
      startTime = startTimeTxt1
      endTime = endTimeTxt1

      logDatas.Add(LogData1Text1)
      logDatas.Add(LogData2Text1)
      logDatas.Add(LogData3Text1)
      logDatas.Add(LogData4Text1)
      logDatas.Add(LogData5Text1)
      logDatas.Add(LogData6Text1)
      logDatas.Add(LogData7Text1)
      logDatas.Add(LogData8Text1)
      logDatas.Add(LogData9Text1)
      logDatas.Add(LogData10Text1)
      logDatas.Add(LogData11Text1)
      logDatas.Add(LogData12Text1)
      logDatas.Add(LogData13Text1)
      logDatas.Add(LogData14Text1)
      logDatas.Add(LogData15Text1)
      logDatas.Add(LogData16Text1)

    Else
      type = typeTxt2
      productNum = NumberTxt2
      itemNum = itemNumTxt2
      totalLog = totalLogTxt2
      startTime = startTimeTxt2
      endTime = endTimeTxt2

      logDatas.Add(LogData1Text2)
      logDatas.Add(LogData2Text2)
      logDatas.Add(LogData3Text2)
      logDatas.Add(LogData4Text2)
      logDatas.Add(LogData5Text2)
      logDatas.Add(LogData6Text2)
      logDatas.Add(LogData7Text2)
      logDatas.Add(LogData8Text2)
      logDatas.Add(LogData9Text2)
      logDatas.Add(LogData10Text2)
      logDatas.Add(LogData11Text2)
      logDatas.Add(LogData12Text2)
      logDatas.Add(LogData13Text2)
      logDatas.Add(LogData14Text2)
      logDatas.Add(LogData15Text2)
      logDatas.Add(LogData16Text2)

    End If

    Dim cnt As Integer
    ' Header fields sit at fixed offsets: product code at 32, year at 36, month at 40, item count
    ' at 130, record count at 132, first and last record times at 136 and 140, and one 8-byte
    ' descriptor per item from 160.
    Dim nowPosition As Long = 32


    '装置型式
    logProductNum = BitConverter.ToInt32(buf, nowPosition)
    nowPosition += 4

    ' A top byte of 5 means the type name is stored as 16 characters in header bytes 16 to 31, and
    ' those are shown as they are instead of looking the code up.
    If (logProductNum And &HFF000000) = &H5000000 Then
      type.Text = ""
      For cnt = 0 To 15
        type.Text &= Chr(buf(16 + cnt))
      Next
    Else
      If g_cInitData.p_ProductCodeInfo IsNot Nothing Then
        ' The code is split into everything above the low byte, as a hex literal string, and the
        ' low byte; e.g. &H00012A03 gives "&H12A" and 3.
        Dim intFirstByte As String = "&H" & Hex(logProductNum \ 2 ^ 8)
        Dim intSecoundByte As UInt32 = CULng(logProductNum And 255)
        Dim chkOK As Boolean
        Dim userNumArr() As String

        ' Entries are tried in order, and the first whose lngType equals the upper part and whose
        ' userNum rule accepts the low byte wins: "N以外" accepts any byte except N, "N～M" accepts N
        ' through M inclusive, and a plain number must match exactly.
        For cnt = 0 To g_cInitData.p_ProductCodeInfo.Length - 1
          If CULng(intFirstByte) = CULng("&H" & g_cInitData.p_ProductCodeInfo(cnt).lngType) Then
            chkOK = False
            If System.Text.RegularExpressions.Regex.IsMatch(g_cInitData.p_ProductCodeInfo(cnt).userNum, "\d+以外") Then
              If intSecoundByte <> CDbl(Replace(g_cInitData.p_ProductCodeInfo(cnt).userNum, "以外", "")) Then
                chkOK = True
              End If
            ElseIf System.Text.RegularExpressions.Regex.IsMatch(g_cInitData.p_ProductCodeInfo(cnt).userNum, "\d+～\d+") Then
              userNumArr = g_cInitData.p_ProductCodeInfo(cnt).userNum.ToString.Split("～")
              If CUInt(userNumArr(0)) <= intSecoundByte AndAlso CUInt(userNumArr(1)) >= intSecoundByte Then
                chkOK = True
              End If
            ElseIf IsNumeric(g_cInitData.p_ProductCodeInfo(cnt).userNum) Then
              If intSecoundByte = CUInt(g_cInitData.p_ProductCodeInfo(cnt).userNum) Then
                chkOK = True
              End If
            End If

            ' A zero top byte adds J to the table's type name; e.g. &H00012A03 with an entry "12A"
            ' whose userNum is "1～5" shows strType followed by J.
            If chkOK Then
              'JIS
              If (logProductNum And &HFF000000) = 0 Then
                type.Text = g_cInitData.p_ProductCodeInfo(cnt).strType & "J"
              Else
                type.Text = g_cInitData.p_ProductCodeInfo(cnt).strType
              End If
              getRegistryCheck = True
              Exit For
            End If
          End If
        Next
      End If

      ' With no table, or with no entry accepting the code, the plain decimal value is shown.
      If Not getRegistryCheck Then
        type.Text = logProductNum.ToString
      End If
    End If

    '製造年月
    logYear = BitConverter.ToInt32(buf, nowPosition)
    nowPosition += 4
    logMonth = BitConverter.ToInt32(buf, nowPosition)
    ' Steps past the month and the following 4-byte field to offset 48; the fields after this are
    ' read at fixed offsets, not from this position.
    nowPosition += (4 + 4)                                            '基準内部時計4バイト余分に進める

    ' The year padded to 4 digits is followed by the month padded to 6, so 2015 and 12 give
    ' 2015000012.
    productNum.Text = logYear.ToString("0000") + logMonth.ToString("000000")

    '項目数
    logItemNum = BitConverter.ToInt16(buf, 130)
    itemNum.Text = CStr(logItemNum)

    'ログ件数
    logTotalCount = BitConverter.ToInt32(buf, 132)
    totalLog.Text = CStr(logTotalCount)

    '先頭レコード時間
    startLogTotalTime = BitConverter.ToInt32(buf, 136)

    '終端レコード時間
    endLogTotalTime = BitConverter.ToInt32(buf, 140)

    ' LoadLog later parses these strings back for the overlap test, so the format built from
    ' DateFormatString must come back through DateTime.Parse.
    startTime.Text = DateAdd(DateInterval.Second, startLogTotalTime, startDate).ToString(g_cInitData.DateFormatString + " HH:mm:ss")
    endTime.Text = DateAdd(DateInterval.Second, endLogTotalTime, startDate).ToString(g_cInitData.DateFormatString + " HH:mm:ss")

    'ログデータ項目-----------------
    nowPosition = 160

    ' All sixteen slots are visited. Slots at or past the item count show "---", and the position
    ' advances 8 bytes per slot either way.
    For cnt = 0 To logDatas.Count - 1

      If cnt >= logItemNum Then
        logDatas(cnt).Text = blank
      Else

        ' Descriptor bytes 0 to 3 pick the column's resource name, and wherever byte 2 is tested
        ' for 2, a 0 is accepted too. A combination not listed here leaves the text box with its
        ' previous text.
        If buf(nowPosition) = 1 Then
          If buf(nowPosition + 1) = 1 Then
            If buf(nowPosition + 2) = 2 OrElse buf(nowPosition + 2) = 0 Then
              If buf(nowPosition + 3) = 0 Then
                logDatas(cnt).Text = rm.getString("COL5")
              End If
            ElseIf buf(nowPosition + 2) = 8 Then
              If buf(nowPosition + 3) = 0 Then
                logDatas(cnt).Text = rm.getString("COL9")
              End If
            ElseIf buf(nowPosition + 2) = 9 AndAlso buf(nowPosition + 3) = 0 Then
              logDatas(cnt).Text = rm.getString("COL28")
            End If
          ElseIf buf(nowPosition + 1) = 2 Then
            If buf(nowPosition + 2) = 2 OrElse buf(nowPosition + 2) = 0 Then
              If buf(nowPosition + 3) = 0 Then
                logDatas(cnt).Text = rm.getString("COL6")
              ElseIf buf(nowPosition + 3) = 1 Then
                logDatas(cnt).Text = rm.getString("COL15")
              ElseIf buf(nowPosition + 3) = 2 Then
                logDatas(cnt).Text = rm.getString("COL16")
              ElseIf buf(nowPosition + 3) = 3 Then
                logDatas(cnt).Text = rm.getString("COL17")
              ElseIf buf(nowPosition + 3) = 4 Then
                logDatas(cnt).Text = rm.getString("COL18")
              End If
            ElseIf buf(nowPosition + 2) = 8 Then
              If buf(nowPosition + 3) = 0 Then
                logDatas(cnt).Text = rm.getString("COL10")
              ElseIf buf(nowPosition + 3) = 1 Then
                logDatas(cnt).Text = rm.getString("COL11")
              ElseIf buf(nowPosition + 3) = 2 Then
                logDatas(cnt).Text = rm.getString("COL12")
              ElseIf buf(nowPosition + 3) = 3 Then
                logDatas(cnt).Text = rm.getString("COL13")
              ElseIf buf(nowPosition + 3) = 4 Then
                logDatas(cnt).Text = rm.getString("COL14")
              ElseIf buf(nowPosition + 3) = 5 Then
                logDatas(cnt).Text = rm.getString("COL10_5")
              End If
            ElseIf buf(nowPosition + 2) = 9 Then
              If buf(nowPosition + 3) = 0 Then
                logDatas(cnt).Text = rm.getString("COL29")
              End If
            ElseIf buf(nowPosition + 2) = 11 Then
              logDatas(cnt).Text = rm.getString("COL27")
            End If
          End If
        ElseIf buf(nowPosition) = 2 Then
          If buf(nowPosition + 1) = 1 Then
            If (buf(nowPosition + 2) = 2 OrElse buf(nowPosition + 2) = 0) AndAlso buf(nowPosition + 3) = 0 Then
              logDatas(cnt).Text = rm.getString("COL7")
            End If
          ElseIf buf(nowPosition + 1) = 2 Then
            If buf(nowPosition + 2) = 2 OrElse buf(nowPosition + 2) = 0 Then
              If buf(nowPosition + 3) = 0 Then
                logDatas(cnt).Text = rm.getString("COL8")
              ElseIf buf(nowPosition + 3) = 1 Then
                logDatas(cnt).Text = rm.getString("COL23")
              ElseIf buf(nowPosition + 3) = 2 Then
                logDatas(cnt).Text = rm.getString("COL24")
              ElseIf buf(nowPosition + 3) = 3 Then
                logDatas(cnt).Text = rm.getString("COL25")
              ElseIf buf(nowPosition + 3) = 4 Then
                logDatas(cnt).Text = rm.getString("COL26")
              End If
            End If
          End If

        ElseIf buf(nowPosition) = 3 Then
          If buf(nowPosition + 1) = 1 Then
            If (buf(nowPosition + 2) = 2 OrElse buf(nowPosition + 2) = 0) AndAlso buf(nowPosition + 3) = 0 Then
              logDatas(cnt).Text = rm.getString("COL19")
            End If
          ElseIf buf(nowPosition + 1) = 2 Then   '区分                　（区最下位）
            If buf(nowPosition + 2) = 2 OrElse buf(nowPosition + 2) = 0 Then '種別　　　　　（区中位）
              If buf(nowPosition + 3) = 0 Then    '項目NO              （区最上位）
                logDatas(cnt).Text = rm.getString("COL20")
              End If
            End If
          End If
        End If

      End If
      nowPosition += 8
    Next
    '-----------------------------
  End Sub


  '-------------------------
  ' ログファイル結合実行
  '-------------------------
  Private Sub mergeExcuteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mergeExcuteButton.Click
    ' Any exception while reading, merging or writing hides the progress form and is shown in a
    ' message box, and nothing after the failing step runs.
    Try

      ' Both files are reread from the paths in the text boxes, so mergeCheck and the merge work
      ' on their contents as they are now, not as loaded.
      If Not System.IO.File.Exists(LogTextBox1.Text) OrElse _
         Not System.IO.File.Exists(LogTextBox2.Text) Then
        MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_EMESSAGE3")), "ERROR", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Exit Sub
      End If

      Dim buf1() As Byte

      ' ファイル１を読んでバッファに格納する
      Dim fst1 As New IO.FileStream(LogTextBox1.Text, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
      Dim fileSize As Long = CInt(fst1.Length)   ' ファイルサイズ取得（バイト単位）
      ' Allocated the same way as in LoadLog, so buf1.Length is the file size plus one, and every
      ' size computed below allows for that extra zero byte.
      ReDim buf1(fileSize)                           ' ファイルサイズ分のバッファを確保
      fst1.Read(buf1, 0, fileSize)                  ' ファイルの内容をすべてバッファに読み込む
      fst1.Close()

      Dim buf2() As Byte

      ' ファイル２を読んでバッファに格納する
      Dim fst2 As New IO.FileStream(LogTextBox2.Text, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
      fileSize = CInt(fst2.Length)   ' ファイルサイズ取得（バイト単位）
      ReDim buf2(fileSize)                           ' ファイルサイズ分のバッファを確保
      fst2.Read(buf2, 0, fileSize)                  ' ファイルの内容をすべてバッファに読み込む
      fst2.Close()

      ' mergeCheck has already shown the reason when it returns False.
      If Not mergeCheck(buf1, buf2) Then
        Return
      End If

      Dim startDate As DateTime = DateSerial(2007, 1, 1)

      '保存ファイル名の設定--------
      Dim filePath As String
      ' The default name comes from the earlier of the two first-record times; e.g. 0 seconds
      ' gives 20070101000000_comb. On a tie, file 2's time is used.
      If (DateAdd(DateInterval.Second, BitConverter.ToInt32(buf1, 136), startDate) < DateAdd(DateInterval.Second, BitConverter.ToInt32(buf2, 136), startDate)) Then
        filePath = DateAdd(DateInterval.Second, BitConverter.ToInt32(buf1, 136), startDate).ToString("yyyyMMddHHmmss") & "_comb"
      Else
        filePath = DateAdd(DateInterval.Second, BitConverter.ToInt32(buf2, 136), startDate).ToString("yyyyMMddHHmmss") & "_comb"
      End If

      '保存先のファイル名
      With SaveFileDialog

        .Title = rm.getString("SAVEFILE")
        .AddExtension = True
        'デフォルトの拡張子の設定
        .DefaultExt = ".clg"
        'デフォルトのファイル名を設定
        .FileName = IO.Path.GetFileNameWithoutExtension(filePath.Trim)
        '表示するファイルの種類の設定
        .FilterIndex = 1
        .Filter = rm.getString("PGFILE_X") & "(*" & ".clg" & ")|*" & ".clg"

        .CheckFileExists = False
        .CreatePrompt = False
        'すでに存在するファイル名を指定したときに上書きの確認が表示されるようにする
        .OverwritePrompt = True

      End With

      'ダイアログを表示する。
      If SaveFileDialog.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
        Exit Sub
      End If

      'OKをクリックされた時の処理------
      filePath = SaveFileDialog.FileName.Trim

      ' Form2 serves as the progress window. DoEvents lets it paint before the blocking merge
      ' starts, and createDataOverlap moves its bar.
      Form2.ProgressBar1.Value = 0
      Form2.ProgressBar1.Visible = True

      Form2.Show()
      Form2.Label1.Text = rm.getString("M_MERGE") & vbNewLine & rm.getString("M_STOP")
      Form2.ProgressBar1.Maximum = 100
      Application.DoEvents()


      '総ログ件数（結合されたものが入る）
      Dim totalLog As Long = 0
      ' Record counts and first and last times are read from the same header offsets that
      ' updateLogInfo uses.
      Dim totalLog1 As Long = BitConverter.ToInt32(buf1, 132)
      Dim totalLog2 As Long = BitConverter.ToInt32(buf2, 132)
      Dim buf_out() As Byte
      ' Filled after the merge: the Int32 size at 0, bytes 4 to 131 and 144 to 510 from file 1,
      ' and the total count and the first and last times at 132, 136 and 140, each taken as the
      ' low 4 bytes of its 8-byte Long. Byte 511 is overwritten by buf_out's spare leading byte.
      Dim buf_fileHead(511) As Byte

      Dim startLogTotalTime1 As Long = BitConverter.ToInt32(buf1, 136)
      Dim endLogTotalTime1 As Long = BitConverter.ToInt32(buf1, 140)
      Dim startLogTotalTime2 As Long = BitConverter.ToInt32(buf2, 136)
      Dim endLogTotalTime2 As Long = BitConverter.ToInt32(buf2, 140)
      Dim startDatetime As Long
      Dim endDatetime As Long

      ' No overlap: the file whose last record is earlier goes first, and both record areas are
      ' appended whole.
      If Not overlapSetGroup.Enabled Then
        ' Length is the two record areas plus one spare leading byte; e.g. files of 652 and 792
        ' bytes give buffers of 653 and 793, an upper bound of 420, and 421 bytes in all: the
        ' spare, 140 bytes from the first file and 280 from the second.
        ReDim buf_out(buf1.Length - 1 + buf2.Length - 1 - 1024)

        If endLogTotalTime1 < endLogTotalTime2 Then
          ' Index 1 leaves byte 0 as the spare, and the second file starts right after the first
          ' file's records, at offset buf1.Length - 512 (141 in the example).
          Buffer.BlockCopy(buf1, 512, buf_out, 1, buf1.Length - 1 - 512)
          Buffer.BlockCopy(buf2, 512, buf_out, buf1.Length - 512, buf2.Length - 1 - 512)

          startDatetime = startLogTotalTime1
          endDatetime = endLogTotalTime2
        Else
          Buffer.BlockCopy(buf2, 512, buf_out, 1, buf2.Length - 1 - 512)
          Buffer.BlockCopy(buf1, 512, buf_out, buf2.Length - 512, buf1.Length - 1 - 512)

          startDatetime = startLogTotalTime2
          endDatetime = endLogTotalTime1
        End If

        ' Because both record areas are copied whole, the counts simply add.
        totalLog = totalLog1 + totalLog2
      Else
        ' The overlap window runs from the later file's first record to the earlier-ending file's
        ' last record, the span in which both files have data. Each end is formatted with the
        ' display format and converted back to DateTime on assignment.
        Dim overlapKikan As New kikan

        If endLogTotalTime1 < endLogTotalTime2 Then
          overlapKikan.startDate = DateAdd(DateInterval.Second, startLogTotalTime2, startDate).ToString(g_cInitData.DateFormatString + " HH:mm:ss")
          overlapKikan.endDate = DateAdd(DateInterval.Second, endLogTotalTime1, startDate).ToString(g_cInitData.DateFormatString + " HH:mm:ss")

          ' The merged span runs from the earlier file's first record to the later file's last,
          ' the same as without overlap.
          startDatetime = startLogTotalTime1
          endDatetime = endLogTotalTime2
        Else
          overlapKikan.startDate = DateAdd(DateInterval.Second, startLogTotalTime1, startDate).ToString(g_cInitData.DateFormatString + " HH:mm:ss")
          overlapKikan.endDate = DateAdd(DateInterval.Second, endLogTotalTime2, startDate).ToString(g_cInitData.DateFormatString + " HH:mm:ss")

          startDatetime = startLogTotalTime2
          endDatetime = endLogTotalTime1
        End If

        ' Starts as a single zero byte that becomes the spare leading byte; createDataOverlap
        ' grows or replaces it.
        ReDim buf_out(0)
        ' The earlier-ending file is always passed first, and the radio naming that file decides
        ' overlapFirst.
        If endLogTotalTime1 < endLogTotalTime2 Then
          createDataOverlap(buf_out, buf1, buf2, totalLog, totalLog1, totalLog2, overlapKikan, overlapRadio1.Checked)
        Else
          createDataOverlap(buf_out, buf2, buf1, totalLog, totalLog2, totalLog1, overlapKikan, overlapRadio2.Checked)
        End If

      End If

      'ファイルヘッダ
      ' ファイルサイズ(512+509バイト目まで+CLGBOUNDC4+0(3バイト)+1(1バイト))
      Buffer.BlockCopy(BitConverter.GetBytes(512 + buf_out.Length - 1), 0, buf_fileHead, 0, 4)
      ' CLGHEADC4＋1(3バイト)＋0(1バイト)
      Buffer.BlockCopy(buf1, 4, buf_fileHead, 4, 128)
      ' レコード件数(合計値)
      Buffer.BlockCopy(BitConverter.GetBytes(totalLog), 0, buf_fileHead, 132, 4)
      ' 結合された項目の開始
      Buffer.BlockCopy(BitConverter.GetBytes(startDatetime), 0, buf_fileHead, 136, 4)
      ' 最後の項目の終端
      Buffer.BlockCopy(BitConverter.GetBytes(endDatetime), 0, buf_fileHead, 140, 4)
      ' 全長(8)からバイト数(8)
      Buffer.BlockCopy(buf1, 144, buf_fileHead, 144, 368)


      ' Length is 511 header bytes plus buf_out, whose spare byte lands at index 511, so the
      ' records start at 512; e.g. 511 + 421 = 932, the size written at offset 0 (512 + 420).
      Dim buf_fileOut(buf_fileHead.Length - 1 + buf_out.Length - 1) As Byte

      Buffer.BlockCopy(buf_fileHead, 0, buf_fileOut, 0, buf_fileHead.Length - 1)
      Buffer.BlockCopy(buf_out, 0, buf_fileOut, buf_fileHead.Length - 1, buf_out.Length)

      'ファイルの書き込み
      Dim aout As New IO.FileStream(filePath, IO.FileMode.Create, IO.FileAccess.Write)
      ' FileMode.Create replaces an existing file; the save dialog has already asked before
      ' overwriting.
      aout.Write(buf_fileOut, 0, buf_fileOut.Length)
      aout.Close()

      Form2.Hide()
      MessageBox.Show(rm.getString("M_MESSAGE"), rm.getString("M_MESSAGE"), MessageBoxButtons.OK, MessageBoxIcon.Information)

    Catch oException As Exception
      'エラーが発生した時はエラーの内容を表示する
      Form2.Hide()
      MessageBox.Show(oException.Message, "ERROR")
    End Try
  End Sub

  ''' <summary>
  ''' Builds the merged record area into resBuf, with one spare leading byte, from the
  ''' earlier-ending file sorceBuf1 and the later file sorceBuf2, adding each record kept to
  ''' totalLogCount. With overlapFirst True, sorceBuf1's records from the first one inside the
  ''' window onward are dropped and all of sorceBuf2 is appended; otherwise all of sorceBuf1 is kept
  ''' and sorceBuf2's records inside the window are skipped.
  ''' </summary>
  Private Sub createDataOverlap(ByRef resBuf() As Byte, ByVal sorceBuf1() As Byte, ByVal sorceBuf2() As Byte, ByRef totalLogCount As Long, ByVal logCount1 As Long, ByVal logCount2 As Long, ByVal overlapKikan As kikan, ByVal overlapFirst As Boolean)
    Dim position As Long
    Dim count As Long
    Dim datetime As Long
    Dim datesize As Long
    Dim logItemNum As Long
    Dim startDate As DateTime

    Try
      startDate = DateSerial(2007, 1, 1)

      logItemNum = BitConverter.ToInt16(sorceBuf1, 130)
      ' Record size from file 1's item count; e.g. 3 items give 14 bytes. mergeCheck has already
      ' required both files to use the same count.
      datesize += (8 + logItemNum * 2)

      ' The window's ends become seconds since 2007-01-01, so they compare directly with the Int32
      ' time held in the first 4 bytes of each record.
      Dim checkStartTime As Long = DateDiff(DateInterval.Second, DateSerial(2007, 1, 1), overlapKikan.startDate)
      Dim checkEndTime As Long = DateDiff(DateInterval.Second, DateSerial(2007, 1, 1), overlapKikan.endDate)

      Dim pointWork As Long
      Dim pointCnt As Long
      If overlapFirst Then
        position = 512
        pointWork = 0
        pointCnt = 1

        'ファイル前半の範囲編集が指定された場合
        '２分探索で開始時間前までのデータの開始ポイントを見つける
        While pointWork < logCount1 - 1
          ' Each step moves halfway from the current index toward logCount1 and never moves back.
          ' pointCnt keeps the last sampled index whose time is at or before the window start.
          ' With 100 records the samples are 50, 75, 88 (87.5 rounds to even) and so on, until a
          ' sampled record falls after the start or the last record is sampled.
          pointWork = pointWork + (logCount1 - pointWork) / 2
          ' Reads the time of record pointWork, counted from 0 after the header.
          datetime = BitConverter.ToInt32(sorceBuf1, position + (datesize * pointWork))

          If checkStartTime < datetime Then
            Exit While
          Else
            pointCnt = pointWork
          End If
        End While

        ' A sample at or before the window start lets the records before it be copied in one
        ' block; e.g. 100 records of 14 bytes with pointCnt 50 give 1913 - 700 - 512 = 701 bytes,
        ' the spare plus 50 records. With pointCnt still 1 nothing is copied, and the scan below
        ' starts at record 0.
        If pointCnt <> 1 Then
          resBuf = New Byte(sorceBuf1.Length - 1 - ((logCount1 - pointCnt) * datesize) - 512) {}
          Buffer.BlockCopy(sorceBuf1, 512, resBuf, 1, sorceBuf1.Length - 1 - ((logCount1 - pointCnt) * datesize) - 512)
          totalLogCount += pointCnt
          position += (datesize * pointCnt)
          ' The bar moves to 25 only when the block copy ran.
          Form2.ProgressBar1.Value = 25
        End If

        ' Earlier records are appended one at a time until the first record whose time lies inside
        ' the window; that record and all after it in sorceBuf1 are dropped.
        For count = pointCnt To logCount1

          datetime = BitConverter.ToInt32(sorceBuf1, position)

          If checkStartTime <= datetime AndAlso datetime <= checkEndTime Then
            Exit For
          Else
            ' Each append grows the buffer by one record and writes into its last datesize bytes.
            ReDim Preserve resBuf(resBuf.Length - 1 + datesize)
            Buffer.BlockCopy(sorceBuf1, position, resBuf, resBuf.Length - datesize, datesize)
            totalLogCount += 1
            position += datesize
          End If
        Next
      Else
        ' All of sorceBuf1's records after the spare byte. Length - 512 is the record bytes plus
        ' one, since Length is the file size plus one.
        ReDim resBuf(sorceBuf1.Length - 1 - 512)
        Buffer.BlockCopy(sorceBuf1, 512, resBuf, 1, sorceBuf1.Length - 1 - 512)
        totalLogCount += logCount1
      End If

      Form2.ProgressBar1.Value = 50

      If Not overlapFirst Then
        position = 512
        Form2.ProgressBar1.Value = 75

        'file2のデータ参照開始
        For count = 1 To logCount2
          ' Records of sorceBuf2 inside the window are stepped over. At the first record after the
          ' window, the rest of the file is appended in one block and counted as logCount2 - count
          ' + 1 records.
          datetime = BitConverter.ToInt32(sorceBuf2, position)

          If checkStartTime <= datetime AndAlso datetime <= checkEndTime Then
            position += datesize
          ElseIf checkEndTime < datetime Then
            ' Length - 1 is the file size, so this is the number of bytes from position to the end
            ' of the file.
            ReDim Preserve resBuf(resBuf.Length - 1 + sorceBuf2.Length - 1 - position)
            Buffer.BlockCopy(sorceBuf2, position, resBuf, resBuf.Length - (sorceBuf2.Length - 1 - position), sorceBuf2.Length - 1 - position)
            totalLogCount += logCount2 - count + 1
            Exit For
          End If

        Next

      Else
        ' The whole record area of sorceBuf2 goes after what was kept from sorceBuf1.
        ReDim Preserve resBuf(resBuf.Length - 1 + sorceBuf2.Length - 1 - 512)
        Buffer.BlockCopy(sorceBuf2, 512, resBuf, resBuf.Length - (sorceBuf2.Length - 1 - 512), sorceBuf2.Length - 1 - 512)
        totalLogCount += logCount2
      End If
      Form2.ProgressBar1.Value = 100

    Catch oException As Exception
      'エラーは呼び出し元が表示し、結合ファイルは書き込まない
      Throw
    End Try

  End Sub

  'ファイルのレジストリ番号以外のヘッダ部分にてチェックする
  Private Function mergeCheck(ByVal buf1() As Byte, ByVal buf2() As Byte) As Boolean
    ' Returns True only when every check passes; each failure shows its own message and returns
    ' False. The checks run in order: the Int32 at 4, the Int16 at 8, product code, year and
    ' month, nonzero record counts, item counts, and each 8-byte item descriptor.
    Dim result As Boolean = False
    Dim fileSize1 As Long
    Dim fileSize2 As Long
    Dim itemSize1 As Long
    Dim itemSize2 As Long
    Dim productCode1 As Long
    Dim productCode2 As Long
    Dim cnt As Integer
    Dim logCount1 As Long
    Dim logCount2 As Long
    Dim nowPosition As Long
    Dim itemCount1 As Long
    Dim itemCount2 As Long

    'ファイルサイズ比較
    fileSize1 = BitConverter.ToInt32(buf1, 4)
    ' Offset 4 holds the record start offset that LoadLog used in its length check, so both files
    ' must begin their records at the same place.
    fileSize2 = BitConverter.ToInt32(buf2, 4)
    If Not fileSize1 = fileSize2 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_EMESSAGE4") & rm.getString("MLOG_EMESSAGE5_E")), "ERROR", _
                         MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Return result
    End If

    '--ログ項目数 比較
    itemSize1 = BitConverter.ToInt16(buf1, 8)
    itemSize2 = BitConverter.ToInt16(buf2, 8)
    If Not itemSize1 = itemSize2 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_EMESSAGE9") & rm.getString("MLOG_EMESSAGE5_E")), "ERROR", _
                         MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Return result
    End If

    '--装置型式 比較
    productCode1 = (BitConverter.ToInt32(buf1, 32))
    ' The raw Int32 is compared, so the codes must be equal even where updateLogInfo's lookup
    ' would show the same type name.
    productCode2 = (BitConverter.ToInt32(buf2, 32))
    If Not productCode1 = productCode2 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("PROCODE") & rm.getString("MLOG_EMESSAGE5_E")), _
                      "ERROR", MessageBoxButtons.OK, _
                      MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Return result
    End If

    '--製造年月 比較
    Dim DateTimeOfYear1 = BitConverter.ToInt32(buf1, 32 + 4)    '製造年
    Dim DateTimeOfMonth1 = BitConverter.ToInt32(buf1, 32 + 8)   '製造月
    Dim DateTimeOfYear2 = BitConverter.ToInt32(buf2, 32 + 4)    '製造年
    Dim DateTimeOfMonth2 = BitConverter.ToInt32(buf2, 32 + 8)   '製造月
    If Not (DateTimeOfYear1 = DateTimeOfYear2 AndAlso DateTimeOfMonth1 = DateTimeOfMonth2) Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("CHB_NAME") & rm.getString("MLOG_EMESSAGE5_E")), _
                      "ERROR", MessageBoxButtons.OK, _
                      MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Return result
    End If


    'ログ件数チェック
    logCount1 = BitConverter.ToInt32(buf1, 132)
    logCount2 = BitConverter.ToInt32(buf2, 132)

    If logCount1 = 0 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL1") & "1" & rm.getString("MLOG_EMESSAGE6_E")), _
                      "ERROR", MessageBoxButtons.OK, _
                      MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      ' Exit Function returns the function's default value, False.
      Exit Function
    ElseIf logCount2 = 0 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL1") & "2" & rm.getString("MLOG_EMESSAGE6_E")), _
                      "ERROR", MessageBoxButtons.OK, _
                      MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Exit Function
    End If

    'ログ項目数チェック
    itemCount1 = BitConverter.ToInt16(buf1, 130)
    ' The item count at 130 sets the record size in createDataOverlap, so the two files must agree
    ' on it.
    itemCount2 = BitConverter.ToInt16(buf2, 130)

    If itemCount1 <> itemCount2 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL3_A") & rm.getString("MLOG_EMESSAGE5_E")), _
                      "ERROR", MessageBoxButtons.OK, _
                      MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Exit Function
    End If

    'ログデータ項目-----------------
    '比較
    Dim logData1 As Long
    Dim logData2 As Long
    nowPosition = 160

    ' Descriptors are compared as whole 8-byte values; only on a mismatch are bytes 0 to 6
    ' compared one at a time to name the differing fields.
    For cnt = 1 To itemCount1
      logData1 = BitConverter.ToInt64(buf1, nowPosition)
      logData2 = BitConverter.ToInt64(buf2, nowPosition)

      If logData1 <> logData2 Then
        Dim errorItem As String = ""
        If buf1(nowPosition) <> buf2(nowPosition) Then
          errorItem &= rm.getString("MLOG_EMESSAGE7_1") & ","
        End If
        If buf1(nowPosition + 1) <> buf2(nowPosition + 1) Then
          errorItem &= rm.getString("MLOG_EMESSAGE7_2") & ","
        End If
        If buf1(nowPosition + 2) <> buf2(nowPosition + 2) Then
          errorItem &= rm.getString("MLOG_EMESSAGE7_3") & ","
        End If
        If buf1(nowPosition + 3) <> buf2(nowPosition + 3) Then
          errorItem &= rm.getString("MLOG_EMESSAGE7_4") & ","
        End If
        If buf1(nowPosition + 4) <> buf2(nowPosition + 4) Then
          errorItem &= rm.getString("MLOG_EMESSAGE7_5") & ","
        End If
        If buf1(nowPosition + 5) <> buf2(nowPosition + 5) Then
          errorItem &= rm.getString("MLOG_EMESSAGE7_6") & ","
        End If
        If buf1(nowPosition + 6) <> buf2(nowPosition + 6) Then
          errorItem &= rm.getString("MLOG_EMESSAGE7_7") & ","
        End If
        MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL4_S") & cnt & rm.getString("MLOG_LABEL4_E") & rm.getString("MLOG_EMESSAGE5_E") _
                         & vbNewLine & errorItem), _
                          "ERROR", MessageBoxButtons.OK, _
                          MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Exit Function
      End If

      nowPosition += 8
    Next
    '------------


    'ログの時間設定の突き合わせ
    Dim editStartTime1 As Long = BitConverter.ToInt32(buf1, 136)
    Dim editEndTime1 As Long = BitConverter.ToInt32(buf1, 140)

    ' A file with a single record must have equal first and last times.
    If logCount1 = 1 AndAlso editStartTime1 <> editEndTime1 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL7") & "1" & rm.getString("MLOG_EMESSAGE8_E")), _
        "ERROR", MessageBoxButtons.OK, _
        MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Exit Function
    End If

    Dim editStartTime2 As Long = BitConverter.ToInt32(buf2, 136)
    Dim editEndTime2 As Long = BitConverter.ToInt32(buf2, 140)

    If logCount2 = 1 AndAlso editStartTime2 <> editEndTime2 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_LABEL7") & "2" & rm.getString("MLOG_EMESSAGE8_E")), _
        "ERROR", MessageBoxButtons.OK, _
        MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Exit Function
    End If

    '一方の期間がもう一方の期間を含む場合
    If editStartTime1 <= editStartTime2 AndAlso editEndTime1 >= editEndTime2 Then
      ' A period that contains the other, identical periods included, is rejected. Passing this
      ' means the two files end at different times and the one that ends first also starts first,
      ' which the merge's ordering by end time relies on.
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_EMESSAGE10_1")), "ERROR", _
        MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Exit Function
    ElseIf editStartTime2 <= editStartTime1 AndAlso editEndTime2 >= editEndTime1 Then
      MessageBox.Show(MsgStrAdjustment(rm.getString("MLOG_EMESSAGE10_2")), "ERROR", _
        MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Exit Function

    End If

    Return True

  End Function

  'ログファイルにファイルドロップした時に発生するイベント
  Private Sub LogTextBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LogTextBox1.DragEnter
    ' Only file drops are accepted; DragDrop then checks the extension.
    If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
      'ファイル名を受け付ける
      e.Effect = DragDropEffects.Copy
    Else
      'ファイル以外は受け付けない
      e.Effect = DragDropEffects.None
    End If
  End Sub

  Private Sub LogTextBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LogTextBox1.DragDrop
    ' Only the first dropped file is used, and only when its extension equals ".clg"; anything
    ' else is ignored without a message.
    Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

    'ログファイルか判定
    If ".clg" = IO.Path.GetExtension(files(0)) Then
      'ログファイル 読込処理
      LoadLog(files(0), 1)
    End If
  End Sub

  Private Sub LogTextBox2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LogTextBox2.DragDrop
    ' Same rule as for the first box, but loads into slot 2.
    Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

    'ログファイルか判定
    If ".clg" = IO.Path.GetExtension(files(0)) Then
      'ログファイル 読込処理
      LoadLog(files(0), 2)
    End If
  End Sub

  Private Sub LogTextBox2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LogTextBox2.DragEnter
    If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
      'ファイル名を受け付ける
      e.Effect = DragDropEffects.Copy
    Else
      'ファイル以外は受け付けない
      e.Effect = DragDropEffects.None
    End If
  End Sub

#End Region

  Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
    ' Closes the form without writing anything; the loaded buffers are not kept.
    Me.Close()
  End Sub
End Class
