Imports FrmMaster_Get_Rs
Imports Frmステータス選択
Imports Frmプリント範囲予約.mFrmプリント範囲

''' <summary>The look-ups from a box, each real dialog driven by keys or clicks while it is shown.</summary>
Public Class LookupTests
    ''' <summary>
    ''' Each test starts from a reset database seeded with codes 2, 5 and 7 in the store, travel,
    ''' arrangement and status-name tables; the tests expect one Down from the first row to land on
    ''' 5 and two Downs on 7.
    ''' </summary>
    Private Shared Function Open(ByVal ParamArray items() As Tuple(Of Integer, 項目)) As Host
        Db.Reset()
        For Each cd In {2, 5, 7}
            Db.Exec("INSERT INTO tenpo VALUES (1, @p0, @p1)", cd, "店" & cd)
            Db.Exec("INSERT INTO ryokou (kaisya, cd, nm) VALUES (1, @p0, @p1)", CLng(cd), "旅行" & cd)
            Db.Exec("INSERT INTO tehai (kaisya, cd, nm) VALUES (1, @p0, @p1)", CLng(cd), "手配" & cd)
            ' Status names sit under main 505 with the code as sub, which is where the
            ' multi-select test's 状態2 and 状態7 come from.
            Db.Exec("INSERT INTO sname (kaisya, main, sub, nm) VALUES (1, 505, @p0, @p1)", CLng(cd), "状態" & cd)
        Next
        Return Host.Open(Host.Items(items))
    End Function

    ''' <summary>Presses Home in the box; the look-up it opens is shown modally.</summary>
    Private Shared Function HomeIn(Of T As Form)(ByVal h As Host, ByVal box As String) As T
        ' Controls.Find searches all nested containers, and taking index 0 throws if no control
        ' has that name, so a misspelt box name fails at once.
        Ui.Run(Sub() h.Form.Controls.Find(box, True)(0).Focus())
        Ui.Keys("Home")
        ' Home only starts the look-up, so the dialog is fetched by waiting for it rather than
        ' being returned by the key press.
        Return Shown(Of T)()
    End Function

    ''' <summary>The modal dialog of the type, once it has the focus.</summary>
    Private Shared Function Shown(Of T As Form)() As T
        Dim dialog = Ui.WaitForForm(Of T)()
        ' Later key presses go to whichever window has the focus, so waiting for the dialog's
        ' focus keeps them from landing on the host form.
        Ui.WaitFor(Function() dialog.ContainsFocus, "the dialog to have the focus")
        Return dialog
    End Function

    ''' <summary>Waits until no dialog of the type is shown any more.</summary>
    Private Shared Sub Closed(Of T As Form)()
        ' Only visible forms count, so a dialog that has been hidden but is still listed in
        ' Application.OpenForms counts as closed; OfType also matches subclasses of T.
        Ui.WaitFor(Function() Not Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible), GetType(T).Name & " to close")
    End Sub

    Private Shared Function Texts(ByVal h As Host, ByVal ParamArray names() As String) As String()
        ' Each Text is read on the UI thread in the order of the names, so the array lines up with
        ' the expected values.
        Return Ui.Run(Function() names.Select(Function(n) h.Form.Controls.Find(n, True)(0).Text).ToArray())
    End Function

    <Fact>
    Public Sub A_pick_in_the_master_look_up_fills_the_store_From_and_To_and_Escape_leaves_them()
        ' The store item starts with the range 2 to 7, so the asserts below can tell whether a
        ' pick replaced both ends.
        Dim h = Open(Host.Item(1, "店舗", home:=1, from:=2, [to]:=7))
        Try
            HomeIn(Of mfrmMASTER_GET_Rs)(h, "txt店舗From")
            Ui.Keys("Down", "Return")
            Closed(Of mfrmMASTER_GET_Rs)()
            ' A pick made from the From box writes the code and name into both From and To, so
            ' 2..7 becomes 5..5.
            Assert.Equal({"5", "店5", "5", "店5"}, Texts(h, "txt店舗From", "lbl店舗NmFrom", "txt店舗To", "lbl店舗NmTo"))
            HomeIn(Of mfrmMASTER_GET_Rs)(h, "txt店舗To")
            Ui.Keys("Down", "Escape")
            Closed(Of mfrmMASTER_GET_Rs)()
            ' Escape after moving the cursor writes nothing, so the values from the first pick
            ' remain.
            Assert.Equal({"5", "店5", "5", "店5"}, Texts(h, "txt店舗From", "lbl店舗NmFrom", "txt店舗To", "lbl店舗NmTo"))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub The_travel_and_arrangement_look_ups_fill_their_boxes()
        Dim h = Open(Host.Item(4, "旅行", home:=201), Host.Item(10, "手配", home:=202))
        Try
            HomeIn(Of FrmRyokou_Get.mfrmRYOKOU_GET)(h, "txt旅行From")
            Ui.Keys("Down", "Down", "Return")
            ' The second look-up is opened straight after Return; Shown waits until that new
            ' dialog has the focus.
            HomeIn(Of FrmTehai_Get.mfrmTEHAI_GET)(h, "txt手配To")
            Ui.Keys("Down", "Return")
            ' This single wait covers both look-ups, because OfType also matches any dialog
            ' derived from the master type.
            Closed(Of mfrmMASTER_GET_Rs)()
            ' The travel pick from the From box fills From and To with 7, while the arrangement
            ' pick from the To box changes only To and its name.
            Assert.Equal({"7", "旅行7", "7", "5", "手配5"}, Texts(h, "txt旅行From", "lbl旅行NmFrom", "txt旅行To", "txt手配To", "lbl手配NmTo"))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub The_status_multi_select_writes_the_chosen_names_into_the_label()
        Dim status = Host.Item(9, "ステータス", from:=2, [to]:=2).Item2
        ' mintFlag is set before the screen is built, because the screen reads the item when Open
        ' creates it.
        status.mintFlag = 10
        Dim h = Open(Host.Item(1, "店舗"), Tuple.Create(9, status))
        Try
            ' The first round adds 7 to the preset 2 and confirms, and the second toggles another
            ' row and cancels, so both rounds must leave the same result.
            For Each keys As String() In {New String() {"Down", "Down", "space", "Return"}, New String() {"Down", "space", "Escape"}}
                Ui.Click(Ui.Run(Function() h.Form.lblステータス))
                Dim dialog = Shown(Of mFrmステータス選択)()
                Ui.Keys(keys)
                ' The wait is on this dialog instance, since its reference is at hand.
                Ui.WaitFor(Function() Not dialog.Visible, "the dialog to close")
                ' Every name and every code is followed by a comma, the last one included.
                Assert.Equal({"状態2,状態7,", "2,7,"}, Texts(h, "lblステータスNmFrom", "txtステータスFrom"))
            Next
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Enter_in_the_calendar_writes_the_date_or_the_month_with_its_dates_and_Escape_or_F3_nothing()
        Db.Reset(closingDay:=20)
        Dim h = Host.Open(Host.Items(Host.Item(2, "年月", home:=900, maxByte:=6, from:=202501, [to]:=202503),
                                     Host.Item(3, "日付", home:=900, maxByte:=8)))
        Try
            Dim calendar = HomeIn(Of Frmプリント範囲予約.mFrmMCalender)(h, "txt年月From")
            ' The calendar opens on the first day of the From month, 202501.
            Assert.Equal(New Date(2025, 1, 1), Ui.Run(Function() calendar.mclMCalender1.SelectionEnd))
            Ui.Keys("Next", "Return")
            ' Next moves to February; with closing day 20, February's business month starts on
            ' 2025/01/21, the day after January's close, and that date goes into the date box.
            Assert.Equal({"2025/02", "2025/01/21"}, Texts(h, "txt年月From", "txt日付From"))
            For Each key In {"Escape", "F3"}
                HomeIn(Of Frmプリント範囲予約.mFrmMCalender)(h, "txt日付From")
                Ui.Keys("Right", key)
                Closed(Of Frmプリント範囲予約.mFrmMCalender)()
                ' Escape and F3 both close the calendar without writing the day that Right moved
                ' to.
                Assert.Equal("2025/01/21", Texts(h, "txt日付From")(0))
            Next
            HomeIn(Of Frmプリント範囲予約.mFrmMCalender)(h, "txt日付From")
            Ui.Keys("Right", "Down", "Return")
            ' From 2025/01/21, Right gives the 22nd and Down moves a week on to the 29th.
            Assert.Equal("2025/01/29", Texts(h, "txt日付From")(0))
            ' An emptied box opens the calendar on the start date, by Home or by a double-click.
            For Each target In {("txt年月To", False), ("txt日付To", False), ("txt年月From", True)}
                Dim box = Ui.Run(Function() h.Form.Controls.Find(target.Item1, True)(0))
                Ui.Run(Sub() box.Focus())
                ' Ctrl+A selects the whole text so that BackSpace empties the box.
                Ui.Keys("ctrl+a", "BackSpace")
                If target.Item2 Then Ui.Click(box, times:=2) Else Ui.Keys("Home")
                calendar = Shown(Of Frmプリント範囲予約.mFrmMCalender)()
                ' With the box empty, the calendar is expected to open on today's date.
                Assert.Equal(Date.Today, Ui.Run(Function() calendar.mclMCalender1.SelectionEnd))
                Ui.Keys("Escape")
                Closed(Of Frmプリント範囲予約.mFrmMCalender)()
            Next
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_click_on_a_single_items_label_opens_that_items_look_up_and_the_focused_box_keeps_its_own()
        Dim travel = Host.Item(4, "旅行", home:=201).Item2
        ' mintToTxtFlag is cleared before the screen is built; the asserts then look only at the
        ' From box and its name.
        travel.mintToTxtFlag = 0
        Dim h = Open(Host.Item(1, "店舗", home:=1), Tuple.Create(4, travel))
        Try
            Ui.Click(Ui.Run(Function() h.Form.lbl旅行))
            Shown(Of FrmRyokou_Get.mfrmRYOKOU_GET)()
            Ui.Keys("Down", "Return")
            Closed(Of mfrmMASTER_GET_Rs)()
            Assert.Equal({"5", "旅行5"}, Texts(h, "txt旅行From", "lbl旅行NmFrom"))
            ' The exact type is compared because HomeIn and Closed would also accept a derived
            ' look-up, such as the travel one.
            Assert.Equal(GetType(mfrmMASTER_GET_Rs), HomeIn(Of mfrmMASTER_GET_Rs)(h, "txt店舗From").GetType())
            Ui.Keys("Escape")
            Closed(Of mfrmMASTER_GET_Rs)()
        Finally
            h.Close()
        End Try
    End Sub
End Class
