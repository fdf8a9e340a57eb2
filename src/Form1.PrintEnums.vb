' Declares two private enumerations nested in Form1: one picks list or graph printing, and the
' other numbers the printed values.
Imports System.Threading
Imports System.Data.OleDb
Imports P_Viewer.Utilities
Imports System.Resources


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Enum enmPrintMode
        PRINT_LIST = 0
        PRINT_GRAPH = 1
    End Enum
    Private Enum enmPrintRC
        No = 0
        StartDate = 1
        EndDate = 2
        StartTemp = 3
        EndTemp = 4
        DeltaDate = 5
        DeltaTemp = 6
        RC = 7
        ''' <summary>
        ''' PrintRCMax equals the count of the members before it, which run from 0 to 7.
        ''' </summary>
        PrintRCMax = 8
    End Enum

 End Class
