Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests
    <Fact>
    Public Sub ClickedFaceAloneIsSunkenAndShowsItsLine()
        Using form As New Hello_World.Form1()
            Dim faces = {form.picSmile, form.picFrown, form.picHappy}
            Dim lines = {"Hello, world!", "Good-bye, cruel world!", "I`m going to DisneyWorld!"}
            ' The order 0, 2, 1 makes each click after the first land while another face is
            ' sunken, so the loop also checks that the earlier face is reset.
            For Each clicked In {0, 2, 1}
                ' OnClick raises Click as a mouse click does, so the form's Handles wiring runs.
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(faces(clicked), {EventArgs.Empty})
                For i = 0 To 2
                    ' Only the clicked index should be Fixed3D; the other two faces must be None.
                    Assert.Equal(If(i = clicked, BorderStyle.Fixed3D, BorderStyle.None), faces(i).BorderStyle)
                Next
                Assert.Equal(lines(clicked), form.lblMessage.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Dim form As New Hello_World.Form1()
        form.Show()
        form.btnExit.PerformClick()
        ' Closing a form shown modelessly with Show disposes it, so IsDisposed confirms Exit
        ' closed the window.
        Assert.True(form.IsDisposed)
    End Sub
End Class
