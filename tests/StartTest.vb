''' <summary>
''' Runs the application's real entry point and inspects the window it opens. A timer does the
''' inspecting because Main blocks until that window closes.
''' </summary>
Public Class StartTest
    <Fact>
    Public Sub StartShowsTheMessageThenTheWindowWithItsFileMenu()
        Using user As New User
            user.Replies("OK")
            Dim seen As String = Nothing
            Dim look As New Timer With {.Interval = 50}
            Dim ticks = 0
            AddHandler look.Tick, Sub()
                                      Dim window = Application.OpenForms.OfType(Of Notepad)().FirstOrDefault()
                                      ticks += 1
                                      ' Waits until the window exists and the start message has
                                      ' been answered, giving up on the message after 100 ticks.
                                      ' It then closes the window so that Main returns.
                                      If window Is Nothing OrElse (user.Asked.Count = 0 AndAlso ticks < 100) Then Return
                                      look.Stop()
                                      seen = String.Join("|", window.Text, window.MainMenuStrip.Items(0).Text, window.RichTextBox1.Dock)
                                      window.Close()
                                  End Sub
            look.Start()
            My.MyApplication.Main({})
            Assert.Equal({"Text-Notepad by jdoe.example"}, user.Asked)
            Assert.Equal("Text-Notepad|File|Fill", seen)
        End Using
    End Sub
End Class
