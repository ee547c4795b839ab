''' <summary>The masters the form loads from the database, and the host's name look-ups.</summary>
Public Class DatabaseTests
    ''' <summary>The rows of each master, put in out of code order, with one name each.</summary>
    Private Shared Sub PutMasters()
        ' Each call starts from empty tables, so rows left by other tests cannot affect the lists.
        Db.Reset()
        ' Code 7 goes in before 2, so a combo in code order proves the form sorts the rows itself.
        For Each cd In {7, 2}
            Db.Exec("INSERT INTO tenpo VALUES (1, @p0, @p1)", cd, "店" & cd)
            Db.Exec("INSERT INTO tanto VALUES (1, @p0, @p1)", CLng(cd), "担当" & cd)
            Db.Exec("INSERT INTO ryokou VALUES (1, @p0, @p1, '支店', '03-1')", CLng(cd), "旅行" & cd)
            Db.Exec("INSERT INTO tehai VALUES (1, @p0, @p1, '支店', '03-2')", CLng(cd), "手配" & cd)
            Db.Exec("INSERT INTO annai VALUES (1, @p0, @p1, '支店', '03-3')", cd, "案内" & cd)
            Db.Exec("INSERT INTO tenjyo VALUES (1, @p0, @p1)", CLng(cd), "添乗" & cd)
            Db.Exec("INSERT INTO ryouri VALUES (1, @p0, @p1)", cd, "料理" & cd)
            Db.Exec("INSERT INTO hotel VALUES (1, @p0, @p1)", cd, "ホテル" & cd)
            Db.Exec("INSERT INTO bus VALUES (1, @p0, @p1)", cd, "バス" & cd)
            ' Each sname group gets the same two codes, with names such as 名502-7 that show both
            ' group and code.
            For Each grp In {501, 502, 503, 504, 505, 5}
                Db.Exec("INSERT INTO sname (kaisya, main, sub, nm) VALUES (1, @p0, @p1, @p2)", grp, CLng(cd), "名" & grp & "-" & cd)
            Next
        Next
        ' This store belongs to company 2, so the look-up of code 1 below must return nothing.
        Db.Exec("INSERT INTO tenpo VALUES (2, 1, '他社の店')")
    End Sub

    ''' <summary>
    ''' main is each master's name prefix; the expected name is the prefix followed by the code.
    ''' </summary>
    Private Shared ReadOnly Coded As (k As Integer, name As String, main As String)() = {
        (1, "店舗", "店"), (4, "旅行", "旅行"), (7, "パターン", "名502-"), (8, "タイプ", "名501-"), (9, "ステータス", "名505-"),
        (10, "手配", "手配"), (11, "食事場所", "名504-"), (12, "時間帯", "名5-"), (13, "地区", "名503-"), (14, "料理", "料理")}

    <Fact>
    Public Sub Each_combo_lists_its_masters_rows_in_code_order_and_a_typed_code_shows_its_name()
        PutMasters()
        ' One form holds all ten coded ranges, so each master's combo is checked on the same form.
        Dim h = Host.Open(Host.Items(Coded.Select(Function(c) Host.Item(c.k, c.name)).ToArray()))
        Try
            For Each c In Coded
                Dim combo = Ui.Run(Function() CType(h.Form.Controls.Find("cbo" & c.name & "From", True)(0), ComboBox))
                ' Rows 2 then 7 are expected, the reverse of the order PutMasters inserts them.
                Assert.Equal({c.main & "2", c.main & "7"}, Ui.Run(Function() combo.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("NM"))).ToArray()))
                Dim box = Ui.Run(Function() h.Form.Controls.Find("txt" & c.name & "From", True)(0))
                Ui.Run(Sub() box.Focus())
                ' Tab makes the form look up the typed 7, and the label must show that master's
                ' name for it.
                Ui.Keys("7", "Tab")
                Assert.Equal(c.main & "7", Ui.Run(Function() h.Form.Controls.Find("lbl" & c.name & "NmFrom", True)(0).Text))
            Next
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub The_hosts_name_functions_answer_from_the_loaded_rows_and_give_nothing_for_an_unknown_code()
        PutMasters()
        Dim h = Host.Open(Host.Items(Host.Item(1, "店舗")))
        Try
            Ui.Run(Sub()
                       With h.Form
                           Assert.Equal({"店7", "担当7", "旅行7", "手配7", "案内7", "添乗7", "料理7", "ホテル7", "バス7"},
                                        {.fncTenpo_Nm_Get(7), .fncTanto_Nm_Get(7), .FncRyokou_Nm_Get(7), .FncTehai_Nm_Get(7), .FncAnnai_Nm_Get(7),
                                         .FncTenjyo_Nm_Get(7), .FncRyouri_Nm_Get(7), .FncHotel_Nm_Get(7), .FncBus_Nm_Get(7)})
                           ' fncSname_Nm_Get(505, 7) gives the same name as FncStatusNm_Get(7),
                           ' since both read sname group 505.
                           Assert.Equal({"名505-7", "名501-7", "名502-7", "名503-7", "名504-7", "名5-7", "名505-7"},
                                        {.FncStatusNm_Get(7), .FncTypeNm_Get(7), .FncPatternNm_Get(7), .FncKenAddNm_Get(7),
                                         .FncSyoAddNm_Get(7), .FncTzAddNm_Get(7), .fncSname_Nm_Get(505, 7)})
                           ' Code 9 exists in no master, and code 1 exists only for company 2, so
                           ' each look-up gives "".
                           Assert.All({.fncTenpo_Nm_Get(1), .fncTanto_Nm_Get(9), .FncRyokou_Nm_Get(9), .FncTehai_Nm_Get(9), .FncAnnai_Nm_Get(9),
                                       .FncTenjyo_Nm_Get(9), .FncRyouri_Nm_Get(9), .FncHotel_Nm_Get(9), .FncBus_Nm_Get(9), .FncStatusNm_Get(9),
                                       .FncTypeNm_Get(9), .FncPatternNm_Get(9), .FncKenAddNm_Get(9), .FncSyoAddNm_Get(9), .FncTzAddNm_Get(9),
                                       .fncSname_Nm_Get(501, 9)}, Sub(nm) Assert.Equal("", nm))
                           ' The out values start as "x", so each later assertion shows they were
                           ' overwritten rather than left alone.
                           Dim nm1 = "x", siten = "x", tel = "x"
                           Assert.True(.FncRyokou_NST_Get(2, nm1, siten, tel))
                           Assert.Equal({"旅行2", "支店", "03-1"}, {nm1, siten, tel})
                           Assert.True(.FncTehai_NST_Get(2, nm1, siten, tel))
                           Assert.Equal({"手配2", "支店", "03-2"}, {nm1, siten, tel})
                           Assert.True(.FncAnnai_NST_Get(2, nm1, siten, tel))
                           Assert.Equal({"案内2", "支店", "03-3"}, {nm1, siten, tel})
                           Assert.True(.FncTenjyo_NT_Get(2, nm1, tel))
                           ' The 添乗 rows hold no telephone, so the number comes back as "".
                           Assert.Equal({"添乗2", ""}, {nm1, tel})
                           Assert.False(.FncRyokou_NST_Get(9, nm1, siten, tel))
                           ' A miss returns False and clears all three out values.
                           Assert.Equal({"", "", ""}, {nm1, siten, tel})
                           Assert.False(.FncTehai_NST_Get(9, nm1, siten, tel))
                           Assert.False(.FncAnnai_NST_Get(9, nm1, siten, tel))
                           Assert.False(.FncTenjyo_NT_Get(9, nm1, tel))
                           Assert.Equal("", nm1)
                       End With
                   End Sub)
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub The_setting_rows_and_the_system_row_reach_the_form()
        ' The closing day goes into the systm row here, and hajime is set after it.
        Db.Reset(closingDay:=20)
        Db.Exec("UPDATE systm SET hajime = 10")
        ' Group 999, sub 31 and sub 40, give the initial combo setting and the store lock.
        Db.Exec("INSERT INTO sname (kaisya, main, sub, nm, value1) VALUES (1, 999, 31, '初期表示', 3), (1, 999, 40, 'ロック', 1)")
        For s As Integer = 101 To 114
            ' Subs 101 to 114 carry 1 to 14, and the assertion below lists the sort fields in the
            ' order that gives 1 to 14.
            Db.Exec("INSERT INTO sname (kaisya, main, sub, nm, value1) VALUES (1, 999, @p0, '順', @p1)", CLng(s), s - 100)
        Next
        Dim h = Host.Open(Host.Items(Host.Item(1, "店舗")))
        Try
            Ui.Run(Sub()
                       With h.Form
                           Assert.Equal({10, 20, 3, 1}, {.gint期首, .gint締日, .gintIniSyohnCbo, .gintSyohnTenpoLock})
                           Assert.Equal(Enumerable.Range(1, 14).ToArray(),
                                        {.gintDispSort_03, .gintDispSort_07, .gintDispSort_06, .gintDispSort_05, .gintDispSort_08, .gintDispSort_09, .gintDispSort_14,
                                         .gintDispSort_22, .gintDispSort_23, .gintDispSort_1308, .gintDispSort_1306, .gintDispSort_1303, .gintDispSort_10, .gintDispSort_04})
                       End With
                   End Sub)
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_connection_handed_in_stays_open_after_the_form_closes_and_its_own_is_closed()
        Db.Reset()
        ' The common DB class reads the same settings file from the program's folder, so it is put
        ' there before pfc共通開始 runs.
        Host.PlaceSettings()
        Dim common As New clsCommDB.mclsCommDB With {.mstrPATH = Application.StartupPath}
        Assert.True(common.pfc共通開始(False))
        Assert.True(common.pfcDBOpen())
        ' configure passes the open connection in before Show.
        Dim handedIn = Host.Open(Host.Items(Host.Item(1, "店舗")), Sub(f) f.mcnnMate = common.mcnnMate)
        handedIn.Close()
        ' The form leaves a connection it was handed open; the test closes it.
        Assert.Equal(ConnectionState.Open, common.mcnnMate.State)
        common.mcnnMate.Close()

        Dim own = Host.Open(Host.Items(Host.Item(1, "店舗")))
        Dim cnn = Ui.Run(Function() own.Form.mcnnMate)
        Assert.Equal(ConnectionState.Open, cnn.State)
        own.Close()
        ' A connection the form opened itself is closed when the form closes.
        Assert.Equal(ConnectionState.Closed, cnn.State)
    End Sub
End Class
