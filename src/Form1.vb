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

#End Region

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lab_RCStartTemp4_H As System.Windows.Forms.Label
    Friend WithEvents lab_RCEndDate4_H As System.Windows.Forms.Label
    Friend WithEvents lab_RCStartDate4_H As System.Windows.Forms.Label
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
    Friend WithEvents cmd_Camera As System.Windows.Forms.Button

End Class
