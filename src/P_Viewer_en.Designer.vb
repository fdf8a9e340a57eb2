'''<summary>
'''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class P_Viewer_en

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("P_Viewer.P-Viewer_en", GetType(P_Viewer_en).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースに対し、
    '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property

    Friend Shared ReadOnly Property CAMERA_IMAGE() As String
        Get
            Return ResourceManager.GetString("CAMERA_IMAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHB_NAME() As String
        Get
            Return ResourceManager.GetString("CHB_NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHKSTARTTIME() As String
        Get
            Return ResourceManager.GetString("CHKSTARTTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHKSTARTTIME1() As String
        Get
            Return ResourceManager.GetString("CHKSTARTTIME1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHKSTARTTIME2() As String
        Get
            Return ResourceManager.GetString("CHKSTARTTIME2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL0() As String
        Get
            Return ResourceManager.GetString("COL0", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL1() As String
        Get
            Return ResourceManager.GetString("COL1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL10() As String
        Get
            Return ResourceManager.GetString("COL10", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL10_5() As String
        Get
            Return ResourceManager.GetString("COL10_5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL11() As String
        Get
            Return ResourceManager.GetString("COL11", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL12() As String
        Get
            Return ResourceManager.GetString("COL12", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL13() As String
        Get
            Return ResourceManager.GetString("COL13", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL14() As String
        Get
            Return ResourceManager.GetString("COL14", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL15() As String
        Get
            Return ResourceManager.GetString("COL15", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL16() As String
        Get
            Return ResourceManager.GetString("COL16", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL17() As String
        Get
            Return ResourceManager.GetString("COL17", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL18() As String
        Get
            Return ResourceManager.GetString("COL18", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL19() As String
        Get
            Return ResourceManager.GetString("COL19", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL19h() As String
        Get
            Return ResourceManager.GetString("COL19h", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL19k() As String
        Get
            Return ResourceManager.GetString("COL19k", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL2() As String
        Get
            Return ResourceManager.GetString("COL2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL20() As String
        Get
            Return ResourceManager.GetString("COL20", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL20h() As String
        Get
            Return ResourceManager.GetString("COL20h", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL20k() As String
        Get
            Return ResourceManager.GetString("COL20k", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL21() As String
        Get
            Return ResourceManager.GetString("COL21", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL22() As String
        Get
            Return ResourceManager.GetString("COL22", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL23() As String
        Get
            Return ResourceManager.GetString("COL23", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL24() As String
        Get
            Return ResourceManager.GetString("COL24", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL25() As String
        Get
            Return ResourceManager.GetString("COL25", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL26() As String
        Get
            Return ResourceManager.GetString("COL26", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL27() As String
        Get
            Return ResourceManager.GetString("COL27", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL28() As String
        Get
            Return ResourceManager.GetString("COL28", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL29() As String
        Get
            Return ResourceManager.GetString("COL29", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL3() As String
        Get
            Return ResourceManager.GetString("COL3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL4() As String
        Get
            Return ResourceManager.GetString("COL4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL5() As String
        Get
            Return ResourceManager.GetString("COL5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL6() As String
        Get
            Return ResourceManager.GetString("COL6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL7() As String
        Get
            Return ResourceManager.GetString("COL7", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL8() As String
        Get
            Return ResourceManager.GetString("COL8", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL9() As String
        Get
            Return ResourceManager.GetString("COL9", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMMAS() As String
        Get
            Return ResourceManager.GetString("COMMAS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CSV_DATE() As String
        Get
            Return ResourceManager.GetString("CSV_DATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATA_NOTHING() As String
        Get
            Return ResourceManager.GetString("DATA_NOTHING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATAKIND() As String
        Get
            Return ResourceManager.GetString("DATAKIND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DECIMAL_POINT() As String
        Get
            Return ResourceManager.GetString("DECIMAL_POINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISP() As String
        Get
            Return ResourceManager.GetString("DISP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISP_GRAPH() As String
        Get
            Return ResourceManager.GetString("DISP_GRAPH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISP_LIST() As String
        Get
            Return ResourceManager.GetString("DISP_LIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISP_SET() As String
        Get
            Return ResourceManager.GetString("DISP_SET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIVIDE_30000() As String
        Get
            Return ResourceManager.GetString("DIVIDE_30000", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIVIDE_60000() As String
        Get
            Return ResourceManager.GetString("DIVIDE_60000", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIVIDE_NOTHING() As String
        Get
            Return ResourceManager.GetString("DIVIDE_NOTHING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOTS() As String
        Get
            Return ResourceManager.GetString("DOTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_CHB_LOG() As String
        Get
            Return ResourceManager.GetString("E_CHB_LOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_CHB_SEL() As String
        Get
            Return ResourceManager.GetString("E_CHB_SEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_CSV_LOG() As String
        Get
            Return ResourceManager.GetString("E_CSV_LOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_DBL_NAME() As String
        Get
            Return ResourceManager.GetString("E_DBL_NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_END() As String
        Get
            Return ResourceManager.GetString("E_END", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_HTR_LOG() As String
        Get
            Return ResourceManager.GetString("E_HTR_LOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_KIJYUN() As String
        Get
            Return ResourceManager.GetString("E_KIJYUN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_SELECT() As String
        Get
            Return ResourceManager.GetString("E_SELECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_START() As String
        Get
            Return ResourceManager.GetString("E_START", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EDIT_TEMP() As String
        Get
            Return ResourceManager.GetString("EDIT_TEMP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EDIT_TIME() As String
        Get
            Return ResourceManager.GetString("EDIT_TIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property END_TIME() As String
        Get
            Return ResourceManager.GetString("END_TIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_HUMI() As String
        Get
            Return ResourceManager.GetString("ERA_HUMI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_PRES() As String
        Get
            Return ResourceManager.GetString("ERA_PRES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_PRESh() As String
        Get
            Return ResourceManager.GetString("ERA_PRESh", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_PRESk() As String
        Get
            Return ResourceManager.GetString("ERA_PRESk", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_SET() As String
        Get
            Return ResourceManager.GetString("ERA_SET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_START() As String
        Get
            Return ResourceManager.GetString("ERA_START", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_TEMP() As String
        Get
            Return ResourceManager.GetString("ERA_TEMP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXP() As String
        Get
            Return ResourceManager.GetString("EXP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXP_MODE() As String
        Get
            Return ResourceManager.GetString("EXP_MODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILE_COMMENT() As String
        Get
            Return ResourceManager.GetString("FILE_COMMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILE_LENGTH_ERR() As String
        Get
            Return ResourceManager.GetString("FILE_LENGTH_ERR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILE_NAME() As String
        Get
            Return ResourceManager.GetString("FILE_NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FONT() As String
        Get
            Return ResourceManager.GetString("FONT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FONT_DEF() As String
        Get
            Return ResourceManager.GetString("FONT_DEF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_DAY() As String
        Get
            Return ResourceManager.GetString("G_DAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_DELTA() As String
        Get
            Return ResourceManager.GetString("G_DELTA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_DO() As String
        Get
            Return ResourceManager.GetString("G_DO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_DO2() As String
        Get
            Return ResourceManager.GetString("G_DO2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_hPa() As String
        Get
            Return ResourceManager.GetString("G_hPa", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_hPa2() As String
        Get
            Return ResourceManager.GetString("G_hPa2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_HUMI() As String
        Get
            Return ResourceManager.GetString("G_HUMI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_kPa() As String
        Get
            Return ResourceManager.GetString("G_kPa", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_kPa2() As String
        Get
            Return ResourceManager.GetString("G_kPa2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_MPa() As String
        Get
            Return ResourceManager.GetString("G_MPa", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_MPa2() As String
        Get
            Return ResourceManager.GetString("G_MPa2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_PRES() As String
        Get
            Return ResourceManager.GetString("G_PRES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_PRES2() As String
        Get
            Return ResourceManager.GetString("G_PRES2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_PRH() As String
        Get
            Return ResourceManager.GetString("G_PRH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_PRH2() As String
        Get
            Return ResourceManager.GetString("G_PRH2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_TEMP() As String
        Get
            Return ResourceManager.GetString("G_TEMP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_1() As String
        Get
            Return ResourceManager.GetString("GL_1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_10() As String
        Get
            Return ResourceManager.GetString("GL_10", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_2() As String
        Get
            Return ResourceManager.GetString("GL_2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_3() As String
        Get
            Return ResourceManager.GetString("GL_3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_4() As String
        Get
            Return ResourceManager.GetString("GL_4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_5() As String
        Get
            Return ResourceManager.GetString("GL_5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_6() As String
        Get
            Return ResourceManager.GetString("GL_6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_7() As String
        Get
            Return ResourceManager.GetString("GL_7", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_8() As String
        Get
            Return ResourceManager.GetString("GL_8", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_9() As String
        Get
            Return ResourceManager.GetString("GL_9", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_AIRPV() As String
        Get
            Return ResourceManager.GetString("GL_AIRPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_CANCEL() As String
        Get
            Return ResourceManager.GetString("GL_CANCEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_COLOR() As String
        Get
            Return ResourceManager.GetString("GL_COLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_HUMIPV() As String
        Get
            Return ResourceManager.GetString("GL_HUMIPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_HUMIPV1() As String
        Get
            Return ResourceManager.GetString("GL_HUMIPV1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_HUMIPV2() As String
        Get
            Return ResourceManager.GetString("GL_HUMIPV2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_HUMIPV3() As String
        Get
            Return ResourceManager.GetString("GL_HUMIPV3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_HUMIPV4() As String
        Get
            Return ResourceManager.GetString("GL_HUMIPV4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_HUMISV() As String
        Get
            Return ResourceManager.GetString("GL_HUMISV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_OK() As String
        Get
            Return ResourceManager.GetString("GL_OK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_PRESPV() As String
        Get
            Return ResourceManager.GetString("GL_PRESPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_PRESSV() As String
        Get
            Return ResourceManager.GetString("GL_PRESSV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_SAMPLEPV() As String
        Get
            Return ResourceManager.GetString("GL_SAMPLEPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_SAMPLEPV1() As String
        Get
            Return ResourceManager.GetString("GL_SAMPLEPV1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_SAMPLEPV2() As String
        Get
            Return ResourceManager.GetString("GL_SAMPLEPV2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_SAMPLEPV3() As String
        Get
            Return ResourceManager.GetString("GL_SAMPLEPV3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_SAMPLEPV4() As String
        Get
            Return ResourceManager.GetString("GL_SAMPLEPV4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_SAMPLEPV5() As String
        Get
            Return ResourceManager.GetString("GL_SAMPLEPV5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_SAMPLESV() As String
        Get
            Return ResourceManager.GetString("GL_SAMPLESV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_STY() As String
        Get
            Return ResourceManager.GetString("GL_STY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_STY1() As String
        Get
            Return ResourceManager.GetString("GL_STY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_STY2() As String
        Get
            Return ResourceManager.GetString("GL_STY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_STY3() As String
        Get
            Return ResourceManager.GetString("GL_STY3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_STY4() As String
        Get
            Return ResourceManager.GetString("GL_STY4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_STY5() As String
        Get
            Return ResourceManager.GetString("GL_STY5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_TAI() As String
        Get
            Return ResourceManager.GetString("GL_TAI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_TEMPPV() As String
        Get
            Return ResourceManager.GetString("GL_TEMPPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_TEMPPV1() As String
        Get
            Return ResourceManager.GetString("GL_TEMPPV1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_TEMPPV2() As String
        Get
            Return ResourceManager.GetString("GL_TEMPPV2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_TEMPPV3() As String
        Get
            Return ResourceManager.GetString("GL_TEMPPV3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_TEMPPV4() As String
        Get
            Return ResourceManager.GetString("GL_TEMPPV4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_TEMPSV() As String
        Get
            Return ResourceManager.GetString("GL_TEMPSV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_WALLTEMPPV() As String
        Get
            Return ResourceManager.GetString("GL_WALLTEMPPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_WALLTEMPSV() As String
        Get
            Return ResourceManager.GetString("GL_WALLTEMPSV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GR_SET() As String
        Get
            Return ResourceManager.GetString("GR_SET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KARA() As String
        Get
            Return ResourceManager.GetString("KARA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KIND_CHK() As String
        Get
            Return ResourceManager.GetString("KIND_CHK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KIND_EDIT() As String
        Get
            Return ResourceManager.GetString("KIND_EDIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LIST_NAME() As String
        Get
            Return ResourceManager.GetString("LIST_NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LOG_COUNT() As String
        Get
            Return ResourceManager.GetString("LOG_COUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_ACC_ERR() As String
        Get
            Return ResourceManager.GetString("M_ACC_ERR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_CHB_EXS() As String
        Get
            Return ResourceManager.GetString("M_CHB_EXS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_CHB_SEL() As String
        Get
            Return ResourceManager.GetString("M_CHB_SEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_DBL_STY() As String
        Get
            Return ResourceManager.GetString("M_DBL_STY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_DISP() As String
        Get
            Return ResourceManager.GetString("M_DISP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_DISP_CLEARRC() As String
        Get
            Return ResourceManager.GetString("M_DISP_CLEARRC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_DISP_RC() As String
        Get
            Return ResourceManager.GetString("M_DISP_RC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_END() As String
        Get
            Return ResourceManager.GetString("M_END", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_EXP() As String
        Get
            Return ResourceManager.GetString("M_EXP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_FILE() As String
        Get
            Return ResourceManager.GetString("M_FILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_HELP() As String
        Get
            Return ResourceManager.GetString("M_HELP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_IMAGE() As String
        Get
            Return ResourceManager.GetString("M_IMAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_LEIN() As String
        Get
            Return ResourceManager.GetString("M_LEIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_MEMO() As String
        Get
            Return ResourceManager.GetString("M_MEMO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_MERGE() As String
        Get
            Return ResourceManager.GetString("M_MERGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_MERGE2() As String
        Get
            Return ResourceManager.GetString("M_MERGE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_MESSAGE() As String
        Get
            Return ResourceManager.GetString("M_MESSAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_OPEN() As String
        Get
            Return ResourceManager.GetString("M_OPEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_PTN1() As String
        Get
            Return ResourceManager.GetString("M_PTN1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_PTN2() As String
        Get
            Return ResourceManager.GetString("M_PTN2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_PTN3() As String
        Get
            Return ResourceManager.GetString("M_PTN3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_PTN4() As String
        Get
            Return ResourceManager.GetString("M_PTN4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_PTN5() As String
        Get
            Return ResourceManager.GetString("M_PTN5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_PTNNone() As String
        Get
            Return ResourceManager.GetString("M_PTNNone", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_READ() As String
        Get
            Return ResourceManager.GetString("M_READ", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_RUN() As String
        Get
            Return ResourceManager.GetString("M_RUN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_SAVE_OFF() As String
        Get
            Return ResourceManager.GetString("M_SAVE_OFF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_SET() As String
        Get
            Return ResourceManager.GetString("M_SET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_SET_RC() As String
        Get
            Return ResourceManager.GetString("M_SET_RC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_STOP() As String
        Get
            Return ResourceManager.GetString("M_STOP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_SYORI() As String
        Get
            Return ResourceManager.GetString("M_SYORI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_VER() As String
        Get
            Return ResourceManager.GetString("M_VER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MEMO() As String
        Get
            Return ResourceManager.GetString("MEMO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MIN() As String
        Get
            Return ResourceManager.GetString("MIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE1() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE10_1() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE10_1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE10_2() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE10_2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE2() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE3() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE4() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE5_E() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE5_E", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE6_E() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE6_E", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE7_1() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE7_1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE7_2() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE7_2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE7_3() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE7_3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE7_4() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE7_4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE7_5() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE7_5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE7_6() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE7_6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE7_7() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE7_7", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE8_E() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE8_E", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_EMESSAGE9() As String
        Get
            Return ResourceManager.GetString("MLOG_EMESSAGE9", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL1() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL2() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL3() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL3_A() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL3_A", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL4_E() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL4_E", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL4_S() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL4_S", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL5() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL6() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL7() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL7", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_LABEL8() As String
        Get
            Return ResourceManager.GetString("MLOG_LABEL8", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_MESSAGE1() As String
        Get
            Return ResourceManager.GetString("MLOG_MESSAGE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MLOG_TITLE() As String
        Get
            Return ResourceManager.GetString("MLOG_TITLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NASI() As String
        Get
            Return ResourceManager.GetString("NASI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OFF_F() As String
        Get
            Return ResourceManager.GetString("OFF_F", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ON_F() As String
        Get
            Return ResourceManager.GetString("ON_F", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUTFILE_DIVIDE() As String
        Get
            Return ResourceManager.GetString("OUTFILE_DIVIDE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PATTERN() As String
        Get
            Return ResourceManager.GetString("PATTERN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POINT() As String
        Get
            Return ResourceManager.GetString("POINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT() As String
        Get
            Return ResourceManager.GetString("PRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROCODE() As String
        Get
            Return ResourceManager.GetString("PROCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RANGE_IN() As String
        Get
            Return ResourceManager.GetString("RANGE_IN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RANGE_OUT() As String
        Get
            Return ResourceManager.GetString("RANGE_OUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC() As String
        Get
            Return ResourceManager.GetString("RC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_DELTADATE() As String
        Get
            Return ResourceManager.GetString("RC_DELTADATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_DELTATEMP() As String
        Get
            Return ResourceManager.GetString("RC_DELTATEMP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_DISP_ERR1() As String
        Get
            Return ResourceManager.GetString("RC_DISP_ERR1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_DISP_ERR2() As String
        Get
            Return ResourceManager.GetString("RC_DISP_ERR2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_ENDDATE() As String
        Get
            Return ResourceManager.GetString("RC_ENDDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_ENDTEMP() As String
        Get
            Return ResourceManager.GetString("RC_ENDTEMP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_KIND_RC() As String
        Get
            Return ResourceManager.GetString("RC_KIND_RC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_KIND_VAL() As String
        Get
            Return ResourceManager.GetString("RC_KIND_VAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_STARTDATE() As String
        Get
            Return ResourceManager.GetString("RC_STARTDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_STARTTEMP() As String
        Get
            Return ResourceManager.GetString("RC_STARTTEMP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RC_TANI() As String
        Get
            Return ResourceManager.GetString("RC_TANI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RCDISPSET_TI() As String
        Get
            Return ResourceManager.GetString("RCDISPSET_TI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RCEDIT() As String
        Get
            Return ResourceManager.GetString("RCEDIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RCEDIT_TI() As String
        Get
            Return ResourceManager.GetString("RCEDIT_TI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RCINF_EDIT_ERR() As String
        Get
            Return ResourceManager.GetString("RCINF_EDIT_ERR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RCINF_SET_ERR() As String
        Get
            Return ResourceManager.GetString("RCINF_SET_ERR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READ_PTN() As String
        Get
            Return ResourceManager.GetString("READ_PTN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESET_ZOOM() As String
        Get
            Return ResourceManager.GetString("RESET_ZOOM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESTORE() As String
        Get
            Return ResourceManager.GetString("RESTORE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAMPLING() As String
        Get
            Return ResourceManager.GetString("SAMPLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEPATTERN() As String
        Get
            Return ResourceManager.GetString("SAVEPATTERN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_ALM_Bef() As String
        Get
            Return ResourceManager.GetString("SEARCH_ALM_Bef", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_ALM_Next() As String
        Get
            Return ResourceManager.GetString("SEARCH_ALM_Next", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_COM_Bef() As String
        Get
            Return ResourceManager.GetString("SEARCH_COM_Bef", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_COM_Next() As String
        Get
            Return ResourceManager.GetString("SEARCH_COM_Next", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_DATA_Bef() As String
        Get
            Return ResourceManager.GetString("SEARCH_DATA_Bef", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_DATA_Next() As String
        Get
            Return ResourceManager.GetString("SEARCH_DATA_Next", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_DATE() As String
        Get
            Return ResourceManager.GetString("SEARCH_DATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH_SEL() As String
        Get
            Return ResourceManager.GetString("SEARCH_SEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEC() As String
        Get
            Return ResourceManager.GetString("SEC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property select_file_1() As String
        Get
            Return ResourceManager.GetString("select_file_1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property select_file_2() As String
        Get
            Return ResourceManager.GetString("select_file_2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECT_FOLDER() As String
        Get
            Return ResourceManager.GetString("SELECT_FOLDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property START_TIME() As String
        Get
            Return ResourceManager.GetString("START_TIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property START_UP_FAIL() As String
        Get
            Return ResourceManager.GetString("START_UP_FAIL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT() As String
        Get
            Return ResourceManager.GetString("STAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT_ALARM() As String
        Get
            Return ResourceManager.GetString("STAT_ALARM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT_ECO() As String
        Get
            Return ResourceManager.GetString("STAT_ECO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT_OFF() As String
        Get
            Return ResourceManager.GetString("STAT_OFF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT_RUN() As String
        Get
            Return ResourceManager.GetString("STAT_RUN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT_STOP() As String
        Get
            Return ResourceManager.GetString("STAT_STOP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT_WARN() As String
        Get
            Return ResourceManager.GetString("STAT_WARN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property T_EDIT_CLEAR() As String
        Get
            Return ResourceManager.GetString("T_EDIT_CLEAR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property T_LANGUAGE_CHG() As String
        Get
            Return ResourceManager.GetString("T_LANGUAGE_CHG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TAITL() As String
        Get
            Return ResourceManager.GetString("TAITL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TEMP_CHK() As String
        Get
            Return ResourceManager.GetString("TEMP_CHK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TEMP_SET() As String
        Get
            Return ResourceManager.GetString("TEMP_SET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME_CHK() As String
        Get
            Return ResourceManager.GetString("TIME_CHK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME_SIGNAL() As String
        Get
            Return ResourceManager.GetString("TIME_SIGNAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME1() As String
        Get
            Return ResourceManager.GetString("TIME1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME12() As String
        Get
            Return ResourceManager.GetString("TIME12", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME12DAY() As String
        Get
            Return ResourceManager.GetString("TIME12DAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME24() As String
        Get
            Return ResourceManager.GetString("TIME24", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME3() As String
        Get
            Return ResourceManager.GetString("TIME3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME3DAY() As String
        Get
            Return ResourceManager.GetString("TIME3DAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME6() As String
        Get
            Return ResourceManager.GetString("TIME6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TIME6DAY() As String
        Get
            Return ResourceManager.GetString("TIME6DAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VER_1() As String
        Get
            Return ResourceManager.GetString("VER_1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VER_2() As String
        Get
            Return ResourceManager.GetString("VER_2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VER_3() As String
        Get
            Return ResourceManager.GetString("VER_3", resourceCulture)
        End Get
    End Property
End Class
