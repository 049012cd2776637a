''' <summary>
''' Drives Form1 through Harness: each test sets the caption or raises a mouse event on a caption
''' window, then pumps messages so Timer1 can tick. It then checks the one visible caption window
''' against DrawCaption's output, its colours, its place and the repaint flag. Finish in each
''' Finally drops the forms and the save file, so every test starts from the default settings.
''' </summary>
Public Class CaptionTests
    <Fact>
    Public Sub TypedCaptionShowsOutlinedInOneWindowAndEmptyLeavesItBlank()
        Dim f = Start()
        Try
            f.CaptionTextBox.Text = "Hello"
            Pump()
            AssertShows(f, "Hello")
            ' With no save file, the defaults draw only white, a yellow fill and a black border.
            AssertColors(Shown().BackgroundImage, Color.White, Color.Yellow, Color.Black)
            f.CaptionTextBox.Text = ""
            Pump()
            ' An empty caption adds nothing to the path, so the bitmap is all white.
            AssertColors(Shown().BackgroundImage, Color.White)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub DropLeavesOneWindowAtTheDropPointShowingTheCaption()
        Dim f = Start()
        Try
            f.CaptionTextBox.Text = "Hello"
            Pump()
            ' Drags Form2, then Form3, which the drop handed the caption to.
            For Each drag In {1, 2}
                Dim dragged = Shown()
                Dim start = dragged.Location
                Raise(dragged, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                Raise(dragged, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 210, 10, 0))
                Raise(dragged, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 210, 10, 0))
                Pump()
                ' Down at x 10 and up at x 210 should move the window 200 pixels right.
                Assert.Equal(New Point(start.X + 200, start.Y), Shown().Location)
                AssertShows(f, "Hello")
                Dim settled = Shown().BackgroundImage
                Pump()
                ' The next tick must not redraw, so the same image object stays.
                Assert.Same(settled, Shown().BackgroundImage)
            Next
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub ClickOnCaptionWindowRepaintsItAndClearsTheFlag()
        Dim f = Start()
        Try
            Dim clicked = Shown()
            Raise(clicked, "Click", EventArgs.Empty)
            Assert.True(f.RePaintFlg)
            Pump()
            Assert.False(f.RePaintFlg)
            Assert.NotSame(clicked, Shown())
            Assert.Equal(clicked.Location, Shown().Location)
        Finally
            Finish()
        End Try
    End Sub
End Class
