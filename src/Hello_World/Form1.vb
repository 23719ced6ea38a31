Imports System.ComponentModel

Namespace Hello_World
Public Class Form1
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Windows Forms needs a single-threaded apartment, so keep this attribute on the entry
        ''' point.
        ''' </summary>
        <STAThread()> _
        Public Shared Sub Main()
            ' This blocks until the form closes, which ends the program.
            Application.Run(New Form1())
        End Sub

#Region " Windows Form Designer generated code "

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
        End Sub

#End Region

        Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            ' Closing the main form ends Application.Run, so this quits the app.
            Close()
        End Sub

        ''' <summary>
        ''' Each handler sets all three borders so only one picture stays sunken; a new picture must
        ''' be added to every handler.
        ''' </summary>
        Private Sub picSmile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSmile.Click
            picSmile.BorderStyle = BorderStyle.Fixed3D         ' draw a border
            picFrown.BorderStyle = BorderStyle.None            ' no border
            picHappy.BorderStyle = BorderStyle.None            ' no border
            lblMessage.Text = "Hello, world!"
        End Sub

        Private Sub picFrown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFrown.Click
            picSmile.BorderStyle = BorderStyle.None         ' no border
            picFrown.BorderStyle = BorderStyle.Fixed3D      ' draw a border
            picHappy.BorderStyle = BorderStyle.None         ' no border
            lblMessage.Text = "Good-bye, cruel world!"
        End Sub

        Private Sub picHappy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHappy.Click
            picSmile.BorderStyle = BorderStyle.None         ' no border
            picFrown.BorderStyle = BorderStyle.None         ' no border
            picHappy.BorderStyle = BorderStyle.Fixed3D      ' draw a border
            lblMessage.Text = "I`m going to DisneyWorld!"
        End Sub
End Class
End Namespace
