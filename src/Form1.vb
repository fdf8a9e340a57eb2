Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "  Declare"

#Region "  Global constant"
#End Region

#Region "Temp,RC_Pressure"
    ''' <summary>
    ''' Typed as Object, so any use of these beyond Object's own members is late-bound and needs
    ''' Option Strict Off. A misspelled member then fails only when that line runs, not at compile
    ''' time.
    ''' </summary>
    Private bmpList As Object
    Private bmpListSelect As Object
    Private bmpGraph As Object
    Private bmpGraphSelect As Object

#Region ""
#End Region
#End Region

#Region "圧力単位切り替え対応"
#End Region

#End Region

#Region "Function"
    ''' <summary>
    ''' Load builds g_cInitData before anything else, and Form1_Shown later calls into the same
    ''' object, so it must exist by the time Shown fires. Boot initialisation and the language
    ''' choice run first. Only then do the string setup, the dictionary setup and the display setup
    ''' calls run.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        g_cInitData = New InitData
        g_cInitData.BootedInit()
        g_cInitData.SetLanguage()
        gDataTableSetString()
        Init_SetString()
        gc_HtrFile.DictInit()

        ' RCデータ表示文字列TextBox
        For i As Integer = 0 To 4
            ' The loop index is 0 to 4, but control names use i + 1. For example, i = 0 fills slot
            ' 0 from txt_RCStartDate1, and i = 4 fills slot 4 from txt_RCStartDate5. The seven
            ' arrays therefore each hold the five RC groups in the same slot order.
            ColRCStartDate(i) = CType(GetControl(Me, "txt_RCStartDate" & (i + 1).ToString), TextBox)
            ColRCEndDate(i) = CType(GetControl(Me, "txt_RCEndDate" & (i + 1).ToString), TextBox)
            ColRCStartTemp(i) = CType(GetControl(Me, "txt_RCStartTemp" & (i + 1).ToString), TextBox)
            ColRCEndTemp(i) = CType(GetControl(Me, "txt_RCEndTemp" & (i + 1).ToString), TextBox)
            ColRCdeltaDate(i) = CType(GetControl(Me, "txt_RCdeltaDate" & (i + 1).ToString), TextBox)
            ColRCdeltaTemp(i) = CType(GetControl(Me, "txt_RCdeltaTemp" & (i + 1).ToString), TextBox)
            ColRC(i) = CType(GetControl(Me, "txt_RC" & (i + 1).ToString), TextBox)
        Next
        ' This call comes after the loop, so all five slots of every array are filled when it
        ' runs.
        ClearRCDataDisp()

        InitListDisp()
        ClearFileDisp()
        ' The two items are always opposite. When Lang equals LANG_ENG, Japanese is enabled and
        ' English is disabled, so only a switch to the other language is offered.
        JapaneseJToolStripMenuItem.Enabled = (g_cInitData.Lang = LANG_ENG)
        EnglishEToolStripMenuItem.Enabled = (g_cInitData.Lang <> LANG_ENG)
        ' Records the window state as it stands at load time, before the form is first shown.
        g_windowState = Me.WindowState
        ' The splash fades in while the main form loads.
        TryCast(My.Application.SplashScreen, LogoForm)?.SetVisible(True)
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires once, after Load has finished and the form is first displayed.
        g_cInitData.ActivateForm(Me)
    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file-list drops are accepted. Copy makes the drop allowed, so DragDrop is raised.
        ' None refuses the drop, so DragDrop never runs for other data.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' autoConvert is False, so only data stored in the FileDrop format itself is returned.
        Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' The memo check runs before the new log opens, the same order TSM_FILE_End_Click uses
        ' before closing.
        MemoUpdateCheck()
        ' Only the first dropped path is opened. Any further files in the same drop are ignored.
        OpenLogFile(files(0))
    End Sub

    Private Sub TSM_FILE_End_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSM_FILE_End.Click
        ' The memo check runs before Close, so it happens while the form is still open.
        MemoUpdateCheck()
        Me.Close()
    End Sub
#End Region

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lab_RCStartTemp4_H As System.Windows.Forms.Label
    Friend WithEvents lab_RCEndDate4_H As System.Windows.Forms.Label
    Friend WithEvents lab_RCStartDate4_H As System.Windows.Forms.Label
    ''' <summary>
    ''' These controls are also found by name in Form1_Load. For example, "txt_RCStartDate" &amp; 4
    ''' must match this field's control name, so renaming one breaks that lookup.
    ''' </summary>
    Friend WithEvents txt_RCStartDate4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_RCEndDate4 As System.Windows.Forms.TextBox
    Friend WithEvents grb_RC5 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_RC5 As System.Windows.Forms.TextBox
    Friend WithEvents lab_RC5_H As System.Windows.Forms.Label
    Friend WithEvents txt_RCdeltaTemp5 As System.Windows.Forms.TextBox
    Friend WithEvents lab_RCdeltaTemp5_H As System.Windows.Forms.Label
    Friend WithEvents txt_RCdeltaDate5 As System.Windows.Forms.TextBox
    Friend WithEvents lab_RCdeltaDate5_H As System.Windows.Forms.Label
    Friend WithEvents txt_RCEndTemp5 As System.Windows.Forms.TextBox
    Friend WithEvents lab_RCEndTemp5_H As System.Windows.Forms.Label
    Friend WithEvents txt_RCStartTemp5 As System.Windows.Forms.TextBox
    Friend WithEvents lab_RCStartTemp5_H As System.Windows.Forms.Label
    Friend WithEvents lab_RCEndDate5_H As System.Windows.Forms.Label
    Friend WithEvents txt_RCEndDate5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_RCStartDate5 As System.Windows.Forms.TextBox
    Friend WithEvents lab_RCStartDate5_H As System.Windows.Forms.Label
    Friend WithEvents TSM_Disp_ClearRC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lab_ECO_C As System.Windows.Forms.Label
    Friend WithEvents lab_ECO_H As System.Windows.Forms.Label
    Friend WithEvents lab_Type_H As System.Windows.Forms.Label
    Friend WithEvents txt_Type As System.Windows.Forms.TextBox
    Friend WithEvents TSM_CAMERA_Dir As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly. While that handler runs, the form does not repaint or take input.
    ''' </summary>
    Friend WithEvents ReloadTimer As System.Windows.Forms.Timer
    Friend WithEvents TSM_FILE_MergeLog As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' WithEvents lets handler methods attach to this button's events through Handles clauses.
    ''' </summary>
    Friend WithEvents cmd_Camera As System.Windows.Forms.Button

End Class
