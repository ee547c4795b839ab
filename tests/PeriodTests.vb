Imports Frmプリント範囲予約.mFrmプリント範囲

''' <summary>The business period, from the database date and the business calendar.</summary>
Public Class PeriodTests
    Private Shared Function Period(Optional ByVal monthFrom As Long = 0, Optional ByVal monthTo As Long = 999999,
                                   Optional ByVal dateFrom As Long = 0, Optional ByVal dateTo As Long = 99999999) As Tuple(Of Integer, 項目)()
        ' The test sections expect computed values under these default bounds, and the configured
        ' ones when narrower bounds are passed.
        Return {Host.Item(2, "年月", maxByte:=6, from:=monthFrom, [to]:=monthTo), Host.Item(3, "日付", maxByte:=8, from:=dateFrom, [to]:=dateTo)}
    End Function

    Private Shared Function Texts(ByVal h As Host) As String()
        ' The order is month From, month To, date From, date To, which every expected array below
        ' follows.
        Return Ui.Run(Function() {h.Form.txt年月From.Text, h.Form.txt年月To.Text, h.Form.txt日付From.Text, h.Form.txt日付To.Text})
    End Function

    <Fact>
    Public Sub The_screen_opens_on_the_business_month_of_the_database_date()
        Dim today As Date = Date.Today
        ' A closing day before today puts today in the next month's business month, which then
        ' starts today; on the 1st, the calendar month (closing day 0) is the one there is.
        Dim closing As Integer = today.Day - 1
        Db.Reset(closingDay:=closing)
        Dim h = Host.Open(Host.Items(Period()))
        Try
            Dim month As Date = If(closing = 0, today, today.AddMonths(1))
            Dim last As Date = If(closing = 0, New Date(today.Year, today.Month, Date.DaysInMonth(today.Year, today.Month)),
                                  New Date(month.Year, month.Month, Math.Min(closing, Date.DaysInMonth(month.Year, month.Month))))
            ' For example, on the 15th the closing day is 14, the business month is next month,
            ' and it runs from today to next month's 14th.
            Dim first As Date = If(closing = 0, New Date(today.Year, today.Month, 1), today)
            Assert.Equal({month.ToString("yyyy/MM"), month.ToString("yyyy/MM"), first.ToString("yyyy/MM/dd"), last.ToString("yyyy/MM/dd")}, Texts(h))
        Finally
            h.Close()
        End Try
    End Sub

    <Theory>
    <InlineData(20, "202501", "2024/12/21", "2025/01/20")>
    <InlineData(0, "202402", "2024/02/01", "2024/02/29")>
    <InlineData(31, "202302", "2023/02/01", "2023/02/28")>
    Public Sub A_typed_month_range_gives_its_first_and_last_dates(ByVal closing As Integer, ByVal month As String, ByVal first As String, ByVal last As String)
        Db.Reset(closingDay:=closing)
        Dim h = Host.Open(Host.Items(Period()))
        Try
            Ui.Run(Sub() h.Form.txt年月From.Focus())
            Ui.Keys("ctrl+a")
            Ui.Type(month)
            ' Ctrl+A selects the old text so that the typed month replaces it rather than adding
            ' to it; Tab leaves the box, and the range is checked after that.
            Ui.Keys("Tab", "ctrl+a")
            Ui.Type(month)
            Ui.Keys("Tab")
            ' Insert adds the slash, so 202501 is expected to show as 2025/01.
            Assert.Equal({month.Insert(4, "/"), month.Insert(4, "/"), first, last}, Texts(h))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Configured_initial_values_win_over_the_computed_ones()
        Db.Reset(closingDay:=0)
        Dim h = Host.Open(Host.Items(Period(monthFrom:=202403, monthTo:=202405)))
        Try
            ' With closing day 0, the configured months give their calendar dates, March 1 to May
            ' 31.
            Assert.Equal({"2024/03", "2024/05", "2024/03/01", "2024/05/31"}, Texts(h))
        Finally
            h.Close()
        End Try
        h = Host.Open(Host.Items(Host.Item(3, "日付", maxByte:=8, from:=20240105, [to]:=20240110)))
        Try
            ' Only the date boxes are compared, because only the date item is configured this
            ' time.
            Assert.Equal({"2024/01/05", "2024/01/10"}, Texts(h).Skip(2).ToArray())
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_month_range_given_backwards_gets_the_bars_message()
        Db.Reset()
        ' Both ends start at 202405, so typing 202403 into To puts the end before the start.
        Dim h = Host.Open(Host.Items(Period(monthFrom:=202405, monthTo:=202405)))
        Try
            Ui.Run(Sub() h.Form.txt年月To.Focus())
            Ui.Keys("ctrl+a")
            Ui.Type("202403")
            Ui.Keys("Tab")
            Assert.Equal("開始が終了より後です", Ui.Run(Function() h.Form.CntFP.mcntFPstrMsg))
            ' Focus stays on the To box after the message, so the entry can be corrected.
            Assert.Equal("txt年月To", Ui.Run(Function() h.Form.ActiveControl.Name))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Radio_group_2_switches_between_one_date_and_a_period()
        Db.Reset()
        Dim h = Host.Open(Host.Items(Period()),
                          Sub(f) f.gudtラジオボックス項目Data(2) = Host.Group("指定", 8, 440, "通常", "2", "3", "4", "5", "期間", "7"))
        Dim visible = Function() Ui.Run(Function() {h.Form.txt年月From.Visible, h.Form.txt日付From.Visible, h.Form.txt日付To.Visible})
        Try
            Assert.Equal({False, True, False}, visible())
            Ui.Click(Ui.Run(Function() h.Form.rbn2_6))
            Assert.Equal({True, True, True}, visible())
            ' The switch to the period must also have recorded 46 in the host's outputs.
            Assert.Contains(46, h.Outs)
            Ui.Click(Ui.Run(Function() h.Form.rbn2_7))
            Assert.Equal({False, True, False}, visible())
            Ui.Click(Ui.Run(Function() h.Form.rbn2_6))
            Ui.Click(Ui.Run(Function() h.Form.rbn2_1))
            Assert.Equal({False, True, False}, visible())
            Dim today As String = Date.Today.ToString("yyyy/MM/dd")
            ' Going back to the single date from the period sets both date boxes to today.
            Assert.Equal({today, today}, Texts(h).Skip(2).ToArray())
        Finally
            h.Close()
        End Try
    End Sub
End Class
