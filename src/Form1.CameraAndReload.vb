' Opens camera images and reloads binary log data into the grid and graph tables. getCameraImage
' finds the JPEG in the camera folder whose 14-digit time stamp is closest to a given date-time,
' and the date label's change event uses it through dispCameraImage. GraphData_Load fills g_dTb2
' with the records that fall in a time window, thinned to fit the graph. scroll_Data_Reload and
' seach_Data_Reload refill g_dTb1 with a block of up to 3600 records and set g_currentRecord to
' the absolute index of its first row. DataGridView1_Scroll only records dispIndex and starts
' ReloadTimer, and ReloadTimer_Tick then does the reload and moves the grid's current cell.
Option Explicit On
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Text
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is owned by the form, so it is released only on an explicit dispose, never
        ' from a finalizer call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Returns the full path of the closest image, or an empty string if dateTime splits into fewer
    ''' than 6 parts or no file name matches. The parts are read as year, month, day, hour, minute
    ''' and second, split on spaces, slashes and colons.
    ''' </summary>
    Private Function getCameraImage(ByVal dateTime As String) As String

        Dim rtnFilePath As String = ""
        Dim splitChars = {" ", "/", ":"}
        Dim splitDateTime() As String = dateTime.Split(splitChars, StringSplitOptions.None)
        If 6 <= splitDateTime.Length Then
            Dim nowDateTime As DateTime = New DateTime(CInt(splitDateTime(0)), CInt(splitDateTime(1)), CInt(splitDateTime(2)), CInt(splitDateTime(3)), CInt(splitDateTime(4)), CInt(splitDateTime(5)))
            ' Starts far larger than any real gap, so the first matching file is always taken.
            Dim beforeSpan As New TimeSpan(999999, 0, 0, 0)
            Dim afterSpan As New TimeSpan(0)

            ' Searches every subfolder of CameraDir. The wildcard only fixes the name length, and
            ' the regex below keeps the names made of 14 digits.
            Dim fileList() As String = System.IO.Directory.GetFiles(g_cInitData.CameraDir, "??????????????.jpg", System.IO.SearchOption.AllDirectories)

            For Each filePath As String In fileList
                Dim fileName As String = System.IO.Path.GetFileName(filePath)

                If System.Text.RegularExpressions.Regex.IsMatch(fileName, "\d{14}.jpg", System.Text.RegularExpressions.RegexOptions.ECMAScript) Then

                    ' The name is read as yyyyMMddHHmmss.
                    Dim cameraImageDateTime As DateTime = New DateTime(CInt(fileName.Substring(0, 4)), CInt(fileName.Substring(4, 2)), CInt(fileName.Substring(6, 2)), CInt(fileName.Substring(8, 2)), CInt(fileName.Substring(10, 2)), CInt(fileName.Substring(12, 2)))
                    Dim diffSpan = cameraImageDateTime - nowDateTime
                    ' A negative diffSpan is an image taken before the target, which is compared
                    ' by its size. Because this branch uses >= and the other uses >, an earlier
                    ' and a later image at the same distance resolve to the earlier one. For
                    ' example, with images 10 s before and 10 s after the target, the earlier one
                    ' is returned in either order. An exact match (diffSpan 0) goes to the Else
                    ' branch and wins.
                    If afterSpan > diffSpan Then
                        If beforeSpan >= diffSpan.Negate Then
                            beforeSpan = diffSpan.Negate
                            rtnFilePath = filePath
                        End If
                    Else
                        If beforeSpan > diffSpan Then
                            beforeSpan = diffSpan
                            rtnFilePath = filePath
                        End If
                    End If
                End If
            Next

        End If
        Return rtnFilePath
    End Function

    ''' <summary>
    ''' Only an OK result changes CameraDir and enables the camera button. Cancelling leaves both as
    ''' they were.
    ''' </summary>
    Private Sub TSM_CAMERA_DIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_CAMERA_Dir.Click
        FolderBrowserDialog1.SelectedPath = g_cInitData.CameraDir
        FolderBrowserDialog1.Description = CStr(rm.getString("SELECT_FOLDER"))
        If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            g_cInitData.CameraDir = FolderBrowserDialog1.SelectedPath
            cmd_Camera.Enabled = True
        End If
    End Sub

    'カメラ機能実装関数
    Private Sub lab_DateTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab_DateTime.TextChanged
        ' The image is refreshed only while Form5 is shown, so date changes cost no folder scan
        ' otherwise.
        If Form5.Visible Then
            dispCameraImage()
        End If
    End Sub

    ''' <summary>
    ''' The list view cannot be maximized. cmd_Graph_Click turns maximizing back on.
    ''' </summary>
    Private Sub cmd_List_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_List.Click
        If Me.WindowState = Windows.Forms.FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        End If
        Me.MaximizeBox = False
    End Sub

    Private Sub cmd_Graph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Graph.Click
        Me.MaximizeBox = True
    End Sub

    Private Sub Form1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

    End Sub

    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If pic_Graph.BackgroundImage IsNot Nothing Then
            ' g_windowState holds the last state drawn, so an ordinary resize within the same
            ' state does not redraw the graph.
            If g_windowState <> Me.WindowState Then
                'ログファイルの数が少ないときこれがないとバグる
                g_windowState = Me.WindowState
                ChangeDispGraph()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds to g_dTb2 the records whose time lies between topRec and topRec plus g_dGraHour hours.
    ''' Rows are skipped so that roughly one row is kept per point of a 0–720 scale. g_dTb2 is never
    ''' cleared here, and a window with no records leaves it unchanged.
    ''' </summary>
    Private Sub GraphData_Load(ByVal topRec As DateTime)

        Dim i As Integer
        Dim StartPtr As Long
        Dim InitTime As DateTime
        Dim dataTimeVal As Long '24時間系で記録された時の値
        Dim recDateTime As DateTime
        Dim lastRecdTime As DateTime
        Dim dataRecCount As Long

        Try
            ' CSVログはバイナリでないため、読込済みのリストのレコードを使う
            If String.Compare(Path.GetExtension(g_strFullName), G_sCSV_Log, True) = 0 Then
                For Each dr As DataRow In g_dTb1.Rows
                    g_dTb2.ImportRow(dr)
                Next
                Exit Sub
            End If
            ' The whole file is read into memory. FileShare.ReadWrite lets the file stay open for
            ' writing elsewhere while it is read.
            Dim FS As New System.IO.FileStream(g_strFullName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim recSize As Long = CInt(FS.Length)
            Dim Buf(0 To recSize) As Byte
            FS.Read(Buf, 0, CInt(recSize))
            FS.Close()

            InitTime = DateSerial(2007, 1, 1)
            Dim startRec As Long = recSize

            ' Formatting with the configured date format and parsing back drops fractions of a
            ' second, matching how record times are built below.
            Dim endRec As Date = CDate(topRec.AddHours(g_dGraHour).ToString(g_cInitData.DateFormatString & " HH:mm:ss"))
            Dim EndTime As Date = endRec
            ' Each item takes 2 bytes, so a record is 4 time bytes, 4 more bytes, then itemNum
            ' bytes.
            Dim itemNum As Integer = CInt(g_itemNo * 2)
            Dim leftTbAlarm As Double = -99
            Dim rightTbAlarm As Double = 999

            'オーバーフロー時用オフセット
            Dim Tb1Offset As Double
            Dim Tb2Offset As Double
            If (PaType = "MPa") Then
                Tb1Offset = -0.1
                Tb2Offset = 0.5
            ElseIf (PaType = "hPa") Then
                Tb1Offset = -99
                Tb2Offset = 2026
            Else
                Tb1Offset = -9.9
                Tb2Offset = 202.6
            End If

            ' Records start at byte 512. With g_itemNo = 4 a record is 16 bytes long, and record k
            ' begins at 512 + 16k. The first 4 bytes hold seconds counted from InitTime.
            StartPtr = 512
            For i = 1 To CInt(g_logCount)

                ' The first pass counts the records in the window and finds the earliest (EndTime,
                ' startRec) and the latest (lastRecdTime).
                dataTimeVal = System.BitConverter.ToInt32(Buf, CInt(StartPtr))
                recDateTime = CDate(DateAdd(DateInterval.Second, CDbl(dataTimeVal), InitTime).ToString(g_cInitData.DateFormatString & " HH:mm:ss"))
                If topRec <= recDateTime And recDateTime <= endRec Then
                    dataRecCount += 1
                    If EndTime > recDateTime Then
                        EndTime = recDateTime   '基準値から一番遠い時間を取得
                        startRec = StartPtr
                    End If
                    If recDateTime > lastRecdTime Then
                        lastRecdTime = recDateTime
                    End If
                End If

                StartPtr += 4
                StartPtr += 4
                StartPtr += itemNum
            Next

            If dataRecCount = 0 Then
                Exit Sub
            End If

            Dim minGraphPoint As Integer     '開始位置
            Dim maxGraphPoint As Integer     '終了位置
            Dim dataIncriment As Long = 1     '読み飛ばすデータ数

            If topRec >= EndTime Then
                minGraphPoint = 0
            Else
                ' Positions are proportional to time on a 0–720 scale. Example: in a 1-hour window
                ' with the first record 15 min in and the last at 45 min, min = 180 and max = 540,
                ' a span of 360.
                minGraphPoint = CInt((EndTime - topRec).Ticks / (endRec - topRec).Ticks * 720)
            End If
            If endRec <= lastRecdTime Then
                maxGraphPoint = 720
            Else
                maxGraphPoint = CInt(720 - (endRec - lastRecdTime).Ticks / (endRec - topRec).Ticks * 720)
            End If

            ' The zero check prevents a division by zero. Continuing the example, 1000 records
            ' over 360 points gives CLng(2.78) = 3, so every third record is read.
            If maxGraphPoint - minGraphPoint <> 0 Then
                If dataRecCount > maxGraphPoint - minGraphPoint Then
                    dataIncriment = CLng(dataRecCount / (maxGraphPoint - minGraphPoint))
                End If
            End If

            Dim recPointer As Long = 512
            Dim Counter As Integer = 0

            ' With thinning, one pass per dataIncriment records, so no read runs past the window end.
            For i = 0 To CInt((dataRecCount - 1) \ dataIncriment)

                ' The second pass reads consecutive records in file order from startRec, stepping
                ' one record or dataIncriment records at a time.
                If dataRecCount <= (maxGraphPoint - minGraphPoint) Then
                    recPointer = startRec + (8 + itemNum) * Counter
                Else
                    recPointer = startRec + (8 + itemNum) * (Counter * dataIncriment)
                End If
                If recSize <= recPointer Then
                    Exit For
                End If
                readRecord(Buf, recPointer, leftTbAlarm, rightTbAlarm, Tb1Offset, Tb2Offset, g_dTb2)
                Counter += 1
            Next

        Catch ex As Exception
            ' On any error the load stops, and rows already imported stay in g_dTb2.
            MessageBox.Show(ex.Message, "ERROR")

        End Try

    End Sub


    ''' <summary>
    ''' index is an absolute record number. Up to 3600 records are reloaded into g_dTb1, starting at
    ''' most 1800 before index, and the function returns index's row within the new block. Example:
    ''' index 5000 gives minRec 3200 and returns 1800, while index 1000 gives minRec 0 and returns
    ''' 1000.
    ''' </summary>
    Private Function scroll_Data_Reload(ByVal index As Long) As Long

        Dim floarIndex As Long
        Try
            Dim recPointer As Long

            floarIndex = index

            Form2.ProgressBar1.Value = 0

            Form2.ProgressBar1.Visible = True
            Form2.Show()
            Form2.Label1.Text = CStr(rm.getString("M_READ") & vbCrLf & rm.getString("M_STOP"))
            Application.DoEvents()
            MemoUpdateCheck()
            Dim FS As New System.IO.FileStream(g_strFullName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim recSize As Long = CInt(FS.Length)
            Dim Buf(0 To recSize) As Byte
            FS.Read(Buf, 0, CInt(recSize))
            FS.Close()

            Dim leftTbAlarm As Double = -99
            Dim rightTbAlarm As Double = 999

            Dim scanSize = CLng(1800)
            Dim minRec As Long
            If index <= scanSize Then
                minRec = 0
                floarIndex = index

            Else
                minRec = index - scanSize
                floarIndex = scanSize
            End If

            Dim j As Integer
            Dim minItemNum As Integer = CInt(g_itemNo * 2)

            Dim Tb1Offset As Double
            Dim Tb2Offset As Double
            If (PaType = "MPa") Then
                Tb1Offset = -0.1
                Tb2Offset = 0.5
            ElseIf (PaType = "hPa") Then
                Tb1Offset = -99
                Tb2Offset = 2026
            Else
                Tb1Offset = -9.9
                Tb2Offset = 202.6
            End If

            recPointer = 512
            g_dTb1.Clear()
            ' Each record is 8 + 2·g_itemNo bytes long. The loop stops early at the end of the
            ' file, so the last block can be shorter.
            For j = CInt(minRec) To CInt(minRec + 3600 - 1)
                recPointer = 512 + (8 + minItemNum) * j
                If recSize <= recPointer Then
                    Exit For
                End If
                readRecord(Buf, recPointer, leftTbAlarm, rightTbAlarm, Tb1Offset, Tb2Offset, g_dTb1)
                Form2.ProgressBar1.Value = CInt(j - minRec)
            Next
            ' Row 0 of the grid is now absolute record minRec. The scroll handlers add row numbers
            ' to this value.
            g_currentRecord = minRec
            Form2.Hide()
        Catch ex As Exception
            ' After an error the caller still receives floarIndex, and g_dTb1 may be partly
            ' filled.
            MessageBox.Show(ex.Message, "ERROR")

        End Try
        Return floarIndex

    End Function

    '検索条件の日付から該当データまでのファイルのロード
    Private Function seach_Data_Reload(ByRef serchDate As String) As Boolean
        ' Returns True only after a block has been loaded. Because serchDate is ByRef, when no
        ' record has exactly that time it is overwritten with the time of the next later record.
        Dim retResult As Boolean = False
        ' CSVログは全レコードをリストに読込済みのため、その先に読むレコードはない
        If String.Compare(Path.GetExtension(g_strFullName), G_sCSV_Log, True) = 0 Then Return False
        Try

            'ファイルからデータを読み込み
            Dim i As Integer
            Dim recPointer As Long
            Dim recNum As Long

            Form2.ProgressBar1.Value = 0

            Form2.ProgressBar1.Visible = True
            Form2.Show()
            Form2.Label1.Text = CStr(rm.getString("M_READ") & vbCrLf & rm.getString("M_STOP"))
            Application.DoEvents()

            Dim FS As New System.IO.FileStream(g_strFullName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim recSize As Long = CInt(FS.Length)
            Dim Buf(0 To recSize) As Byte
            FS.Read(Buf, 0, CInt(recSize))
            FS.Close()

            Dim InitTime As Date = DateSerial(2007, 1, 1)
            ' Unlike in GraphData_Load, itemNum here already includes the 8-byte record head, so
            ' it is the full stride.
            Dim itemNum As Integer = CInt(8 + g_itemNo * 2)
            recPointer = 512
            Dim checkDate As String
            Dim exitFlg As Boolean = False

            ' The scan stops at the first record, in file order, whose time is at or after
            ' serchDate.
            For i = 1 To CInt(g_logCount)
                checkDate = DateAdd(DateInterval.Second, System.BitConverter.ToInt32(Buf, CInt(recPointer)), InitTime).ToString(g_cInitData.DateFormatString & " HH:mm:ss")
                If CDate(checkDate) = CDate(serchDate) Then
                    recNum = i
                    exitFlg = True
                    Exit For
                ElseIf CDate(checkDate) > CDate(serchDate) Then
                    recNum = i
                    exitFlg = True
                    serchDate = checkDate
                    Exit For
                End If

                recPointer += itemNum

            Next

            ' If no record reaches the date, g_dTb1 and g_currentRecord are left unchanged.
            If Not (exitFlg) Then
                Form2.Hide()
                Return False
            End If

            MemoUpdateCheck()
            'データを読み込む
            If recNum <= 50 Then
                ' The block starts 50 records before recNum, or at 0 near the start of the file.
                ' recNum counts from 1 while the load loop indexes from 0. Example: a match at i =
                ' 120 (index 119) gives recNum 70, so the match lands at grid row 49.
                recNum = 0
            Else
                recNum = recNum - 50
            End If

            Dim leftTbAlarm As Double = -99
            Dim rightTbAlarm As Double = 999

            Dim Tb1Offset As Double
            Dim Tb2Offset As Double
            If (PaType = "MPa") Then
                Tb1Offset = -0.1
                Tb2Offset = 0.5
            ElseIf (PaType = "hPa") Then
                Tb1Offset = -99
                Tb2Offset = 2026
            Else
                Tb1Offset = -9.9
                Tb2Offset = 202.6
            End If

            recPointer = 512
            g_dTb1.Clear()
            For i = CInt(recNum) To CInt(recNum + 3600 - 1)
                recPointer = 512 + itemNum * i
                If recSize <= recPointer Then
                    Exit For
                End If
                readRecord(Buf, recPointer, leftTbAlarm, rightTbAlarm, Tb1Offset, Tb2Offset, g_dTb1)
                Form2.ProgressBar1.Value = CInt(i - recNum)
            Next

            retResult = True

            g_currentRecord = recNum

            Form2.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")

        End Try

        Return retResult

    End Function


    Private Sub DataGridView1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        ' The first shown row is read from the vertical offset (rows are a fixed 21 px), because Mono
        ' raises every grid scroll as HorizontalScroll with a pixel value in e.NewValue. A horizontal
        ' scroll finds the row unchanged and is passed over, as a search's jumps to other columns are.
        Static iLastTopRow As Integer
        ' CSVログは全レコードをリストに読込済みのため、読み直すブロックはない
        If String.Compare(Path.GetExtension(g_strFullName), G_sCSV_Log, True) = 0 Then Exit Sub
        ' The pixel offset divided by the fixed row height gives the first visible row.
        Dim iTopRow As Integer = DataGridView1.VerticalScrollingOffset \ DataGridView1.RowTemplate.Height
        If iTopRow = iLastTopRow Then Exit Sub
        iLastTopRow = iTopRow
        ' A reload is armed only after the top row has been between the two edge zones. Reaching
        ' row 3575 reloads forward, and dropping below row 25 reloads backward unless the block
        ' already starts at record 0.
        If 25 < iTopRow AndAlso iTopRow < 3575 Then
            bScroll = True
        End If
        If bScroll Then
            If (iTopRow >= 3575) Then
                ' Clearing bScroll stops further scroll events from queuing another reload before
                ' the timer fires.
                bScroll = False
                ' Example: with g_currentRecord 3200 and top row 3580, the tick reloads around
                ' record 6780, giving minRec 4980 and returning row 1800.
                dispIndex = iTopRow
                ReloadTimer.Enabled = True
                Exit Sub
            End If
        End If

        If bScroll Then
            If (g_currentRecord <> 0 AndAlso iTopRow < 25) Then
                bScroll = False
                dispIndex = 0
                ReloadTimer.Enabled = True
            End If
        End If
    End Sub

    Private Sub ReloadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadTimer.Tick

        ' scroll_Data_Reload calls Application.DoEvents, which can deliver another Tick while the
        ' reload is running. scrollExcute makes that nested tick do nothing.
        If Not scrollExcute Then
            scrollExcute = True
            Dim newIndex As Long = scroll_Data_Reload(g_currentRecord + dispIndex)

            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.RowCount - 1).Cells(3)
            ' newIndex is the row in the new block of the record that was at dispIndex, so the
            ' view stays on the same data. It must be less than RowCount, and the grid needs at
            ' least 4 columns.
            DataGridView1.CurrentCell = DataGridView1.Rows(CInt(newIndex)).Cells(3)
            ' Disabling the timer makes each trigger reload once. bScroll is then re-armed for the
            ' next edge.
            ReloadTimer.Enabled = False
            bScroll = True
            scrollExcute = False
        End If
    End Sub

    Private Sub TSM_FILE_MergeLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_FILE_MergeLog.Click
        ' The merge dialog is modal and owned by this form.
        Dim frm As New frmMergeLog
        frm.ShowDialog(Me)

    End Sub

End Class
