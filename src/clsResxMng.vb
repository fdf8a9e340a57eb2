''' <summary>
''' Translates between localized label texts read through rm.getString and DataCol values, for both
''' table column headers and graph list entries. INIT fills two Hashtables keyed by label text, one
''' for columns and one for graphs, plus a 29-slot array that holds each entry's display text by
''' position. Lookups by text go through iGetGL and iGetCOL, and lookups by position go through the
''' default Item and strGetCOL. INIT must run first, because until then the tables are empty and
''' every lookup yields Nothing or 0. UnitChghPa and UnitChgkPa later swap only the pressure column
''' texts held in the array.
''' </summary>
Public Class clsResxMng
    ''' <summary>
    ''' Maps graph label text to DataCol. A missing key reads back as Nothing, which iGetGL turns
    ''' into 0.
    ''' </summary>
    Private hGL As New Hashtable
    ''' <summary>
    ''' Maps column header text to DataCol. Several header texts can map to the same column.
    ''' </summary>
    Private hCOL As New Hashtable
    Private hAGL As New Hashtable
    ''' <summary>
    ''' Slots 0 to 28. INIT fills GL for slots 5 to 28 and COL only for slots 27 and 28, so every
    ''' other slot reads as Nothing.
    ''' </summary>
    Private p_ResxNames(28) As ResxNames

    ''' <summary>
    ''' Pairs the graph text and the column text kept for one slot.
    ''' </summary>
    Private Structure ResxNames
        Dim GL As String
        Dim COL As String
    End Structure
    ''' <summary>
    ''' Resxリソース初期処理
    ''' </summary>
    Public Sub INIT()

        ' Assigning through the Hashtable indexer adds or overwrites, so if two resource texts are
        ' equal the later line wins and no exception is thrown.
        hCOL(rm.getString("COL5")) = DataCol.TSV
        hCOL(rm.getString("COL6")) = DataCol.TPV
        hCOL(rm.getString("COL7")) = DataCol.HSV
        hCOL(rm.getString("COL8")) = DataCol.HPV
        hCOL(rm.getString("COL28")) = DataCol.WSV
        hCOL(rm.getString("COL29")) = DataCol.WPV
        hCOL(rm.getString("COL9")) = DataCol.SSV
        hCOL(rm.getString("COL10")) = DataCol.SPV
        hCOL(rm.getString("COL11")) = DataCol.SPV1
        hCOL(rm.getString("COL12")) = DataCol.SPV2
        hCOL(rm.getString("COL13")) = DataCol.SPV3
        hCOL(rm.getString("COL14")) = DataCol.SPV4
        hCOL(rm.getString("COL10_5")) = DataCol.SPV5
        hCOL(rm.getString("COL15")) = DataCol.TPV1
        hCOL(rm.getString("COL16")) = DataCol.TPV2
        hCOL(rm.getString("COL17")) = DataCol.TPV3
        hCOL(rm.getString("COL18")) = DataCol.TPV4
        hCOL(rm.getString("COL27")) = DataCol.APV
        hCOL(rm.getString("COL19")) = DataCol.PSV
        hCOL(rm.getString("COL20")) = DataCol.PPV
        ' The plain, h and k variants of each pressure header are all registered up front and map
        ' to the same PSV or PPV. iGetCOL therefore keeps resolving whichever unit label is
        ' currently shown.
        hCOL(rm.getString("COL19h")) = DataCol.PSV
        hCOL(rm.getString("COL20h")) = DataCol.PPV
        hCOL(rm.getString("COL19k")) = DataCol.PSV
        hCOL(rm.getString("COL20k")) = DataCol.PPV
        hCOL(rm.getString("COL23")) = DataCol.HPV1
        hCOL(rm.getString("COL24")) = DataCol.HPV2
        hCOL(rm.getString("COL25")) = DataCol.HPV3
        hCOL(rm.getString("COL26")) = DataCol.HPV4
        '               カラムリスト
        p_ResxNames(27).COL = rm.getString("COL19")
        ' Only the pressure slots carry column text, and these are the slots the unit methods
        ' rewrite.
        p_ResxNames(28).COL = rm.getString("COL20")
        ''       グラフリスト
        hGL(rm.getString("GL_TEMPSV")) = DataCol.TSV
        hGL(rm.getString("GL_TEMPPV")) = DataCol.TPV
        hGL(rm.getString("GL_HUMISV")) = DataCol.HSV
        hGL(rm.getString("GL_HUMIPV")) = DataCol.HPV
        hGL(rm.getString("GL_WALLTEMPSV")) = DataCol.WSV
        hGL(rm.getString("GL_WALLTEMPPV")) = DataCol.WPV
        hGL(rm.getString("GL_SAMPLESV")) = DataCol.SSV
        hGL(rm.getString("GL_SAMPLEPV")) = DataCol.SPV
        hGL(rm.getString("GL_SAMPLEPV1")) = DataCol.SPV1
        hGL(rm.getString("GL_SAMPLEPV2")) = DataCol.SPV2
        hGL(rm.getString("GL_SAMPLEPV3")) = DataCol.SPV3
        hGL(rm.getString("GL_SAMPLEPV4")) = DataCol.SPV4
        hGL(rm.getString("GL_SAMPLEPV5")) = DataCol.SPV5
        hGL(rm.getString("GL_TEMPPV1")) = DataCol.TPV1
        hGL(rm.getString("GL_TEMPPV2")) = DataCol.TPV2
        hGL(rm.getString("GL_TEMPPV3")) = DataCol.TPV3
        hGL(rm.getString("GL_TEMPPV4")) = DataCol.TPV4
        hGL(rm.getString("GL_AIRPV")) = DataCol.APV
        hGL(rm.getString("GL_PRESSV")) = DataCol.PSV
        hGL(rm.getString("GL_PRESPV")) = DataCol.PPV
        hGL(rm.getString("GL_HUMIPV1")) = DataCol.HPV1
        hGL(rm.getString("GL_HUMIPV2")) = DataCol.HPV2
        hGL(rm.getString("GL_HUMIPV3")) = DataCol.HPV3
        hGL(rm.getString("GL_HUMIPV4")) = DataCol.HPV4
        ''               グラフリスト
        p_ResxNames(5).GL = rm.getString("GL_TEMPSV")
        p_ResxNames(6).GL = rm.getString("GL_TEMPPV")
        p_ResxNames(7).GL = rm.getString("GL_HUMISV")
        p_ResxNames(8).GL = rm.getString("GL_HUMIPV")
        p_ResxNames(9).GL = rm.getString("GL_WALLTEMPSV")
        p_ResxNames(10).GL = rm.getString("GL_WALLTEMPPV")
        p_ResxNames(11).GL = rm.getString("GL_SAMPLESV")
        p_ResxNames(12).GL = rm.getString("GL_SAMPLEPV")
        p_ResxNames(13).GL = rm.getString("GL_SAMPLEPV1")
        p_ResxNames(14).GL = rm.getString("GL_SAMPLEPV2")
        p_ResxNames(15).GL = rm.getString("GL_SAMPLEPV3")
        p_ResxNames(16).GL = rm.getString("GL_SAMPLEPV4")
        p_ResxNames(17).GL = rm.getString("GL_SAMPLEPV5")
        p_ResxNames(18).GL = rm.getString("GL_TEMPPV1")
        p_ResxNames(19).GL = rm.getString("GL_TEMPPV2")
        p_ResxNames(20).GL = rm.getString("GL_TEMPPV3")
        p_ResxNames(21).GL = rm.getString("GL_TEMPPV4")
        p_ResxNames(22).GL = rm.getString("GL_AIRPV")

        ' Slots 27 and 28 hold the pressure graph texts, and their column texts at the same slots
        ' resolve to PSV and PPV as well.
        p_ResxNames(27).GL = rm.getString("GL_PRESSV")
        p_ResxNames(28).GL = rm.getString("GL_PRESPV")

        p_ResxNames(23).GL = rm.getString("GL_HUMIPV1")
        p_ResxNames(24).GL = rm.getString("GL_HUMIPV2")
        p_ResxNames(25).GL = rm.getString("GL_HUMIPV3")
        p_ResxNames(26).GL = rm.getString("GL_HUMIPV4")

    End Sub
    ''' <summary>
    ''' Index must be 0 to 28, or the array access throws IndexOutOfRangeException. Slots 0 to 4
    ''' return Nothing.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As String
        Get
            Return p_ResxNames(index).GL
        End Get
    End Property
    ''' <summary>
    ''' Unknown text returns 0, because the missing Hashtable entry is Nothing and converts to
    ''' Integer 0.
    ''' </summary>
    Public ReadOnly Property iGetGL(ByVal str As String) As Integer
        Get
            Return hGL(str)
        End Get
    End Property
    Public ReadOnly Property strGetCOL(ByVal index As Integer) As String
        Get
            Return p_ResxNames(index).COL
        End Get
    End Property
    ''' <summary>
    ''' CInt(Nothing) is 0, so an unknown header also yields 0.
    ''' </summary>
    Public ReadOnly Property iGetCOL(ByVal str As String) As Integer
        Get
            Return CInt(hCOL(str))
        End Get
    End Property
    ''' <summary>
    ''' h表記に変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UnitChghPa()
        ' Only the displayed text changes. hCOL already holds the h variants from INIT, so iGetCOL
        ' still resolves the new label.
        p_ResxNames(27).COL = rm.getString("COL19h")
        p_ResxNames(28).COL = rm.getString("COL20h")
    End Sub
    ''' <summary>
    ''' k表記に変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UnitChgkPa()
        ' Same swap with the k variants, which INIT also registered in hCOL.
        p_ResxNames(27).COL = rm.getString("COL19k")
        p_ResxNames(28).COL = rm.getString("COL20k")
    End Sub

End Class
