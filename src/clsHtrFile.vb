Imports System.Text

''' <summary>
''' CSVログ（ヒーターファイル）の文字コードと装置状態の変換
''' </summary>
Public Class clsHtrFile

    ''' <summary>
    ''' The source texts for each key are read from both the Japanese and the English resources, so
    ''' a CSV written in either language converts.
    ''' </summary>
    Private Shared ReadOnly StateKeys() As String = {"STAT_STOP", "STAT_ALARM", "STAT_WARN", "STAT_ECO", "STAT_RUN"}

    '装置状態の文字列（日本語・英語）→ 現在の言語の文字列
    Private hState As New Hashtable

    ''' <summary>
    ''' 言語IDに対応するCSVの文字コード（Form4のCSV出力と同じ対応）
    ''' </summary>
    Public Function GetEncoding(ByVal langID As Integer) As Encoding
        ' 1041 and every ID not listed here, such as 9999, fall to Shift-JIS.
        Select Case langID
            Case 1033
                Return Encoding.GetEncoding("utf-8")
            Case 2052
                Return Encoding.GetEncoding("gb2312")
            Case 1028
                Return Encoding.GetEncoding("big5")
            Case 1042
                Return Encoding.GetEncoding("ks_c_5601-1987")
            Case Else
                Return Encoding.GetEncoding("shift-jis")
        End Select
    End Function

    ''' <summary>
    ''' 言語切替後に装置状態の変換表を作り直す
    ''' </summary>
    Public Sub DictInit()
        Dim strName As String = asm.GetName.Name.ToString
        ' The base names come from the assembly name with hyphens turned into underscores for the
        ' namespace: an assembly named P-Viewer gives P_Viewer.P-Viewer and P_Viewer.P-Viewer_en.
        Dim rmLang() As Resources.ResourceManager = { _
            New Resources.ResourceManager(strName.Replace("-", "_") & "." & strName, asm), _
            New Resources.ResourceManager(strName.Replace("-", "_") & "." & strName & "_en", asm)}

        ' Cleared so that texts of the previously selected language stop mapping.
        hState.Clear()
        For Each strKey As String In StateKeys
            For Each rmWork As Resources.ResourceManager In rmLang
                ' The key is the source-language text and the value is the text from rm in the
                ' current language.
                hState(rmWork.GetString(strKey)) = rm.GetString(strKey)
            Next
        Next
    End Sub

    ''' <summary>
    ''' CSVの装置状態を現在の言語の文字列に変換する（不明な状態は""）
    ''' </summary>
    Public Function ConvertEquipmentState(ByVal state As String) As String
        ' Trimming lets padded CSV fields match.
        Dim strState As String = state.Trim
        If hState.ContainsKey(strState) Then
            Return hState(strState)
        End If
        Return ""
    End Function

End Class
