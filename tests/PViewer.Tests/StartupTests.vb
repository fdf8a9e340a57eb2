Imports System.Threading

''' <summary>The start (splash, Form1's Load, language), the INI files and opening a dropped log.</summary>
Public Class StartupTests

    <Theory>
    <InlineData(0, "P_Viewer.P-Viewer")>
    <InlineData(1, "P_Viewer.P-Viewer_en")>
    Public Sub Start_ShowsMainWindowInTheLanguageOfTheIni(ByVal lang As Integer, ByVal resources As String)
        ResetIni(lang)
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim app As New Thread(Sub() P_Viewer.My.MyApplication.Main(New String() {}))
        app.SetApartmentState(ApartmentState.STA)
        app.Start()
        Dim frm As Form1 = Nothing
        Dim limit As Date = Now.AddSeconds(60)
        Do While frm Is Nothing AndAlso Now < limit
            Thread.Sleep(200)
            frm = Application.OpenForms.OfType(Of Form1).FirstOrDefault(Function(f) Not before.Contains(f) AndAlso f.Visible)
        Loop
        Assert.NotNull(frm)
        ' Mono shows the form before its Load has run, so the captions are read until they are the
        ' expected ones, or the time is up.
        Dim expected As New Resources.ResourceManager(resources, GetType(Form1).Assembly)
        Dim want() As String = {expected.GetString("TAITL"), expected.GetString("M_FILE"), expected.GetString("PROCODE"), CStr(lang = 1)}
        Dim captions() As String
        Do
            Thread.Sleep(100)
            captions = CType(frm.Invoke(Function() New String() {frm.Text, frm.TSM_FILE.Text, frm.lab_Type_H.Text, _
                                                                CStr(frm.JapaneseJToolStripMenuItem.Enabled)}), String())
        Loop Until captions.SequenceEqual(want) OrElse Now > limit
        frm.Invoke(Sub() frm.Close())
        Assert.True(app.Join(30000))
        ' Mono posts the ended program's quit message to this thread: take it here, before a later
        ' test's dialog does.
        For i As Integer = 1 To 4
            Application.DoEvents()
        Next

        Assert.Equal(want, captions)
        ResetIni()
    End Sub

    <Fact>
    Public Sub SaveInitLang_IsReadBackByANewInitData()
        ResetIni()
        Dim data As New InitData
        Assert.Equal(0, data.Lang)
        data.Lang = 1
        Assert.True(data.SaveInit_Lang())
        Assert.Equal(1, New InitData().Lang)
        ResetIni()
    End Sub

    <Fact>
    Public Sub DroppedClgFile_OpensAsFileOpenDoes()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg("drop.clg", 3)
        Drop(frm, file)

        Assert.Equal(file, g_strFullName)
        Assert.Equal(3, frm.DataGridView1.Rows.Count)
        Assert.Equal("SAMPLE-MODEL", frm.txt_Type.Text.TrimEnd(Chr(0)))
        Assert.Equal("0012000345", frm.txt_ChbName.Text)
        Assert.True(frm.cmd_Graph.Enabled)
    End Sub

End Class
