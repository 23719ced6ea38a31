Namespace Hello_World
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents picSmile As System.Windows.Forms.PictureBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents picFrown As System.Windows.Forms.PictureBox
    Friend WithEvents picHappy As System.Windows.Forms.PictureBox

    'The faces' art is missing: each picture is a blank placeholder.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.picSmile = New System.Windows.Forms.PictureBox()
        Me.picFrown = New System.Windows.Forms.PictureBox()
        Me.picHappy = New System.Windows.Forms.PictureBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.picSmile.SetBounds(24, 24, 64, 64)
        Me.picFrown.SetBounds(112, 24, 64, 64)
        Me.picHappy.SetBounds(200, 24, 64, 64)
        Me.picSmile.BackColor = System.Drawing.Color.White
        Me.picFrown.BackColor = System.Drawing.Color.White
        Me.picHappy.BackColor = System.Drawing.Color.White
        Me.lblMessage.SetBounds(24, 104, 240, 23)
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExit.SetBounds(106, 140, 75, 23)
        Me.btnExit.Text = "Exit"
        Me.ClientSize = New System.Drawing.Size(288, 184)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.picSmile, Me.picFrown, Me.picHappy, Me.lblMessage, Me.btnExit})
        Me.Text = "Hello World"
    End Sub
End Class
End Namespace
