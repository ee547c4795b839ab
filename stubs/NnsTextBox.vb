' Stand-in for the in-house validating text box (NnsTextBox). On leaving the box it checks the text
' by its mode, shows a good value through NnsFormat, and for a bad one sets NnsErrValue before the
' form's LostFocus handlers run, shows NnsMsg under the box and keeps the focus there.
Imports System.Text
Imports System.Text.RegularExpressions

Namespace NnsTextBox
    Public Class NnsTextBox
        Inherits TextBox

        Public Enum USE_MODE
            なし
            半角数字専用
            年月
            日付
        End Enum

        Public Enum CHAR_MODE
            文字またはスペース記号
        End Enum

        ''' <summary>All boxes' exit checks on or off.</summary>
        Public Shared NnsExitCheckSh As Boolean = True

        Private Shared ReadOnly mtipMsg As New ToolTip
        Private Shared ReadOnly Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")

        Public Property NnsMode As USE_MODE
        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsDecimal As Integer
        Public Property NnsDefault As String = ""
        Public Property NnsFormat As String = ""
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property Nnsﾏｲﾅｽ As Boolean
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean
        Public Property NnsExitCheck As Boolean
        Public Property NnsErrValue As Boolean

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If NnsSelAll Then SelectAll()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If NnsNextFocus AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.SuppressKeyPress = True
                Parent.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            If NnsExitCheck AndAlso NnsExitCheckSh Then
                Dim strValue As String = Nothing
                NnsErrValue = Not fncCheck(strValue)
                If NnsErrValue Then
                    mtipMsg.Show(NnsMsg, Me, 0, Height, 3000)
                Else
                    mtipMsg.Hide(Me)
                    If strValue IsNot Nothing Then Text = strValue
                End If
            End If
            MyBase.OnLostFocus(e)
            If NnsErrValue AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf subRefocus))
        End Sub

        Private Sub subRefocus()
            If NnsErrValue AndAlso CanFocus Then Focus()
        End Sub

        ''' <summary>
        ''' True when the text keeps the rules of NnsMode and NnsMaxByte; strValue is then the text to
        ''' show (Nothing: leave it as typed). An empty box passes.
        ''' </summary>
        Private Function fncCheck(ByRef strValue As String) As Boolean
            Dim strText As String = Text
            If strText = "" Then Return True
            Select Case NnsMode
                Case USE_MODE.半角数字専用
                    If Not Regex.IsMatch(strText, If(Nnsﾏｲﾅｽ, "^-?", "^") & If(NnsDecimal > 0, "[0-9]+(\.[0-9]+)?$", "[0-9]+$")) Then Return False
                    Dim decValue As Decimal = Decimal.Parse(strText, Globalization.CultureInfo.InvariantCulture)
                    If decValue < NnsMinValue OrElse decValue > NnsMaxValue Then Return False
                    If NnsFormat <> "" Then strValue = Format(decValue, NnsFormat)
                Case USE_MODE.年月, USE_MODE.日付
                    Dim strDigits As String = fncDigits(strText)
                    If strDigits Is Nothing OrElse Not Date.TryParseExact(If(NnsMode = USE_MODE.年月, strDigits & "01", strDigits), "yyyyMMdd",
                                                                       Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Nothing) Then Return False
                    strText = strDigits
                    strValue = If(NnsFormat = "", strDigits, Format(CLng(strDigits), NnsFormat))
            End Select
            Return NnsMaxByte <= 0 OrElse Shift_JIS.GetByteCount(strText) <= NnsMaxByte
        End Function

        ''' <summary>
        ''' The digits of a year-month (yyyyMM, yyyy/M) or date (yyyyMMdd, yyyy/M/d); Nothing when the
        ''' text is neither.
        ''' </summary>
        Private Function fncDigits(ByVal strText As String) As String
            Dim strParts() As String = strText.Split("/"c)
            Dim intParts As Integer = If(NnsMode = USE_MODE.年月, 2, 3)
            If strParts.Length = 1 Then
                Return If(Regex.IsMatch(strText, "^[0-9]{" & (intParts * 2 + 2) & "}$"), strText, Nothing)
            End If
            If strParts.Length <> intParts OrElse Not Regex.IsMatch(strParts(0), "^[0-9]{4}$") Then Return Nothing
            Dim strDigits As String = strParts(0)
            For i As Integer = 1 To intParts - 1
                If Not Regex.IsMatch(strParts(i), "^[0-9]{1,2}$") Then Return Nothing
                strDigits &= strParts(i).PadLeft(2, "0"c)
            Next
            Return strDigits
        End Function
    End Class
End Namespace
