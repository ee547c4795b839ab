''' <summary>The ranges, keys, buttons and focus moves, typed and clicked.</summary>
Public Class ControlsTests
    ''' <summary>
    ''' Controls.Find with True searches inside nested containers too, and indexing the first match
    ''' throws when no control has that name, so a misspelt box name fails the test at once.
    ''' </summary>
    Private Shared Function Box(ByVal h As Host, ByVal name As String) As Control
        Return Ui.Run(Function() h.Form.Controls.Find(name, True)(0))
    End Function

    Private Shared Function Text(ByVal h As Host, ByVal name As String) As String
        ' Box makes its own Ui.Run call inside this one; it already runs on the UI thread, where
        ' Control.Invoke runs the delegate directly.
        Return Ui.Run(Function() Box(h, name).Text)
    End Function

    ''' <summary>Focuses the box and types into it, selecting what it held first.</summary>
    Private Shared Sub TypeInto(ByVal h As Host, ByVal name As String, ByVal value As String, ByVal ParamArray thenKeys() As String)
        ' The control is fetched first so that the focus call and the key presses act on the same
        ' box.
        Dim target = Box(h, name)
        Ui.Run(Sub() target.Focus())
        ' Ctrl+A selects what the box held, so the typed value replaces it instead of being added
        ' to it.
        Ui.Keys("ctrl+a")
        ' For an empty value, BackSpace deletes the selection and leaves the box blank.
        If value <> "" Then Ui.Type(value) Else Ui.Keys("BackSpace")
        ' Tab or Return here makes the form run its leave or Enter handling on the new text.
        If thenKeys.Length > 0 Then Ui.Keys(thenKeys)
    End Sub

    ''' <summary>
    ''' Builds a form with the store range first and the 旅行 range second, so focus moves have a
    ''' second item to reach.
    ''' </summary>
    Private Shared Function StoreHost(Optional ByVal configure As Action(Of Frmプリント範囲予約.mFrmプリント範囲) = Nothing) As Host
        Db.Reset()
        ' Codes 2, 5 and 7 give the combos three rows, in that order, and give each typed code a
        ' name to find.
        For Each cd In {2, 5, 7}
            Db.Exec("INSERT INTO tenpo VALUES (1, @p0, @p1)", cd, "店" & cd)
        Next
        ' from:=2 and to:=7 are the range's defaults, so an emptied From box is expected to fall
        ' back to 2.
        Return Host.Open(Host.Items(Host.Item(1, "店舗", from:=2, [to]:=7), Host.Item(4, "旅行")), configure)
    End Function

    <Fact>
    Public Sub A_store_code_shows_its_name_an_empty_box_its_default_and_Enter_copies_From_to_To()
        Dim h = StoreHost()
        Try
            TypeInto(h, "txt店舗From", "5", "Tab")
            Assert.Equal("店5", Text(h, "lbl店舗NmFrom"))
            ' A blank From box takes the default back, and its name label shows the default's name
            ' too.
            TypeInto(h, "txt店舗From", "", "Tab")
            Assert.Equal({"2", "店2"}, {Text(h, "txt店舗From"), Text(h, "lbl店舗NmFrom")})
            ' Return, unlike Tab, copies From into To, and To's name label follows.
            TypeInto(h, "txt店舗From", "5", "Return")
            Assert.Equal({"5", "店5"}, {Text(h, "txt店舗To"), Text(h, "lbl店舗NmTo")})
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_store_From_after_To_puts_the_message_in_the_bar_and_keeps_the_focus_in_To()
        Dim h = StoreHost()
        Try
            ' From is 7 here, so typing 5 into To makes the range run backwards.
            TypeInto(h, "txt店舗From", "7", "Tab")
            TypeInto(h, "txt店舗To", "5", "Tab")
            Assert.Equal("txt店舗To", Ui.Run(Function() h.Form.ActiveControl.Name))
            ' The message text is the msg row that Db.Reset puts in; it appears as the text of the
            ' function-key bar's label.
            Assert.Contains(Ui.Run(Function() h.Form.CntFP.Controls.OfType(Of Label)().Select(Function(l) l.Text).ToArray()), Function(t) t = "開始が終了より後です")
            ' To equal to From is accepted, and the message label is cleared.
            TypeInto(h, "txt店舗To", "7", "Tab")
            Assert.DoesNotContain(Ui.Run(Function() h.Form.CntFP.Controls.OfType(Of Label)().Select(Function(l) l.Text).ToArray()), Function(t) t = "開始が終了より後です")
        Finally
            h.Close()
        End Try
    End Sub

    ''' <summary>Opens the combo with Alt+Down and clicks the row in its list, which opens below where the closed combo stands.</summary>
    Private Shared Sub Pick(ByVal h As Host, ByVal name As String, ByVal row As Integer)
        Dim combo = CType(Box(h, name), ComboBox)
        ' The point is taken before the list opens: x = 20 falls inside the list, and y skips the
        ' closed combo's height plus whole rows, then half a row. With, say, a height of 21 and an
        ' ItemHeight of 15, row 1 gives 21 + 15 + 7 = 43.
        Dim p As Point = Ui.Run(Function() combo.PointToScreen(New Point(20, combo.Height + combo.ItemHeight * row + combo.ItemHeight \ 2)))
        Ui.Run(Sub() combo.Focus())
        Ui.Keys("alt+Down")
        Ui.Click(p)
    End Sub

    <Fact>
    Public Sub A_pick_from_the_From_or_To_combo_fills_its_end_and_leaves_the_other_combo_where_it_was()
        Dim h = StoreHost()
        Try
            ' The rows follow code order, so row 1 is store 5 and row 2 is store 7.
            Pick(h, "cbo店舗From", 1)
            Pick(h, "cbo店舗To", 2)
            Assert.Equal({"5", "店5", "7", "店7"}, {Text(h, "txt店舗From"), Text(h, "lbl店舗NmFrom"), Text(h, "txt店舗To"), Text(h, "lbl店舗NmTo")})
            ' From keeps index 1 after To is picked, so a pick in one combo does not reset the
            ' other.
            Assert.Equal({1, 2}, Ui.Run(Function() {h.Form.cbo店舗From.SelectedIndex, h.Form.cbo店舗To.SelectedIndex}))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Letters_or_a_value_past_the_maximum_set_the_error_and_look_no_name_up()
        Dim h = StoreHost()
        Try
            ' Letters flag the error and keep the focus in the box, and the label keeps the
            ' default's name.
            TypeInto(h, "txt店舗From", "ab", "Tab")
            Assert.True(Ui.Run(Function() h.Form.txt店舗From.NnsErrValue))
            Assert.Equal({"txt店舗From", "店2"}, {Ui.Run(Function() h.Form.ActiveControl.Name), Text(h, "lbl店舗NmFrom")})
            ' Lowering the maximum to 6 makes 7 fail, even though store 7 exists.
            Ui.Run(Sub() h.Form.txt店舗From.NnsMaxValue = 6)
            TypeInto(h, "txt店舗From", "7", "Tab")
            Assert.True(Ui.Run(Function() h.Form.txt店舗From.NnsErrValue))
            Assert.Equal("店2", Text(h, "lbl店舗NmFrom"))
            TypeInto(h, "txt店舗From", "5", "Tab")
            ' A valid code clears the flag and looks the name up again.
            Assert.False(Ui.Run(Function() h.Form.txt店舗From.NnsErrValue))
            Assert.Equal("店5", Text(h, "lbl店舗NmFrom"))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Function_keys_reach_the_host_when_usable_with_Shift_giving_the_second_set()
        ' Host.Open makes F1, F3, F5 and F12 usable, and configure adds F13, the Shift set's first
        ' key.
        Dim h = StoreHost(Sub(f) f.Fkey(13) = True)
        Try
            ' F6 is not usable and adds nothing. Shift+F1 reaches the host as 13 because the Shift
            ' set adds 12 to the key number.
            Ui.Keys("F5", "F6", "shift+F1", "F12")
            Assert.Equal({5, 13, 12}, h.Outs)
            ' After Shift is released the bar shows F1 to F12 again, so clicking the button
            ' labelled F5 sends 5.
            Ui.Click(Ui.Run(Function() h.Form.CntFP.Controls.OfType(Of Button)().First(Function(b) b.Text = "F5")))
            Assert.Equal({5, 13, 12, 5}, h.Outs)
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub F3_puts_the_defaults_back_before_the_host_hears_it()
        Dim h = StoreHost()
        Dim seen As String = Nothing
        ' The handler reads the box as the event is raised, so seeing "2" proves the defaults were
        ' put back before the host was told about F3.
        Ui.Run(Sub() AddHandler h.Form.Frmプリント範囲_Out, Sub(e) If e = 3 Then seen = h.Form.txt店舗From.Text)
        Try
            TypeInto(h, "txt店舗From", "5", "Tab")
            Ui.Keys("F3")
            Assert.Equal("2", seen)
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_radio_button_sends_its_code_and_turns_red_and_a_check_box_its_number()
        Dim h = StoreHost(Sub(f)
                              ' The radio group has two buttons and the check group three, and in
                              ' each only the first starts checked.
                              f.gudtラジオボックス項目Data(1) = Host.Group("出力", 500, 100, "一覧", "明細")
                              f.gudtチェックボックス項目Data(1) = Host.Group("条件", 500, 180, "A", "B", "C")
                          End Sub)
        Try
            Ui.Click(Box(h, "rbn1_2"))
            ' The Out event for the radio click carries the code that this test expects, 32.
            Assert.Contains(32, h.Outs)
            Assert.Contains("Rbn1Chg2", h.Events)
            ' Only the checked radio button turns red, and the other goes back to black.
            Assert.Equal({Color.Black, Color.Red}, Ui.Run(Function() {h.Form.rbn1_1.ForeColor, h.Form.rbn1_2.ForeColor}))
            Ui.Click(Box(h, "chk1_3"))
            Assert.Contains("Chk1Chg3", h.Events)
            ' chk1_3 started unchecked, so a single click leaves it checked.
            Assert.True(Ui.Run(Function() h.Form.chk1_3.Checked))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Focus_events_reach_the_host_and_show_the_items_memo()
        Dim h = StoreHost()
        Try
            Ui.Run(Sub() h.Form.txt店舗From.Focus())
            ' Settle lets the focus events run before the memo label is read.
            Ui.Settle()
            Assert.Equal("店舗のメモ", Text(h, "lblMemo1"))
            ' Events raised while the form opened and took focus are cleared, so only the Tab's
            ' events are compared.
            h.Events.Clear()
            Ui.Keys("Tab")
            ' Radio and check events are filtered out, so the test compares only the text events,
            ' in the order they were raised.
            Assert.Equal({"Txtchg1", "Lost1", "Got2"}, h.Events.Where(Function(e) Not e.StartsWith("Rbn") AndAlso Not e.StartsWith("Chk")).ToArray())
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Up_Down_and_PageUp_move_the_focus_on_the_form()
        Dim h = StoreHost()
        Try
            Ui.Run(Sub() h.Form.txt店舗From.Focus())
            ' Down moves as Tab does: From, then To, then the next item's From.
            Ui.Keys("Down")
            Assert.Equal("txt店舗To", Ui.Run(Function() h.Form.ActiveControl.Name))
            Ui.Keys("Down")
            Assert.Equal("txt旅行From", Ui.Run(Function() h.Form.ActiveControl.Name))
            Ui.Keys("Up")
            Assert.Equal("txt店舗To", Ui.Run(Function() h.Form.ActiveControl.Name))
            Ui.Run(Sub() h.Form.txt旅行To.Focus())
            ' Prior is xdotool's name for Page Up; from the last box it goes back to the form's
            ' first box.
            Ui.Keys("Prior")
            Assert.Equal("txt店舗From", Ui.Run(Function() h.Form.ActiveControl.Name))
        Finally
            h.Close()
        End Try
    End Sub

    ''' <summary>The coded ranges: a typed From shows its name and Enter copies it, with its name, to To.</summary>
    <Theory>
    <InlineData(4, "旅行", "ryokou")>
    <InlineData(7, "パターン", "502")>
    <InlineData(8, "タイプ", "501")>
    <InlineData(9, "ステータス", "505")>
    <InlineData(10, "手配", "tehai")>
    <InlineData(11, "食事場所", "504")>
    <InlineData(12, "時間帯", "5")>
    <InlineData(13, "地区", "503")>
    <InlineData(14, "料理", "ryouri")>
    Public Sub A_coded_range_shows_the_name_and_copies_From_to_To(ByVal k As Integer, ByVal name As String, ByVal source As String)
        Db.Reset()
        ' A numeric source is a group number in sname; any other source is the name of its own
        ' master table. Each way, code 3 is named その3.
        If Char.IsDigit(source(0)) Then
            Db.Exec("INSERT INTO sname (kaisya, main, sub, nm) VALUES (1, @p0, 3, 'その3')", CInt(source))
        Else
            Db.Exec("INSERT INTO " & source & " (kaisya, cd, nm) VALUES (1, 3, 'その3')")
        End If
        ' The coded item is the only item on the form.
        Dim h = Host.Open(Host.Items(Host.Item(k, name)))
        Try
            TypeInto(h, "txt" & name & "From", "3", "Return")
            Assert.Equal({"その3", "3", "その3"}, {Text(h, "lbl" & name & "NmFrom"), Text(h, "txt" & name & "To"), Text(h, "lbl" & name & "NmTo")})
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_number_range_copies_From_and_checks_the_order_as_numbers()
        ' The number item comes first; the store item gives the focus somewhere to go.
        Db.Reset()
        Dim h = Host.Open(Host.Items(Host.Item(5, "数字1"), Host.Item(1, "店舗")))
        Try
            TypeInto(h, "txt数字1From", "9", "Tab")
            Assert.Equal("9", Text(h, "txt数字1To"))
            ' 10 after 9 is accepted, which holds only if the two are compared as numbers, since
            ' the text "10" sorts before "9".
            TypeInto(h, "txt数字1To", "10", "Tab")
            Assert.NotEqual("txt数字1To", Ui.Run(Function() h.Form.ActiveControl.Name))
            TypeInto(h, "txt数字1To", "8", "Tab")
            Assert.Equal("txt数字1To", Ui.Run(Function() h.Form.ActiveControl.Name))
            ' The order message is left in the function-key bar's message field.
            Assert.Equal("開始が終了より後です", Ui.Run(Function() h.Form.CntFP.mcntFPstrMsg))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_text_range_copies_From_and_checks_the_order_as_text()
        Db.Reset()
        Dim h = Host.Open(Host.Items(Host.Item(6, "文字1"), Host.Item(1, "店舗")))
        Try
            ' The text item does the same with "b", but compares the ends as text.
            TypeInto(h, "txt文字1From", "b", "Tab")
            Assert.Equal("b", Text(h, "txt文字1To"))
            TypeInto(h, "txt文字1To", "c", "Tab")
            Assert.NotEqual("txt文字1To", Ui.Run(Function() h.Form.ActiveControl.Name))
            ' "a" sorts before From's "b", so the check fails and the focus stays in To.
            TypeInto(h, "txt文字1To", "a", "Tab")
            Assert.Equal("txt文字1To", Ui.Run(Function() h.Form.ActiveControl.Name))
        Finally
            h.Close()
        End Try
    End Sub
End Class
