''' <summary>
'''   一个强类型的资源类，用于查找本地化的字符串等。
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Class P_Viewer_zh_CHS

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
        MyBase.New()
    End Sub

    '<summary>
    '  返回此类使用的缓存的 ResourceManager 实例。
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                resourceMan = New Global.System.Resources.ResourceManager("P_Viewer.P-Viewer_zh-CHS", GetType(P_Viewer_zh_CHS).Assembly)
            End If
            Return resourceMan
        End Get
    End Property

    '<summary>
    '  使用此强类型资源类，为所有资源查找
    '  重写当前线程的 CurrentUICulture 属性。
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    Friend Shared ReadOnly Property BASE_DAY() As String
        Get
            Return ResourceManager.GetString("BASE_DAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHB_NAME() As String
        Get
            Return ResourceManager.GetString("CHB_NAME", resourceCulture)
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

    Friend Shared ReadOnly Property COL2() As String
        Get
            Return ResourceManager.GetString("COL2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COL27() As String
        Get
            Return ResourceManager.GetString("COL27", resourceCulture)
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

    Friend Shared ReadOnly Property CONFIRM() As String
        Get
            Return ResourceManager.GetString("CONFIRM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CSV_1() As String
        Get
            Return ResourceManager.GetString("CSV_1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CSV_2() As String
        Get
            Return ResourceManager.GetString("CSV_2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATA_NOTHING() As String
        Get
            Return ResourceManager.GetString("DATA_NOTHING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DAY() As String
        Get
            Return ResourceManager.GetString("DAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DBL_RUN() As String
        Get
            Return ResourceManager.GetString("DBL_RUN", resourceCulture)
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

    Friend Shared ReadOnly Property E_CHB_LOG() As String
        Get
            Return ResourceManager.GetString("E_CHB_LOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_CHB_NAME() As String
        Get
            Return ResourceManager.GetString("E_CHB_NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_CHB_SEL() As String
        Get
            Return ResourceManager.GetString("E_CHB_SEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_CHECK() As String
        Get
            Return ResourceManager.GetString("E_CHECK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_DAY() As String
        Get
            Return ResourceManager.GetString("E_DAY", resourceCulture)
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

    Friend Shared ReadOnly Property E_ERC_LOG() As String
        Get
            Return ResourceManager.GetString("E_ERC_LOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_ERC_SEL() As String
        Get
            Return ResourceManager.GetString("E_ERC_SEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_KIJYUN() As String
        Get
            Return ResourceManager.GetString("E_KIJYUN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property E_OUT() As String
        Get
            Return ResourceManager.GetString("E_OUT", resourceCulture)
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

    Friend Shared ReadOnly Property END_CHE() As String
        Get
            Return ResourceManager.GetString("END_CHE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property END_TAI() As String
        Get
            Return ResourceManager.GetString("END_TAI", resourceCulture)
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

    Friend Shared ReadOnly Property ERA_SET() As String
        Get
            Return ResourceManager.GetString("ERA_SET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERA_TEMP() As String
        Get
            Return ResourceManager.GetString("ERA_TEMP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERC_LOG() As String
        Get
            Return ResourceManager.GetString("ERC_LOG", resourceCulture)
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

    Friend Shared ReadOnly Property FILE_LENGTH_ERR() As String
        Get
            Return ResourceManager.GetString("FILE_LENGTH_ERR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILE_READ_AGAIN() As String
        Get
            Return ResourceManager.GetString("FILE_READ_AGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FONT() As String
        Get
            Return ResourceManager.GetString("FONT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FONT1() As String
        Get
            Return ResourceManager.GetString("FONT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property G_DAY() As String
        Get
            Return ResourceManager.GetString("G_DAY", resourceCulture)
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

    Friend Shared ReadOnly Property GL_DECISION() As String
        Get
            Return ResourceManager.GetString("GL_DECISION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_HUMIPV() As String
        Get
            Return ResourceManager.GetString("GL_HUMIPV", resourceCulture)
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

    Friend Shared ReadOnly Property GL_PTCPV1() As String
        Get
            Return ResourceManager.GetString("GL_PTCPV1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_PTCPV2() As String
        Get
            Return ResourceManager.GetString("GL_PTCPV2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_PTCPV3() As String
        Get
            Return ResourceManager.GetString("GL_PTCPV3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_PTCPV4() As String
        Get
            Return ResourceManager.GetString("GL_PTCPV4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GL_PTCPV5() As String
        Get
            Return ResourceManager.GetString("GL_PTCPV5", resourceCulture)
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

    Friend Shared ReadOnly Property GL_TEMPSV() As String
        Get
            Return ResourceManager.GetString("GL_TEMPSV", resourceCulture)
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

    Friend Shared ReadOnly Property LANG() As String
        Get
            Return ResourceManager.GetString("LANG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LANG_CHS() As String
        Get
            Return ResourceManager.GetString("LANG_CHS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LANG_CHT() As String
        Get
            Return ResourceManager.GetString("LANG_CHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LANG_ENG() As String
        Get
            Return ResourceManager.GetString("LANG_ENG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LANG_JPN() As String
        Get
            Return ResourceManager.GetString("LANG_JPN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LANG_KOR() As String
        Get
            Return ResourceManager.GetString("LANG_KOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_ACC_ERR() As String
        Get
            Return ResourceManager.GetString("M_ACC_ERR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_CHB() As String
        Get
            Return ResourceManager.GetString("M_CHB", resourceCulture)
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

    Friend Shared ReadOnly Property M_DAT_SEL() As String
        Get
            Return ResourceManager.GetString("M_DAT_SEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_DBL_STY() As String
        Get
            Return ResourceManager.GetString("M_DBL_STY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_DEL_ERR() As String
        Get
            Return ResourceManager.GetString("M_DEL_ERR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_DIR() As String
        Get
            Return ResourceManager.GetString("M_DIR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_END() As String
        Get
            Return ResourceManager.GetString("M_END", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_ERC() As String
        Get
            Return ResourceManager.GetString("M_ERC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_ERC_EXS() As String
        Get
            Return ResourceManager.GetString("M_ERC_EXS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_ERC_SEL() As String
        Get
            Return ResourceManager.GetString("M_ERC_SEL", resourceCulture)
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

    Friend Shared ReadOnly Property M_LEIN() As String
        Get
            Return ResourceManager.GetString("M_LEIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_LOG_READ() As String
        Get
            Return ResourceManager.GetString("M_LOG_READ", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_MEMO() As String
        Get
            Return ResourceManager.GetString("M_MEMO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_MEMO_SAVE() As String
        Get
            Return ResourceManager.GetString("M_MEMO_SAVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_OPEN() As String
        Get
            Return ResourceManager.GetString("M_OPEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_READ() As String
        Get
            Return ResourceManager.GetString("M_READ", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_RESEL() As String
        Get
            Return ResourceManager.GetString("M_RESEL", resourceCulture)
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

    Friend Shared ReadOnly Property M_SAVE_OK() As String
        Get
            Return ResourceManager.GetString("M_SAVE_OK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property M_SET() As String
        Get
            Return ResourceManager.GetString("M_SET", resourceCulture)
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

    Friend Shared ReadOnly Property MOVE1() As String
        Get
            Return ResourceManager.GetString("MOVE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOVE2() As String
        Get
            Return ResourceManager.GetString("MOVE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOVE3() As String
        Get
            Return ResourceManager.GetString("MOVE3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOVE4() As String
        Get
            Return ResourceManager.GetString("MOVE4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property N_DATA() As String
        Get
            Return ResourceManager.GetString("N_DATA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NASI() As String
        Get
            Return ResourceManager.GetString("NASI", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUTFILE_DIVIDE() As String
        Get
            Return ResourceManager.GetString("OUTFILE_DIVIDE", resourceCulture)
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

    Friend Shared ReadOnly Property RESET_ZOOM() As String
        Get
            Return ResourceManager.GetString("RESET_ZOOM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property START_UP_FAIL() As String
        Get
            Return ResourceManager.GetString("START_UP_FAIL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STAT_ALARM() As String
        Get
            Return ResourceManager.GetString("STAT_ALARM", resourceCulture)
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

    Friend Shared ReadOnly Property State_01() As String
        Get
            Return ResourceManager.GetString("State_01", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_02() As String
        Get
            Return ResourceManager.GetString("State_02", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_03() As String
        Get
            Return ResourceManager.GetString("State_03", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_05() As String
        Get
            Return ResourceManager.GetString("State_05", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_06() As String
        Get
            Return ResourceManager.GetString("State_06", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_10() As String
        Get
            Return ResourceManager.GetString("State_10", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_11() As String
        Get
            Return ResourceManager.GetString("State_11", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_12() As String
        Get
            Return ResourceManager.GetString("State_12", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_13() As String
        Get
            Return ResourceManager.GetString("State_13", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_14() As String
        Get
            Return ResourceManager.GetString("State_14", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_15() As String
        Get
            Return ResourceManager.GetString("State_15", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_16() As String
        Get
            Return ResourceManager.GetString("State_16", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_17() As String
        Get
            Return ResourceManager.GetString("State_17", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_18() As String
        Get
            Return ResourceManager.GetString("State_18", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_19() As String
        Get
            Return ResourceManager.GetString("State_19", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_21() As String
        Get
            Return ResourceManager.GetString("State_21", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_22() As String
        Get
            Return ResourceManager.GetString("State_22", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_23() As String
        Get
            Return ResourceManager.GetString("State_23", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_24() As String
        Get
            Return ResourceManager.GetString("State_24", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_25() As String
        Get
            Return ResourceManager.GetString("State_25", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_26() As String
        Get
            Return ResourceManager.GetString("State_26", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_27() As String
        Get
            Return ResourceManager.GetString("State_27", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_28() As String
        Get
            Return ResourceManager.GetString("State_28", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_29() As String
        Get
            Return ResourceManager.GetString("State_29", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_30() As String
        Get
            Return ResourceManager.GetString("State_30", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_31() As String
        Get
            Return ResourceManager.GetString("State_31", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_32() As String
        Get
            Return ResourceManager.GetString("State_32", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_33() As String
        Get
            Return ResourceManager.GetString("State_33", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_34() As String
        Get
            Return ResourceManager.GetString("State_34", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_35() As String
        Get
            Return ResourceManager.GetString("State_35", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_36() As String
        Get
            Return ResourceManager.GetString("State_36", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_37() As String
        Get
            Return ResourceManager.GetString("State_37", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_38() As String
        Get
            Return ResourceManager.GetString("State_38", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_40() As String
        Get
            Return ResourceManager.GetString("State_40", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_41() As String
        Get
            Return ResourceManager.GetString("State_41", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_42() As String
        Get
            Return ResourceManager.GetString("State_42", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_43() As String
        Get
            Return ResourceManager.GetString("State_43", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_44() As String
        Get
            Return ResourceManager.GetString("State_44", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_45() As String
        Get
            Return ResourceManager.GetString("State_45", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_46() As String
        Get
            Return ResourceManager.GetString("State_46", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_47() As String
        Get
            Return ResourceManager.GetString("State_47", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_48() As String
        Get
            Return ResourceManager.GetString("State_48", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_49() As String
        Get
            Return ResourceManager.GetString("State_49", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_50() As String
        Get
            Return ResourceManager.GetString("State_50", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_51() As String
        Get
            Return ResourceManager.GetString("State_51", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_52() As String
        Get
            Return ResourceManager.GetString("State_52", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_53() As String
        Get
            Return ResourceManager.GetString("State_53", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_54() As String
        Get
            Return ResourceManager.GetString("State_54", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_55() As String
        Get
            Return ResourceManager.GetString("State_55", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_56() As String
        Get
            Return ResourceManager.GetString("State_56", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_57() As String
        Get
            Return ResourceManager.GetString("State_57", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_58() As String
        Get
            Return ResourceManager.GetString("State_58", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_59() As String
        Get
            Return ResourceManager.GetString("State_59", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_60() As String
        Get
            Return ResourceManager.GetString("State_60", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_61() As String
        Get
            Return ResourceManager.GetString("State_61", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_62() As String
        Get
            Return ResourceManager.GetString("State_62", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_63() As String
        Get
            Return ResourceManager.GetString("State_63", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_64() As String
        Get
            Return ResourceManager.GetString("State_64", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_65() As String
        Get
            Return ResourceManager.GetString("State_65", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_66() As String
        Get
            Return ResourceManager.GetString("State_66", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_67() As String
        Get
            Return ResourceManager.GetString("State_67", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_68() As String
        Get
            Return ResourceManager.GetString("State_68", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_69() As String
        Get
            Return ResourceManager.GetString("State_69", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_70() As String
        Get
            Return ResourceManager.GetString("State_70", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_71() As String
        Get
            Return ResourceManager.GetString("State_71", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_72() As String
        Get
            Return ResourceManager.GetString("State_72", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property State_73() As String
        Get
            Return ResourceManager.GetString("State_73", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TAITL() As String
        Get
            Return ResourceManager.GetString("TAITL", resourceCulture)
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

    Friend Shared ReadOnly Property TIME6() As String
        Get
            Return ResourceManager.GetString("TIME6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNDO() As String
        Get
            Return ResourceManager.GetString("UNDO", resourceCulture)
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
