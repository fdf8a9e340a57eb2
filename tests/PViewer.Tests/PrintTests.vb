Imports System.Drawing.Printing

''' <summary>Printing from the graph view (cmd_Print): the list page(s) with the memos, then the graph page.</summary>
Public Class PrintTests

    ''' <summary>
    ''' Opens a 120-record log with a memo on each of the first memoCount records, shows it as a
    ''' graph and presses Print; the print dialog is answered with OK or Cancel and the pages go to
    ''' a PreviewPrintController. Returns the pages printed.
    ''' </summary>
    Private Shared Function PrintedPages(ByVal memoCount As Integer, ByVal answer As DialogResult) As PreviewPageInfo()
        Dim frm As Form1 = LoadedForm1()
        Dim file As String = MakeClg("print.clg", 120)
        IO.File.WriteAllLines(file.Replace(".clg", "m.clg"), Enumerable.Range(0, memoCount).Select( _
                              Function(k) New Date(2024, 1, 1).AddMinutes(k).ToString("yyyy/MM/dd HH:mm:ss") & ",memo " & k))
        Dim preview As New PreviewPrintController
        Dim opened As Integer = 0
        frm.PrintDocument1.PrintController = preview
        Try
            WithDialogs(Sub(f)
                            opened += 1
                            Dim button As IButtonControl = If(answer = DialogResult.OK, f.AcceptButton, f.CancelButton)
                            If button Is Nothing Then f.Close() Else button.PerformClick()
                        End Sub, _
                        Sub()
                            If frm.GrB_Graph.Visible Then frm.cmd_List.PerformClick()
                            CallPrivate(frm, "OpenLogFile", file)
                            frm.cmd_Graph.PerformClick()
                            frm.cmd_Print.PerformClick()
                            frm.cmd_List.PerformClick()
                        End Sub)
        Finally
            frm.PrintDocument1.PrintController = Nothing
        End Try
        ' Only the print dialog opened.
        Assert.Equal(1, opened)
        Return preview.GetPreviewPageInfo()
    End Function

    <Fact>
    Public Sub PrintButton_PrintsTheListPageThenTheGraphPage()
        Assert.Equal(2, PrintedPages(2, DialogResult.OK).Length)
    End Sub

    <Theory>
    <InlineData(60, 3)>
    <InlineData(0, 2)>
    Public Sub Memos_RunOnToFurtherListPagesBeforeTheGraph(ByVal memos As Integer, ByVal pages As Integer)
        Assert.Equal(pages, PrintedPages(memos, DialogResult.OK).Length)
    End Sub

    <Fact>
    Public Sub CancelInThePrintDialog_PrintsNothing()
        Assert.Empty(PrintedPages(2, DialogResult.Cancel))
    End Sub

End Class
