''' <summary>The wait message form.</summary>
Public Class WaitTests
    Private Shared Function ShowWait() As Frmプリント範囲予約.Frmプリント範囲予約予約_Wait
        ' The form is created and shown on the UI thread, and ShowWait returns only after it is
        ' visible.
        Dim wait = Ui.Run(Function() New Frmプリント範囲予約.Frmプリント範囲予約予約_Wait())
        Ui.Run(Sub() wait.Show())
        Ui.WaitFor(Function() wait.Visible, "the wait form")
        Return wait
    End Function

    <Fact>
    Public Sub The_wait_form_shows_its_message_and_closes_by_itself()
        Dim wait = ShowWait()
        Assert.Equal("検索商品が多い場合は、１００件を表示します。", Ui.Run(Function() wait.Controls(0).Text))
        Dim shown As Date = Now
        Ui.WaitFor(Function() Not wait.Visible, "the wait form to close")
        ' The form closes by itself, and the test accepts a close between one and five seconds
        ' after it was shown.
        Assert.InRange((Now - shown).TotalSeconds, 1.0, 5.0)
    End Sub

    <Fact>
    Public Sub A_click_on_the_message_closes_the_wait_form_at_once()
        Dim wait = ShowWait()
        Dim message = Ui.Run(Function() wait.Controls(0))
        Dim clicked As Date = Now
        Ui.Click(message, settle:=False)
        Ui.WaitFor(Function() Not wait.Visible, "the wait form to close")
        ' A click on the message must close the form within a second, sooner than it would close
        ' by itself.
        Assert.True((Now - clicked).TotalSeconds < 1.0)
    End Sub
End Class
