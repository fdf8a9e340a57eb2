' Fills in the display text of the form's menus, labels, buttons, group boxes and period combo by
' looking each one up by key through rm.getString, and builds the transparent toolbar bitmaps.
' Init_SetString reads the shared fields rm, g_cInitData and intTransparentRGB, so both objects
' must exist before it runs. It stores four bitmaps in bmpGraph, bmpGraphSelect, bmpList and
' bmpListSelect, but it assigns only two of them to buttons.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Iniファイルからの文字列を作成"
    Private Sub Init_SetString()

        '項目の文字列
        Me.Text = rm.getString("TAITL")
        TSM_FILE.Text = rm.getString("M_FILE")
        TSM_FILE_Open.Text = rm.getString("M_OPEN")
        TSM_CAMERA_Dir.Text = rm.getString("M_IMAGE")
        TSM_FILE_Memo_Save.Text = rm.getString("M_MEMO")
        TSM_FILE_CSV.Text = rm.getString("M_EXP")
        TSM_FILE_End.Text = rm.getString("M_END")

        TSM_Init.Text = rm.getString("M_SET")
        TSM_FILE_MergeLog.Text = rm.getString("M_MERGE")
        TSM_Init_Line.Text = rm.getString("M_LEIN")

        TSM_Help.Text = rm.getString("M_HELP")
        TSM_Help_Ver.Text = rm.getString("M_VER")

        TSM_Init_RC.Text = rm.getString("M_SET_RC")
        TSM_Disp.Text = rm.getString("M_DISP")
        TSM_Disp_RC.Text = rm.getString("M_DISP_RC")
        TSM_Disp_RC_Ptn1.Text = rm.getString("M_PTN1")
        TSM_Disp_RC_PtnNone.Text = rm.getString("M_PTNNone")
        TSM_Disp_RC_Ptn2.Text = rm.getString("M_PTN2")
        TSM_Disp_RC_Ptn3.Text = rm.getString("M_PTN3")
        TSM_Disp_RC_Ptn4.Text = rm.getString("M_PTN4")
        TSM_Disp_RC_Ptn5.Text = rm.getString("M_PTN5")
        TSM_Disp_ClearRC.Text = rm.getString("M_DISP_CLEARRC")

        lab_Type_H.Text = rm.getString("PROCODE")
        lab_ChbName_H.Text = rm.getString("CHB_NAME")
        lab_Sampling_H.Text = rm.getString("SAMPLING")
        lab_StartTime_H.Text = rm.getString("START_TIME")
        lab_EndTime_H.Text = rm.getString("END_TIME")

        lab_LogCnt_H.Text = rm.getString("LOG_COUNT")
        lab_FileMemo_H.Text = rm.getString("FILE_COMMENT")

        ' The list-side (_L) and graph-side (_G) search controls share the SEARCH_SEL,
        ' SEARCH_COM_Bef and SEARCH_COM_Next keys, so changing one of those texts changes both
        ' views.
        cmd_Search_L.Text = rm.getString("SEARCH_DATE")
        GrB_Select_L.Text = rm.getString("SEARCH_SEL")

        cmd_AlarmBef_L.Text = rm.getString("SEARCH_ALM_Bef")
        cmd_AlarmNext_L.Text = rm.getString("SEARCH_ALM_Next")
        cmd_ComBef_L.Text = rm.getString("SEARCH_COM_Bef")
        cmd_ComNext_L.Text = rm.getString("SEARCH_COM_Next")

        GrB_Select_G.Text = rm.getString("SEARCH_SEL")
        cmd_DataBef_G.Text = rm.getString("SEARCH_DATA_Bef")
        cmd_DataNext_G.Text = rm.getString("SEARCH_DATA_Next")
        cmd_ComBef_G.Text = rm.getString("SEARCH_COM_Bef")
        cmd_ComNext_G.Text = rm.getString("SEARCH_COM_Next")

        cmd_Camera.Text = rm.getString("CAMERA_IMAGE")

        GrB_State.Text = rm.getString("STAT")
        ' The " : " suffix is added in code rather than kept in the string table, so these state
        ' headers read "caption : value" whatever the translation holds.
        lab_OFF_H.Text = rm.getString("STAT_OFF") & " : "
        lab_STOP_H.Text = rm.getString("STAT_STOP") & " : "
        lab_ALARM_H.Text = rm.getString("STAT_ALARM") & " : "
        lab_WARNING_H.Text = rm.getString("STAT_WARN") & " : "
        lab_RUN_H.Text = rm.getString("STAT_RUN") & " : "
        lab_State_H.Text = rm.getString("STAT") & " : "
        lab_ECO_H.Text = rm.getString("STAT_ECO") & " : "

        cmd_Graph.Text = rm.getString("DISP_GRAPH")
        ' Each image is a new Bitmap copied from the resource, and pixels of the intTransparentRGB
        ' colour are then made transparent. FromOle reads the integer as an OLE colour in
        ' 0x00BBGGRR order, so &H0000FF would map to red.
        bmpGraph = New Bitmap(My.Resources.Graph)
        bmpGraph.MakeTransparent(ColorTranslator.FromOle(intTransparentRGB))

        bmpGraphSelect = New Bitmap(My.Resources.GraphSelect)
        bmpGraphSelect.MakeTransparent(ColorTranslator.FromOle(intTransparentRGB))

        ' The graph button starts with its plain image and the list button (below) with its
        ' "Select" image. The other two bitmaps are only kept in fields here.
        cmd_Graph.Image = bmpGraph

        cmd_List.Text = rm.getString("DISP_LIST")
        bmpList = New Bitmap(My.Resources.List)
        bmpList.MakeTransparent(ColorTranslator.FromOle(intTransparentRGB))

        bmpListSelect = New Bitmap(My.Resources.ListSelect)
        bmpListSelect.MakeTransparent(ColorTranslator.FromOle(intTransparentRGB))

        cmd_List.Image = bmpListSelect


        '[ToolStrip]CSV出力の文字列
        CHK_Exp.Text = rm.getString("EXP")

        '[ToolStrip]印刷の文字列
        cmd_Print.Text = rm.getString("PRINT")
        ' Bit is declared as Object, so MakeTransparent is resolved late at run time. This print
        ' image is not kept in any field.
        Dim Bit As Object = New Bitmap(My.Resources.Print)
        Bit.MakeTransparent(ColorTranslator.FromOle(intTransparentRGB))
        cmd_Print.Image = Bit

        '[ToolStrip]初期化の文字列
        cmd_Undo.Text = rm.getString("RESET_ZOOM")


        'グラフ設定
        GrB_Init.Text = rm.getString("DISP_SET")
        cmd_Init.Text = rm.getString("GR_SET")

        ' Label26, Label30 and Label28 all show the same KARA text. Each sits after the ERA_ label
        ' named by the neighbouring line, so the pairing follows these assignments, not the label
        ' numbers.
        Label25.Text = rm.getString("ERA_TEMP")
        Label26.Text = rm.getString("KARA")
        Label27.Text = rm.getString("ERA_HUMI")
        Label30.Text = rm.getString("KARA")
        Label29.Text = rm.getString("ERA_PRES")
        Label28.Text = rm.getString("KARA")
        Label31.Text = rm.getString("ERA_SET")
        GrB_NowData.Text = rm.getString("POINT")

        lab_SetStartTime_H.Text = rm.getString("ERA_START")

        'メモ
        Lab_Memo_H.Text = rm.getString("MEMO")

        ' This caption does not come from rm. It is built from the configured date format in upper
        ' case, so "yyyy/MM/dd" gives "[ YYYY/MM/DD ] :".
        lab_DateTime_H.Text = "[ " & g_cInitData.DateFormatString.ToUpper() & " ] :"


        '最適化(グラフ期間)

        cmb_Graph_Days.Items.Clear()

        ' The items are cleared first so that a repeated call does not stack duplicates. The add
        ' order fixes what each SelectedIndex means, with index 0 being TIME1 and index 7 being
        ' TIME12DAY.
        cmb_Graph_Days.Items.Add(rm.getString("TIME1"))
        cmb_Graph_Days.Items.Add(rm.getString("TIME3"))
        cmb_Graph_Days.Items.Add(rm.getString("TIME6"))
        cmb_Graph_Days.Items.Add(rm.getString("TIME12"))
        cmb_Graph_Days.Items.Add(rm.getString("TIME24"))
        cmb_Graph_Days.Items.Add(rm.getString("TIME3DAY"))
        cmb_Graph_Days.Items.Add(rm.getString("TIME6DAY"))
        cmb_Graph_Days.Items.Add(rm.getString("TIME12DAY"))

        ' Choosing index 0 raises SelectedIndexChanged whenever the index actually changes, for
        ' example after the Clear above, so any handler on the combo runs during this method.
        cmb_Graph_Days.SelectedIndex = 0

        'RC
        GrB_RC.Text = rm.getString("RC")
        ' The five RC panels, numbered 1 to 5, get identical header captions. Supporting another
        ' panel would need six more assignments here, one for each of its headers.
        lab_RCStartDate1_H.Text = rm.getString("RC_STARTDATE")
        lab_RCStartDate2_H.Text = rm.getString("RC_STARTDATE")
        lab_RCStartDate3_H.Text = rm.getString("RC_STARTDATE")
        lab_RCStartDate4_H.Text = rm.getString("RC_STARTDATE")
        lab_RCStartDate5_H.Text = rm.getString("RC_STARTDATE")
        lab_RCEndDate1_H.Text = rm.getString("RC_ENDDATE")
        lab_RCEndDate2_H.Text = rm.getString("RC_ENDDATE")
        lab_RCEndDate3_H.Text = rm.getString("RC_ENDDATE")
        lab_RCEndDate4_H.Text = rm.getString("RC_ENDDATE")
        lab_RCEndDate5_H.Text = rm.getString("RC_ENDDATE")
        lab_RCStartTemp1_H.Text = rm.getString("RC_STARTTEMP")
        lab_RCStartTemp2_H.Text = rm.getString("RC_STARTTEMP")
        lab_RCStartTemp3_H.Text = rm.getString("RC_STARTTEMP")
        lab_RCStartTemp4_H.Text = rm.getString("RC_STARTTEMP")
        lab_RCStartTemp5_H.Text = rm.getString("RC_STARTTEMP")
        lab_RCEndTemp1_H.Text = rm.getString("RC_ENDTEMP")
        lab_RCEndTemp2_H.Text = rm.getString("RC_ENDTEMP")
        lab_RCEndTemp3_H.Text = rm.getString("RC_ENDTEMP")
        lab_RCEndTemp4_H.Text = rm.getString("RC_ENDTEMP")
        lab_RCEndTemp5_H.Text = rm.getString("RC_ENDTEMP")
        lab_RCdeltaDate1_H.Text = rm.getString("RC_DELTADATE")
        lab_RCdeltaDate2_H.Text = rm.getString("RC_DELTADATE")
        lab_RCdeltaDate3_H.Text = rm.getString("RC_DELTADATE")
        lab_RCdeltaDate4_H.Text = rm.getString("RC_DELTADATE")
        lab_RCdeltaDate5_H.Text = rm.getString("RC_DELTADATE")
        lab_RCdeltaTemp1_H.Text = rm.getString("RC_DELTATEMP")
        lab_RCdeltaTemp2_H.Text = rm.getString("RC_DELTATEMP")
        lab_RCdeltaTemp3_H.Text = rm.getString("RC_DELTATEMP")
        lab_RCdeltaTemp4_H.Text = rm.getString("RC_DELTATEMP")
        lab_RCdeltaTemp5_H.Text = rm.getString("RC_DELTATEMP")
        lab_RC1_H.Text = rm.getString("RC")
        lab_RC2_H.Text = rm.getString("RC")
        lab_RC3_H.Text = rm.getString("RC")
        lab_RC4_H.Text = rm.getString("RC")
        lab_RC5_H.Text = rm.getString("RC")
        cmd_RCEdit.Text = rm.getString("RCEDIT")
        ' The caption of the RC clear button is taken from the READ_PTN key, so its text is edited
        ' under that key.
        cmd_RCEditClear.Text = rm.getString("READ_PTN")

    End Sub
#End Region


End Class
