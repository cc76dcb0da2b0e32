''' <summary>
''' The "please wait" form that SDメモリカード出力_Click shows while it writes the .poi files.
''' </summary>
Public Class お待ち下さいForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim お待ち下さい As New System.Windows.Forms.Label()
        お待ち下さい.AutoSize = True
        お待ち下さい.Location = New System.Drawing.Point(24, 24)
        お待ち下さい.Text = "処理中です。しばらくお待ち下さい。"
        Me.ClientSize = New System.Drawing.Size(320, 72)
        Me.Controls.Add(お待ち下さい)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gorilla tool"
    End Sub
End Class
