''' <summary>
''' On load, sets the form's font to the family named by the FONT_DEF string, at size 9.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Font = New System.Drawing.Font(rm.getString("FONT_DEF").ToString, 9)
    End Sub
End Class
