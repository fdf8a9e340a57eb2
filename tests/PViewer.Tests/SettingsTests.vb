Imports System.Drawing

''' <summary>Settings > graph lines (Form3) and the Japanese/English switch of the Language menu.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' Opens, in the graph view, a 30-record log with a temperature SV (column 5) at 20.0 and an
    ''' external PV (column 6) rising from 20.0 by 1 degree a record.
    ''' </summary>
    Private Shared Function GraphOfTwoLines() As Form1
        Directory.CreateDirectory(TestDir)
        Dim file As String = Path.Combine(TestDir, "lines.clg")
        Const n As Integer = 30, t0 As Integer = 536457600
        Dim buf(512 + n * 12 - 1) As Byte
        Dim put = Sub(pos As Integer, value As Integer) BitConverter.GetBytes(value).CopyTo(buf, pos)
        ' Writing 60 + (2 << 16) as one 32-bit value puts 60 in the lower two bytes and 2 in the
        ' upper two, the same bytes as two 16-bit writes.
        put(0, buf.Length) : put(4, 512) : put(32, &H5000000) : put(128, 60 + (2 << 16))
        put(132, n) : put(136, t0) : put(140, t0 + (n - 1) * 60)
        Dim descriptors() As Byte = {1, 1, 0, 0, 0, 2, 13, 0, 1, 2, 0, 0, 0, 2, 14, 0}
        descriptors.CopyTo(buf, 160)
        For k As Integer = 0 To n - 1
            ' The lower half is the SV, 200 (20.0), and the upper half is the PV, 200 + 10k.
            ' Record 29 therefore holds 490 (49.0).
            put(512 + k * 12, t0 + k * 60) : put(516 + k * 12, &H80000003) : put(520 + k * 12, 200 + ((200 + 10 * k) << 16))
        Next
        IO.File.WriteAllBytes(file, buf)
        Dim frm As Form1 = LoadedForm1()
        If frm.cmd_List.Enabled Then frm.cmd_List.PerformClick()
        CallPrivate(frm, "OpenLogFile", file)
        frm.cmd_Graph.PerformClick()
        Return frm
    End Function

    ''' <summary>Pixels of exactly this colour in the drawn graph.</summary>
    Private Shared Function PixelsOf(ByVal frm As Form1, ByVal c As Color) As Integer
        ' The graph is read from the picture box's background bitmap.
        Dim bmp As Bitmap = DirectCast(frm.pic_Graph.BackgroundImage, Bitmap)
        Dim count As Integer = 0
        For x As Integer = 0 To bmp.Width - 1
            For y As Integer = 0 To bmp.Height - 1
                ' ToArgb compares exact colours, so blended edge pixels in a nearby shade are not
                ' counted.
                If bmp.GetPixel(x, y).ToArgb = c.ToArgb Then count += 1
            Next
        Next
        Return count
    End Function

    <Fact>
    Public Sub GraphLines_OkSavesTheLinesToTheIni_AndTheGraphAndListShowThem()
        Dim ini As String = ResetIni()
        Dim frm As Form1 = GraphOfTwoLines()
        Try
            Assert.Equal(0, PixelsOf(frm, Color.Blue))
            ' A dialog opened from inside an answer would not be answered (Mono's timer does not tick
            ' within its own Tick), so the buttons that open one are pressed after the answer returns.
            WithDialogs(Sub(f)
                            ' Any other form, such as a message, is answered with OK so that the
                            ' Form3 answer can go on.
                            If TypeOf f IsNot Form3 Then
                                Press(f, "OK")
                                Return
                            End If
                            Dim dlg As Form3 = DirectCast(f, Form3)
                            dlg.chk_Disp1.Checked = False
                            dlg.tbx_ListName2.Text = "Chamber"
                            dlg.cmb_Style2.SelectedIndex = 1
                            ' The colour is preset, so the colour dialog opened by cmd_Color2 and
                            ' answered with OK returns blue.
                            dlg.ColorDialog1.Color = Color.Blue
                            ' BeginInvoke runs these clicks after the answer returns, as the
                            ' comment above explains.
                            dlg.BeginInvoke(Sub()
                                                dlg.cmd_Color2.PerformClick()
                                                dlg.cmd_ok.PerformClick()
                                            End Sub)
                        End Sub, Sub() frm.TSM_Init_Line.PerformClick())

            Dim text As String = File.ReadAllText(ini)
            Assert.Matches("\[ListName\][^\[]*TPV=Chamber", text)
            Assert.Matches("\[LineColor\][^\[]*TPV=0000FF", text)
            Assert.Matches("\[LineStyle\][^\[]*TPV=1", text)
            Assert.Equal({False, True}, {g_cInitData.Disp(0), g_cInitData.Disp(1)})
            Assert.Equal("Chamber", g_cListName.GetListNameGL(6))
            ' Style index 1 is read back as a dash line.
            Assert.Equal(Drawing2D.DashStyle.Dash, CType(g_cListName.LineStyle(6), Drawing2D.DashStyle))
            Assert.True(PixelsOf(frm, Color.Blue) > 0)
            ' The list column header takes the new name plus the degree unit.
            Assert.Equal("Chamber (" & rm.GetString("G_DO2") & ")", frm.DataGridView1.Columns(6).HeaderText)
        Finally
            ResetIni()
            ' BootedInit reloads the shared settings from the empty ini, undoing the saved lines
            ' for later tests.
            g_cInitData.BootedInit()
        End Try
    End Sub

    <Fact>
    Public Sub GraphLines_TheSameItemOnTwoLinesIsRefused_AndCancelChangesNothing()
        Dim ini As String = ResetIni()
        Dim frm As Form1 = GraphOfTwoLines()
        Dim name As String = g_cListName.GetListNameGL(6)
        Dim warned As String = ""
        Dim stillOpen As Boolean
        WithDialogs(Sub(f)
                        If TypeOf f IsNot Form3 Then
                            warned = AllText(f)
                            Press(f, "OK")
                            Return
                        End If
                        Dim dlg As Form3 = DirectCast(f, Form3)
                        dlg.tbx_ListName2.Text = "Other"
                        dlg.cmb_Item2.SelectedIndex = dlg.cmb_Item1.SelectedIndex
                        dlg.BeginInvoke(Sub()
                                            dlg.cmd_ok.PerformClick()
                                            ' Visibility is read between OK and Cancel to show
                                            ' that the refusal left Form3 open.
                                            stillOpen = dlg.Visible
                                            dlg.cmd_Cancel.PerformClick()
                                        End Sub)
                    End Sub, Sub() frm.TSM_Init_Line.PerformClick())

        Assert.Contains(rm.GetString("M_DBL_STY"), warned)
        Assert.True(stillOpen)
        Assert.Equal(name, g_cListName.GetListNameGL(6))
        ' After Cancel the two lines still hold different items.
        Assert.NotEqual(g_cInitData.DataList(0), g_cInitData.DataList(1))
        Assert.DoesNotContain("TPV=", File.ReadAllText(ini))
    End Sub

    <Fact>
    Public Sub LanguageMenu_AsksFirst_OkSwitchesAndSaves_ANewStartReadsIt_CancelKeepsIt()
        ResetIni()
        Dim frm As Form1 = LoadedForm1()
        If frm.cmd_List.Enabled Then frm.cmd_List.PerformClick()
        ' The texts are read directly from each resource set, so the comparisons do not depend on
        ' the shared rm that the switch replaces.
        Dim japanese As New Resources.ResourceManager("P_Viewer.P-Viewer", GetType(Form1).Assembly)
        Dim english As New Resources.ResourceManager("P_Viewer.P-Viewer_en", GetType(Form1).Assembly)
        ' Other tests' starts share rm and g_cInitData: begin in Japanese as a first start does.
        CallPrivate(frm, "SetLanguageInf", LANG_JPN)
        ' The menu items are set to match Japanese, since SetLanguageInf is called without
        ' clicking the menu.
        frm.JapaneseJToolStripMenuItem.Enabled = False
        frm.EnglishEToolStripMenuItem.Enabled = True
        Try
            Dim asked As String = ""
            WithDialogs(Sub(f)
                            asked = AllText(f)
                            Press(f, "Cancel")
                        End Sub, Sub() frm.EnglishEToolStripMenuItem.PerformClick())
            Assert.Contains(japanese.GetString("T_LANGUAGE_CHG"), asked)
            Assert.Equal(japanese.GetString("M_FILE"), frm.TSM_FILE.Text)
            Assert.Equal(LANG_JPN, g_cInitData.Lang)

            WithDialogs(Sub(f) Press(f, "OK"), Sub() frm.EnglishEToolStripMenuItem.PerformClick())
            Assert.Equal(english.GetString("M_FILE"), frm.TSM_FILE.Text)
            ' The shared rm itself is swapped, not only the menu texts.
            Assert.Equal(english.GetString("STAT_RUN"), rm.GetString("STAT_RUN"))
            Assert.Equal({True, False}, {frm.JapaneseJToolStripMenuItem.Enabled, frm.EnglishEToolStripMenuItem.Enabled})
            ' A new InitData rereads the ini, so Lang 1 was saved to the file.
            Assert.Equal(1, New InitData().Lang)

            WithDialogs(Sub(f) Press(f, "OK"), Sub() frm.JapaneseJToolStripMenuItem.PerformClick())
            Assert.Equal(japanese.GetString("M_FILE"), frm.TSM_FILE.Text)
            Assert.Equal(0, New InitData().Lang)
        Finally
            ' The shared state goes back to Japanese only if the test left it in English.
            If g_cInitData.Lang <> LANG_JPN Then CallPrivate(frm, "SetLanguageInf", LANG_JPN)
            ResetIni()
        End Try
    End Sub

End Class
