<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVersion
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lab_Ver1 = New System.Windows.Forms.Label()
        Me.lab_Ver2 = New System.Windows.Forms.Label()
        Me.lab_Ver3 = New System.Windows.Forms.Label()
        Me.lab_Version = New System.Windows.Forms.Label()
        Me.cmd_Ok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lab_Ver1
        '
        Me.lab_Ver1.Location = New System.Drawing.Point(12, 12)
        Me.lab_Ver1.Name = "lab_Ver1"
        Me.lab_Ver1.Size = New System.Drawing.Size(316, 20)
        Me.lab_Ver1.TabIndex = 0
        Me.lab_Ver1.Text = "VER_1"
        Me.lab_Ver1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_Ver2
        '
        Me.lab_Ver2.Location = New System.Drawing.Point(12, 36)
        Me.lab_Ver2.Name = "lab_Ver2"
        Me.lab_Ver2.Size = New System.Drawing.Size(316, 20)
        Me.lab_Ver2.TabIndex = 1
        Me.lab_Ver2.Text = "VER_2"
        Me.lab_Ver2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_Ver3
        '
        Me.lab_Ver3.Location = New System.Drawing.Point(12, 60)
        Me.lab_Ver3.Name = "lab_Ver3"
        Me.lab_Ver3.Size = New System.Drawing.Size(316, 20)
        Me.lab_Ver3.TabIndex = 2
        Me.lab_Ver3.Text = "VER_3"
        Me.lab_Ver3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_Version
        '
        Me.lab_Version.Location = New System.Drawing.Point(12, 84)
        Me.lab_Version.Name = "lab_Version"
        Me.lab_Version.Size = New System.Drawing.Size(316, 20)
        Me.lab_Version.TabIndex = 3
        Me.lab_Version.Text = "Version"
        Me.lab_Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmd_Ok
        '
        Me.cmd_Ok.Location = New System.Drawing.Point(253, 116)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.Size = New System.Drawing.Size(75, 25)
        Me.cmd_Ok.TabIndex = 4
        Me.cmd_Ok.Text = "OK"
        Me.cmd_Ok.UseVisualStyleBackColor = True
        '
        'FrmVersion
        '
        Me.AcceptButton = Me.cmd_Ok
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmd_Ok
        Me.ClientSize = New System.Drawing.Size(340, 153)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.lab_Version)
        Me.Controls.Add(Me.lab_Ver3)
        Me.Controls.Add(Me.lab_Ver2)
        Me.Controls.Add(Me.lab_Ver1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVersion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Version"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lab_Ver1 As System.Windows.Forms.Label
    Friend WithEvents lab_Ver2 As System.Windows.Forms.Label
    Friend WithEvents lab_Ver3 As System.Windows.Forms.Label
    Friend WithEvents lab_Version As System.Windows.Forms.Label
    Friend WithEvents cmd_Ok As System.Windows.Forms.Button
End Class
