' Stand-ins for the in-house common classes (cls共通): the business calendar mCls日付管理, and the
' password form and JAN code class, which the form only creates.
Namespace cls共通
    ''' <summary>
    ''' Business calendar. A business month ends on the closing day mint締日 (0 or 31: the calendar
    ''' month end; a month shorter than the closing day ends on its last day) and is named by the month
    ''' it ends in: with closing day 20, 2025/01 runs from 2024/12/21 to 2025/01/20.
    ''' </summary>
    Public Class mCls日付管理
        Public mint週開始 As Integer
        Public mint期首 As Integer
        Public mint締日 As Integer
        Public mintStartDate As Integer
        Public mintEndDate As Integer
        Public mintStart年月度 As Integer
        Public mintEnd年月度 As Integer
        Public mintStart月日付 As Integer
        Public mintEnd月日付 As Integer

        ''' <summary>
        ''' The business months (yyyyMM) that mintStartDate and mintEndDate fall in; False when a date is
        ''' not a real yyyyMMdd date.
        ''' </summary>
        Public Function Fnc日付範囲取得() As Boolean
            Dim dtmStart, dtmEnd As Date
            If Not TryDate(mintStartDate, dtmStart) OrElse Not TryDate(mintEndDate, dtmEnd) Then Return False
            mintStart年月度 = fnc年月度(dtmStart)
            mintEnd年月度 = fnc年月度(dtmEnd)
            Return True
        End Function

        ''' <summary>
        ''' The first day of business month mintStart年月度 and the last day of mintEnd年月度
        ''' (yyyyMMdd); False when a month is not a real yyyyMM month.
        ''' </summary>
        Public Function Fnc年月範囲取得() As Boolean
            Dim dtmStart, dtmEnd As Date
            If Not TryDate(mintStart年月度 * 100 + 1, dtmStart) OrElse Not TryDate(mintEnd年月度 * 100 + 1, dtmEnd) Then Return False
            mintStart月日付 = CInt(fnc締め日付(dtmStart.AddMonths(-1)).AddDays(1).ToString("yyyyMMdd"))
            mintEnd月日付 = CInt(fnc締め日付(dtmEnd).ToString("yyyyMMdd"))
            Return True
        End Function

        ''' <summary>The closing date of the calendar month of dtmMonth.</summary>
        Private Function fnc締め日付(ByVal dtmMonth As Date) As Date
            Dim intLast As Integer = Date.DaysInMonth(dtmMonth.Year, dtmMonth.Month)
            Dim intDay As Integer = If(mint締日 <= 0 OrElse mint締日 > intLast, intLast, mint締日)
            Return New Date(dtmMonth.Year, dtmMonth.Month, intDay)
        End Function

        Private Function fnc年月度(ByVal dtmDate As Date) As Integer
            Dim dtmMonth As Date = If(dtmDate > fnc締め日付(dtmDate), dtmDate.AddMonths(1), dtmDate)
            Return dtmMonth.Year * 100 + dtmMonth.Month
        End Function

        Private Shared Function TryDate(ByVal intDate As Integer, ByRef dtmDate As Date) As Boolean
            Return Date.TryParseExact(intDate.ToString("00000000"), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture,
                                      Globalization.DateTimeStyles.None, dtmDate)
        End Function
    End Class

    ''' <summary>The password form; the print-range form only creates it.</summary>
    Public Class mFrmPassWord
        Inherits Form
    End Class

    ''' <summary>The JAN code class; the print-range form only creates it.</summary>
    Public Class mClsＪＡＮ管理
    End Class
End Namespace
