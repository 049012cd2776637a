''' <summary>
''' Checks how Form1 turns a typed caption into the text it draws, and how the message dialog
''' replaces or keeps defaultIMMessage.
''' </summary>
Public Class MessageTests
    <Fact>
    Public Sub ViewerCountFillsTheMessageAndOtherCaptionsShowAsTyped()
        Dim f = Start()
        Try
            ' Both the full-width and the ASCII slash match; 12／ lacks the MAX and abc has no
            ' numbers, so both draw as typed.
            For Each pair In {({"12／100", "この配信は現在12人が見ています。100人で満員です。"}), ({"3/50", "この配信は現在3人が見ています。50人で満員です。"}), ({"12／", "12／"}), ({"abc", "abc"})}
                f.CaptionTextBox.Text = pair(0)
                Pump()
                AssertShows(f, pair(1))
            Next
        Finally
            Finish()
        End Try
    End Sub

    ''' <summary>Clicks Form1's message button and answers the dialog with this text.</summary>
    Private Shared Sub Answer(ByVal f As torterix.Form1, ByVal text As String, ByVal ok As Boolean)
        ' ShowDialog blocks until the dialog closes, so the answer is queued first and runs inside
        ' the dialog's message loop.
        f.BeginInvoke(Sub()
                          Dim dialog = Application.OpenForms.OfType(Of torterix.MessageDialog)().Single()
                          dialog.編集.Text = text
                          CType(If(ok, dialog.OK_Button, dialog.Cancel_Button), Button).PerformClick()
                      End Sub)
        f.MessageButton.PerformClick()
    End Sub

    <Fact>
    Public Sub DialogOkTakesTheMessageAndCancelKeepsIt()
        Dim f = Start()
        Try
            f.CaptionTextBox.Text = "12／100"
            Answer(f, "視聴者${1}人 定員${2}人", True)
            Pump()
            AssertShows(f, "視聴者12人 定員100人")
            Answer(f, "x${1}", False)
            ' The tick in Pump cleared the flag, and Cancel does not set it again.
            Assert.False(f.RePaintFlg)
            Assert.Equal("視聴者${1}人 定員${2}人", f.defaultIMMessage)
        Finally
            Finish()
        End Try
    End Sub
End Class
