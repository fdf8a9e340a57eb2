''' <summary>CSV logs: encoding and state mapping (clsHtrFile).</summary>
Public Class CsvLogTests

    <Fact>
    Public Sub HtrFile_EncodingFollowsLanguageAndStatesMapToCurrentLanguage()
        LoadedForm1()
        Dim htr As New clsHtrFile
        ' 1041 has no case of its own and falls to Shift-JIS, whose WebName is shift_jis, as the
        ' unknown 9999 does.
        Assert.Equal("shift_jis", htr.GetEncoding(1041).WebName)
        Assert.Equal("utf-8", htr.GetEncoding(1033).WebName)
        Assert.Equal("shift_jis", htr.GetEncoding(9999).WebName)

        htr.DictInit()
        Dim english As New Resources.ResourceManager("P_Viewer.P-Viewer_en", GetType(Form1).Assembly)
        ' The surrounding spaces are trimmed, and the English text maps to the current language.
        Assert.Equal(rm.GetString("STAT_ALARM"), htr.ConvertEquipmentState(" " & english.GetString("STAT_ALARM") & " "))
        Assert.Equal(rm.GetString("STAT_STOP"), htr.ConvertEquipmentState(rm.GetString("STAT_STOP")))
        Assert.Equal("", htr.ConvertEquipmentState("no such state"))
    End Sub

End Class
