' Stand-in for the in-house header panel (cntHaedPanel): shows the names the host put in
' mcntHP_NAME on one line across the top of the form.
Namespace cntHaedPanel
    Public Class cntHeadPanel
        Inherits UserControl

        Public mcntHP_NAME(10) As String
        Private ReadOnly mlblName As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft,
                                                       .Font = New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)}

        Public Sub New()
            Controls.Add(mlblName)
        End Sub

        Public Sub mcntHP_Disp()
            mlblName.Text = String.Join("   ", Array.FindAll(mcntHP_NAME, Function(s) Not String.IsNullOrEmpty(s)))
        End Sub
    End Class
End Namespace
