''' <summary>
''' Shows a fading logo: on Shown the form hides itself, loads the SplashScreen resource image into
''' LogoPic and starts Timer1, whose 100 ms ticks each add 0.04 to Opacity until it reaches 1, so a
''' fade from 0 takes roughly 25 ticks, about 2.5 seconds. SetVisible lets other threads show or
''' hide the form. It skips the call once the form is disposed or before a handle exists, and
''' otherwise marshals to the UI thread with the flag carried in the EventHandler's sender argument.
''' </summary>
Public Class LogoForm

    Private Sub LogoForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Get the resource manager for the assembly of this form
        Dim assy As System.Reflection.Assembly = Me.[GetType]().Assembly
        Dim rm As New System.Resources.ResourceManager(assy.[GetName]().Name.ToString().Replace("-", "_") + ".SplashScreen", assy)

        Me.Visible = False
        '設定で作成したイメージリソースを取り出し
        LogoPic.Image = CType(rm.GetObject("MainLayoutPanel.BackgroundImage"), Bitmap)
        Timer1.Interval = 100
        Timer1.Start()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Me.Opacity < 1 Then
            Me.Opacity += 0.04R
        Else
            Me.Timer1.Stop()
        End If
    End Sub

    Friend Sub SetVisible(visible As Boolean)
        If Not Me.IsDisposed AndAlso Me.IsHandleCreated Then
            If Me.InvokeRequired Then
                Me.Invoke(New EventHandler(AddressOf SetVisiblePrivate), New Object() {visible, Nothing})
            Else
                SetVisiblePrivate(visible, Nothing)
            End If
        End If
    End Sub

#Region "Method"
    Private Sub SetVisiblePrivate(sender As Object, e As EventArgs)
        Me.Visible = CBool(sender)
    End Sub
#End Region
End Class
