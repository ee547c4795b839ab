''' <summary>
''' Stays open until the first timer tick or a click on the label; Shown starts the timer, and each
''' exit stops it before closing.
''' </summary>
Public Class Frmプリント範囲予約予約_Wait

    Private Sub Frmプリント範囲予約_Wait_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Label1.Focus()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Timer1.Enabled = False
        Me.Close()
    End Sub
End Class
