''' <summary>
''' Shows one camera photo. Form1 fills PictureBox1, Label1, ToolTip1 and the caption through the
''' default instance (My.Forms.Form5) and shows it modeless.
''' </summary>
Public Class Form5

End Class
