' Stand-in for the in-house function-key bar (cntFkeyPanel): a message line over twelve buttons.
' The buttons show F1-F12 or, while Shift is held, the second set numbered 13-24; a key is usable
' when mcntFPintF_FUNC says so, and a usable key pressed or clicked raises cntFkey_Down.
Namespace cntFkeyPanel
    Public Class cntFkeyPanel
        Inherits UserControl

        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrMsg As String = ""

        Public Event cntFkey_Down(ByVal e As Integer)
        Public Event cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer)

        Private ReadOnly mlblMsg As New Label With {.Dock = DockStyle.Top, .Height = 40, .ForeColor = Color.Red, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly mbtnKey(12) As Button
        Private mintOffset As Integer

        Public Sub New()
            For i As Integer = 1 To 12
                mbtnKey(i) = New Button With {.Tag = i, .TabStop = False, .Top = 44, .Left = 4 + (i - 1) * 83, .Width = 80, .Height = 50}
                AddHandler mbtnKey(i).Click, AddressOf subButton_Click
                AddHandler mbtnKey(i).MouseDown, AddressOf subButton_MouseDown
                AddHandler mbtnKey(i).MouseUp, AddressOf subButton_MouseUp
                Controls.Add(mbtnKey(i))
            Next
            Controls.Add(mlblMsg)
            cntsubFP_Disp(1)
        End Sub

        ''' <summary>1: show keys F1-F12; 2: show the Shift set (13-24); 5: show mcntFPstrMsg.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1, 2
                    mintOffset = If(intMode = 2, 12, 0)
                    For i As Integer = 1 To 12
                        mbtnKey(i).Text = "F" & (i + mintOffset)
                        mbtnKey(i).Enabled = mcntFPintF_FUNC(i + mintOffset)
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
            End Select
        End Sub

        ''' <summary>A pressed F-key (1-12); raises cntFkey_Down with its number in the set shown, if usable.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            Dim intNo As Integer = intKey + mintOffset
            If intNo >= 1 AndAlso intNo <= 24 AndAlso mcntFPintF_FUNC(intNo) Then RaiseEvent cntFkey_Down(intNo)
        End Sub

        Private Sub subButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            cntFkey_Down_Chk(CInt(CType(sender, Button).Tag))
        End Sub

        Private Sub subButton_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent cntFkey_Mouse(True, CInt(CType(sender, Button).Tag) + mintOffset)
        End Sub

        Private Sub subButton_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent cntFkey_Mouse(False, CInt(CType(sender, Button).Tag) + mintOffset)
        End Sub
    End Class
End Namespace
