''' <summary>
''' Lets the user pick one date on a month calendar by keyboard or mouse, and returns the result in
''' public fields. mblnOutFlag becomes True only when a date is confirmed, by Enter or by selecting
''' on the calendar, and mdtmOutDate is then set to the selection end. Escape, F3 and the Cancel
''' button close with the flag False and leave mdtmOutDate unchanged.
''' </summary>
Public Class mFrmMCalender
    Public mstrInType As String '0 =月次 1=日付
    Public mblnOutFlag As Boolean
    Public mdtmOutDate As Date

    Private Sub mFrmMCalender_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub mFrmMCalender_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub mFrmMCalender_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Floor for backward moves: Up, PageUp and Left clamp to this date, while Down, PageDown
        ' and Right move forward with no check here.
        Dim dtmMinDate As Date = "1900/01/01"
        Select Case e.KeyCode
            Case Keys.Escape
                mblnOutFlag = False
                Me.Close()
            Case Keys.F3
                mblnOutFlag = False
                Me.Close()
            Case Keys.Up
                ' From 1900/01/05, a week back would be 1899/12/29, which is below the floor, so
                ' the selection becomes 1900/01/01.
                If mclMCalender1.SelectionEnd.AddDays(-7) < dtmMinDate Then
                    mclMCalender1.SelectionEnd = dtmMinDate
                Else
                    mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(-7)
                End If
            Case Keys.Down
                mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(7)
            Case Keys.PageUp
                If mclMCalender1.SelectionEnd.AddMonths(-1) < dtmMinDate Then
                    mclMCalender1.SelectionEnd = dtmMinDate
                Else
                    mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddMonths(-1)
                End If
            Case Keys.PageDown
                mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddMonths(1)
            Case Keys.Right
                mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(1)
            Case Keys.Left
                If mclMCalender1.SelectionEnd.AddDays(-1) < dtmMinDate Then
                    mclMCalender1.SelectionEnd = dtmMinDate
                Else
                    mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(-1)
                End If
            Case Keys.Enter
                mblnOutFlag = True
                mdtmOutDate = mclMCalender1.SelectionEnd
                Me.Close()
            Case Else

        End Select
        e.Handled = True
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        mblnOutFlag = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' A mouse pick confirms at once, and reading SelectionEnd means a dragged range returns its
    ''' last day.
    ''' </summary>
    Private Sub mclMCalender_DateSelected(sender As Object, e As DateRangeEventArgs) Handles mclMCalender1.DateSelected
        mblnOutFlag = True
        mdtmOutDate = mclMCalender1.SelectionEnd
        Me.Close()
    End Sub


    Private Sub mFrmMCalender_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        mclMCalender1.Focus()
    End Sub
End Class
