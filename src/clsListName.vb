''' <summary>
''' Holds per-line display settings (style, color and a user-given name, each with its own valid
''' flag) for item indexes 0 to 31, and builds item captions from them. A caption uses the stored
''' name when one is set; otherwise it falls back to the global tables g_sColName or g_cResxMng. The
''' column form of a stored name also gets a unit suffix chosen by index. The name getter returns an
''' empty string until a non-empty name is set, and the caption methods test for that empty string
''' to decide on the fallback. Per-kind counts are kept separately and zeroed both at construction
''' and by DataCntByKind.
''' </summary>
Public Class clsListName

    Private Structure ListData
        Public LineStyle As Integer
        Public StyleValid As Boolean
        Public LineColor As System.Drawing.Color
        Public ColorValid As Boolean
        Public LineName As String
        Public LineNameValid As Boolean
        Public DataIdx As Integer
        Public ColNum As Integer
    End Structure

    ''' <summary>
    ''' Indexed directly by ItemIdx, so only 0 to 31 are valid; any other index throws.
    ''' </summary>
    Private sListData(31) As ListData
    Private sDataCntByKind(31) As Integer

    ''' <summary>
    ''' Offset by four from the item index: IniItemName(4) gives the leading empty entry and
    ''' IniItemName(5) gives "TSV". With 26 entries, indexes 4 to 29 are in range.
    ''' </summary>
    Private ItemNames() As String = { _
        "", _
        "TSV", "TPV", "HSV", "HPV", "WSV", "WPV" _
        , "SSV", "SPV", "SPV1", "SPV2", "SPV3", "SPV4", "SPV5" _
        , "TPV1", "TPV2", "TPV3", "TPV4", "TPV5" _
        , "APV" _
        , "HPV1", "HPV2", "HPV3", "HPV4" _
        , "PSV", "PPV" _
        }
    Private Const strNull As String = ""

    Public Sub New()
        Dim i As Integer

        For i = 0 To sDataCntByKind.Length - 1 Step 1
            sDataCntByKind(i) = 0
        Next i

    End Sub

    Default Public ReadOnly Property IniItemName(ByVal ItemIdx As Integer) As String
        Get
            ' An index below 4 or above 29 falls outside ItemNames and throws.
            Return ItemNames(ItemIdx - 4)
        End Get
    End Property

    Public Property LineColor(ByVal ItemIdx As Integer) As System.Drawing.Color
        Get
            Return sListData(ItemIdx).LineColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            sListData(ItemIdx).LineColor = Value
        End Set
    End Property

    Public Property ColorValid(ByVal ItemIdx As Integer) As Boolean
        Get
            Return sListData(ItemIdx).ColorValid
        End Get
        Set(ByVal Value As Boolean)
            sListData(ItemIdx).ColorValid = Value
        End Set
    End Property

    Public Property LineStyle(ByVal ItemIdx As Integer) As Integer
        Get
            Return sListData(ItemIdx).LineStyle
        End Get
        Set(ByVal Value As Integer)
            sListData(ItemIdx).LineStyle = Value
        End Set
    End Property

    Public Property StyleValid(ByVal ItemIdx As Integer) As Boolean
        Get
            Return sListData(ItemIdx).StyleValid
        End Get
        Set(ByVal Value As Boolean)
            sListData(ItemIdx).StyleValid = Value
        End Set
    End Property

    Public Property LineName(ByVal ItemIdx As Integer) As String
        Get
            ' The name is returned only while its flag is set, so callers can compare the result
            ' with strNull to detect that no name is set.
            If sListData(ItemIdx).LineNameValid Then
                Return sListData(ItemIdx).LineName
            Else
                Return strNull
            End If
        End Get
        Set(ByVal Value As String)
            ' Index 0 never takes a name, so its name always reads as empty.
            If ItemIdx = 0 Then
                Exit Property
            End If
            With sListData(ItemIdx)
                .LineName = Value
                ' Assigning an empty string clears the flag, which is how a name is removed.
                If Value <> strNull Then
                    .LineNameValid = True
                Else
                    .LineNameValid = False
                End If
            End With
        End Set
    End Property

    Public ReadOnly Property ListNameValid(ByVal ItemNum As Integer) As Boolean
        Get
            Return sListData(ItemNum).LineNameValid
        End Get
    End Property

    Public ReadOnly Property ColNum(ByVal ItemIdx As Integer) As Integer
        Get
            Return sListData(ItemIdx).ColNum
        End Get
    End Property

    Public ReadOnly Property COLName(ByVal ItemIdx As Integer) As String
        Get
            Return g_sColName(ItemIdx)
        End Get
    End Property

    Public ReadOnly Property GLName(ByVal ItemIdx As Integer) As String
        Get
            Return g_cResxMng(ItemIdx)
        End Get
    End Property

    Public Function MakeCOL(ByVal str As String, ByVal idx As Integer) As String
        Dim strTemp As String = ""
        ' For example, idx 7 gives the name plus the G_PRH2 text in parentheses, while idx 27 uses
        ' the pressure unit named by PaType.
        Select Case idx
            Case 7 To 8, 23 To 26
                strTemp = str & " (" & rm.getString("G_PRH2") & ")"
            Case 27 To 28
                ' If PaType is none of MPa, hPa or kPa, strTemp stays empty and the method returns
                ' an empty string.
                If "MPa" = PaType Then
                    strTemp = str & " (" & rm.getString("G_MPa2") & ")"
                ElseIf "hPa" = PaType Then
                    strTemp = str & " (" & rm.getString("G_hPa2") & ")"
                ElseIf "kPa" = PaType Then
                    strTemp = str & " (" & rm.getString("G_kPa2") & ")"
                End If
            Case Else
                strTemp = str & " (" & rm.getString("G_DO2") & ")"
        End Select
        Return strTemp
    End Function

    Public Function GetListNameGL(ByVal itemidx As Integer) As String
        ' Reads through the global g_cListName instance, not this object. An empty result means no
        ' name is set, so the resource-table name is used instead.
        Dim strFilename As String = g_cListName.LineName(itemidx)
        If strFilename = strNull Then
            Return GLName(itemidx)
        Else
            Return strFilename
        End If
    End Function

    Public Function GetListNameCOL(ByVal itemidx As Integer) As String
        ' A stored name gets its unit suffix from MakeCOL, but the default column name is returned
        ' unchanged.
        Dim strFilename As String = g_cListName.LineName(itemidx)
        If strFilename = strNull Then
            Return COLName(itemidx)
        Else
            Return MakeCOL(strFilename, itemidx)
        End If
    End Function

    ''' <summary>
    ''' Puts the counts back into the same all-zero state the constructor leaves.
    ''' </summary>
    Public Sub DataCntByKind()
        Dim i As Integer

        For i = 0 To sDataCntByKind.Length - 1 Step 1
            sDataCntByKind(i) = 0
        Next i

    End Sub

End Class
