''' <summary>
''' Help > Version. Shows VER_1 to VER_3 from the language resources and the program's version;
''' OK closes it.
''' </summary>
Public Class FrmVersion
    Private Sub FrmVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title
        lab_Ver1.Text = rm.getString("VER_1")
        lab_Ver2.Text = rm.getString("VER_2")
        lab_Ver3.Text = rm.getString("VER_3")
        lab_Version.Text = "Version " & My.Application.Info.Version.ToString
        cmd_Ok.Text = rm.getString("GL_OK")

        ' AutoScaleMode is None, so this 9-point font leaves the fixed layout unscaled.
        Me.Font = New System.Drawing.Font(rm.getString("FONT_DEF").ToString, 9)
    End Sub

    Private Sub cmd_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Ok.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
