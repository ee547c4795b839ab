' Handles the year-month, date and shop range inputs of a print-range form, each as a From/To text
' box pair with name labels, drop-down lists and a shared calendar control mcl_NotUse. LostFocus
' handlers fill blank boxes with defaults from gintSTART_Date or gudt項目Data, check that From does
' not exceed To, and report through CntFP using message 16 from gobjCommDB. KeyDown handlers set
' mblnFromTo on Enter so that the following LostFocus copies From into To. The form-level flags
' mblnERR_On, mblnChk_Cancel, mblnFromTo and mconCONTROL are shared across the handlers, and a box
' left in error sets mblnChk_Cancel so the next LostFocus skips its checks once. Changing a month
' recalculates the matching date box through gobj日付管理, while shop and staff names are looked up by
' primary key in gdtbTenpo and gdtbTanto.
Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------
    '  <<ACCESS>>　処理年月
    '-----------------------------------------------------------------------
    Private Sub txt年月From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月From.DoubleClick
        '-------------------------------------------------------------------
        '   Ｘ年月日　ダブルクリック（・・）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If IsNumeric(Replace(txt年月From.Text, "/", "")) AndAlso IsDate(Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")) Then
            ' Builds the first day of the typed month: slashes are removed, the YYYYMM number is
            ' multiplied by 100 and 1 is added, giving YYYYMM01, which is formatted as YYYY/MM/01
            ' for the calendar. The IsNumeric test before it keeps CInt from throwing on text that
            ' is not a number.
            mcl_NotUse.SelectionEnd = Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")
        Else
            ' Falls back to gintSTART_Date, an integer in YYYYMMDD form, when the box does not
            ' hold a usable month; the box text itself is left as typed.
            mcl_NotUse.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
        End If
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    ''' <summary>
    ''' Runs the month From checks when focus leaves: blank text is replaced, the start date box is
    ''' recalculated, and the To month may be set from From.
    ''' </summary>
    Private Sub txt年月From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月From.LostFocus
        '-------------------------------------------------------------------
        '   Ｘ年月日　LOSTFOCUS（処理年月From）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        mblnERR_On = False

        ' Stores the form's ActiveControl, as it stands when this handler runs, in the shared
        ' mconCONTROL.
        mconCONTROL = Me.ActiveControl

        ' All checks are skipped when the previous LostFocus left mblnChk_Cancel set or when this
        ' box reports an error through NnsErrValue; both flags are set again at the end of the
        ' handler.
        If mblnChk_Cancel Or txt年月From.NnsErrValue Then
            '何もしない
        Else
            '空欄入力時初期値セット
            If txt年月From.Text = Nothing Then
                ' Int(gintSTART_Date / 100) drops the two day digits, so a start date of YYYYMMDD
                ' becomes YYYYMM and is shown as YYYY/MM.
                txt年月From.Text = Format(Int(gintSTART_Date / 100), "0000/00")
                ' Focus goes back to the box and mblnERR_On is raised, so the user sees the
                ' filled-in default before moving on.
                txt年月From.Focus()
                mblnERR_On = True
            Else
                'ERR-OFF
                If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                    '処理年月To追加
                    txt年月To.Text = txt年月From.Text
                End If
                ' A non-blank month clears the error flag here; the range against To is checked
                ' only when the To box loses focus.
                mblnERR_On = False
            End If
            'To差分計算
            subSYyyyMm_To_SDate()
            ' When mintToTxtFlag is 0, the To month follows From and the end date is recalculated.
            ' This runs after the start date so that a blank From that received the default also
            ' reaches the To side.
            If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                '処理年月To追加
                txt年月To.Text = txt年月From.Text
                'To差分計算
                subEYyyyMm_To_EDate()
            End If
            ' mblnFromTo is set by the KeyDown handler on Enter; here it copies both the From
            ' month and its name label to the To side.
            If mblnFromTo Then
                txt年月To.Text = txt年月From.Text
                lbl年月NmTo.Text = lbl年月NmFrom.Text
            End If
            ' The flag is cleared only in this branch, so a copy request stays pending when the
            ' checks were skipped.
            mblnFromTo = False
        End If
        ' The skip flag is rebuilt from this box's own error state: if NnsErrValue is set, the
        ' next LostFocus handler on the form skips its checks once.
        mblnChk_Cancel = False
        If txt年月From.NnsErrValue Then
            mblnChk_Cancel = True
        End If

    End Sub
    '---------------------------------------------------------
    Private Sub txt年月From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt年月From.KeyDown
        '-------------------------------------------------------------------
        '   Ｘ年月日　KEYDOWN（処理年月From）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If gudt項目Data(C_年月).mintCopyFlag = 1 Then
            ' Only Enter, and only with copying enabled for the month item (mintCopyFlag 1), can
            ' request the From-to-To copy.
            If e.KeyCode = Keys.Enter Then
                If txt年月From.Text = Nothing Then
                Else
                    ' mblnFromTo is set only when the text is non-empty and the YYYYMM01 built
                    ' from it is not a valid date; a valid month leaves the flag unchanged.
                    If IsDate(Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")) Then
                    Else
                        mblnFromTo = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking the To month points the calendar at the first day of that month, using the
    ''' same YYYYMM*100+1 build as the From box.
    ''' </summary>
    Private Sub txt年月To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月To.DoubleClick
        '-------------------------------------------------------------------
        '   Ｘ年月日　ダブルクリック（・・）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If IsNumeric(Replace(txt年月To.Text, "/", "")) AndAlso IsDate(Format(CInt(Replace(txt年月To.Text, "/", "")) * 100 + 1, "0000/00/00")) Then
            mcl_NotUse.SelectionEnd = Format(CInt(Replace(txt年月To.Text, "/", "")) * 100 + 1, "0000/00/00")
        Else
            ' A To box that is not a usable month shows the start date in the calendar and keeps
            ' its own text.
            mcl_NotUse.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
        End If
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    ''' <summary>
    ''' Ends the month To edit: blank text gets the start month, the end date box is recalculated,
    ''' and then From and To are compared.
    ''' </summary>
    Private Sub txt年月To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月To.LostFocus
        '-------------------------------------------------------------------
        '   Ｘ年月日　LOSTFOCUS（処理年月To）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        mblnERR_On = False

        ' Stores the form's ActiveControl in mconCONTROL, as the other LostFocus handlers do.
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt年月To.NnsErrValue Then
            '何もしない
        Else
            '空欄入力時初期値セット
            If txt年月To.Text = Nothing Then
                ' Like the From side, the default is the start date without its day digits, and
                ' focus is returned to the box.
                txt年月To.Text = Format(Int(gintSTART_Date / 100), "0000/00")
                txt年月To.Focus()
                mblnERR_On = True
            Else
                'ERR-OFF
                mblnERR_On = False
            End If
            'To差分計算
            subEYyyyMm_To_EDate()
            ' Slashes are removed and both months are compared as six-digit YYYYMM integers, which
            ' orders them by year and then month; for example, month 12 of one year is smaller
            ' than month 01 of the following year because the year digits lead.
            If CInt(Replace(txt年月From.Text, "/", "")) > CInt(Replace(txt年月To.Text, "/", "")) Then
                With gobjCommDB
                    ' Message 16,16 is fetched through gobjCommDB. Its text is handed to CntFP
                    ' only when FncGET_MSG returns True, and cntsubFP_Disp(5) then shows whatever
                    ' message is set.
                    If .FncGET_MSG(16, 16) Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    ' Focus returns to the To box, and mblnERR_On stays raised until the range is
                    ' in order.
                    txt年月To.Focus()
                    mblnERR_On = True
                End With
            Else
                ' An empty message followed by the same display call clears an earlier range
                ' error.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If
        ' The skip flag is rebuilt from the To box's own NnsErrValue, just as in the From handler.
        mblnChk_Cancel = False
        If txt年月To.NnsErrValue Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Clicking the month label opens the calendar on the From month, unless mintToTxtFlag is 1.
    ''' </summary>
    Private Sub lbl年月_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl年月.MouseClick
        '-------------------------------------------------------------------
        '   Ｘ年月　MOUSECLICK
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If gudt項目Data(C_年月).mintToTxtFlag <> 1 Then
            ' Uses the same first-of-month build as the double-click handlers, and the start date
            ' when the From text is not a usable month, before tagging with C_年月F and moving focus
            ' to the calendar.
            If IsNumeric(Replace(txt年月From.Text, "/", "")) AndAlso IsDate(Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")) Then
                mcl_NotUse.SelectionEnd = Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")
            Else
                mcl_NotUse.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
            End If
            '-------------------------------------------------------------------
            'タグ処理設定
            subタグ処理(C_年月F)
            'カーソル移動
            mcl_NotUse.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clicking the month From drop-down only runs subタグ処理 with no argument.
    ''' </summary>
    Private Sub cbo年月From_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo年月From.Click
        '-------------------------------------------------------------------
        '   年from　クリック
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    ''' <summary>
    ''' The To drop-down behaves the same way as the From one.
    ''' </summary>
    Private Sub cbo年月To_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo年月To.Click
        '-------------------------------------------------------------------
        '   年to　クリック
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    ''' <summary>
    ''' Both month boxes must hold numeric text once slashes are removed, because CInt converts them
    ''' without a check. gobj日付管理 receives the whole range before Fnc年月範囲取得 runs, and only
    ''' mintStart月日付 is written back.
    ''' </summary>
    Public Sub subSYyyyMm_To_SDate()
        '-------------------------------------------------------------------
        '   開始年月→日付
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        gobj日付管理.mintStart年月度 = CInt(Replace(txt年月From.Text, "/", ""))
        gobj日付管理.mintEnd年月度 = CInt(Replace(txt年月To.Text, "/", ""))
        ' The start date is read from mintStart月日付 after this call, so the two month fields must
        ' be set first.
        gobj日付管理.Fnc年月範囲取得()
        ' The "0000/00/00" pattern turns the YYYYMMDD integer into YYYY/MM/DD.
        txt日付From.Text = Format(gobj日付管理.mintStart月日付, "0000/00/00")
        txt日付From.Refresh()

    End Sub
    ''' <summary>
    ''' Mirrors subSYyyyMm_To_SDate but writes mintEnd月日付 to the date To box; the LostFocus handlers
    ''' call it after the To month changes.
    ''' </summary>
    Public Sub subEYyyyMm_To_EDate()
        '-------------------------------------------------------------------
        '   終了年月→日付
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        gobj日付管理.mintStart年月度 = CInt(Replace(txt年月From.Text, "/", ""))
        gobj日付管理.mintEnd年月度 = CInt(Replace(txt年月To.Text, "/", ""))
        gobj日付管理.Fnc年月範囲取得()
        txt日付To.Text = Format(gobj日付管理.mintEnd月日付, "0000/00/00")
        txt日付To.Refresh()
    End Sub
    '-----------------------------------------------------------------------
    '  <<ACCESS>>　処理日付
    '-----------------------------------------------------------------------
    Private Sub txt日付From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付From.DoubleClick
        '-------------------------------------------------------------------
        '   Ｘ年月日　ダブルクリック（・・）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If IsDate(txt日付From.Text) = True Then
            ' Text that IsDate accepts is passed to the calendar directly.
            mcl_NotUse.SelectionEnd = CDate(txt日付From.Text)
        Else
            ' An invalid or blank date is overwritten with the start date before the calendar is
            ' set, unlike the month boxes, which keep their text.
            txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
            mcl_NotUse.SelectionEnd = CDate(txt日付From.Text)
        End If
        'タグ処理設定
        subタグ処理()

    End Sub
    ''' <summary>
    ''' Date From LostFocus: fills a blank box with the start date and performs a pending copy to
    ''' To. It does no range check, which is left to the To box.
    ''' </summary>
    Private Sub txt日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付From.LostFocus
        '-------------------------------------------------------------------
        '   Ｘ年月日　LOSTFOCUS（処理日付From）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt日付From.NnsErrValue Then
            '何もしない
        Else
            '空欄入力時初期値セット
            If txt日付From.Text = Nothing Then
                ' The full YYYYMMDD start date is used unchanged as the default.
                txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
                txt日付From.Focus()
                mblnERR_On = True
            Else
                mblnERR_On = False
            End If

            ' A pending Enter-copy request moves the From date and its name label to the To side.
            If mblnFromTo Then
                txt日付To.Text = txt日付From.Text
                lbl日付NmTo.Text = lbl日付NmFrom.Text
            End If
            ' As in the month handler, the copy flag is cleared only when the checks ran.
            mblnFromTo = False
        End If
        ' The skip flag is rebuilt from this box's NnsErrValue for the next LostFocus.
        mblnChk_Cancel = False
        If txt日付From.NnsErrValue Then
            mblnChk_Cancel = True
        End If
    End Sub
    '---------------------------------------------------------
    Private Sub txt日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt日付From.KeyDown
        '-------------------------------------------------------------------
        '   Ｘ年月日　KEYDOWN（処理日付From）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If gudt項目Data(C_日付).mintCopyFlag = 1 Then
            ' Only Enter with mintCopyFlag 1 on the date item can request the copy.
            If e.KeyCode = Keys.Enter Then
                If txt日付From.Text = Nothing Then
                Else
                    ' The number left after removing slashes is converted to Boolean, so any
                    ' non-zero value, such as a YYYYMMDD date, sets mblnFromTo, and zero leaves
                    ' the flag unchanged.
                    If (CInt(Replace(txt日付From.Text, "/", ""))) Then
                        mblnFromTo = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Date To LostFocus: fills a blank box with the start date, then checks that From is not later
    ''' than To.
    ''' </summary>
    Private Sub txt日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付To.LostFocus
        '-------------------------------------------------------------------
        '   Ｘ年月日　LOSTFOCUS（処理日付To）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt日付To.NnsErrValue Then
            '何もしない
        Else
            '空欄入力時初期値セット
            If txt日付To.Text = Nothing Then
                txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt日付To.Focus()
                mblnERR_On = True
            Else
                mblnERR_On = False
            End If

            ' Both dates are compared as eight-digit YYYYMMDD integers; for example, in the same
            ' year 0131 is less than 0201, so a From on the 31st of one month and a To on the 1st
            ' of the next pass.
            If CInt(Replace(txt日付From.Text, "/", "")) > CInt(Replace(txt日付To.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    txt日付To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If
        mblnChk_Cancel = False
        If txt日付To.NnsErrValue Then
            mblnChk_Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Same as the From double-click: a date that is not valid is replaced in the box by the start
    ''' date before the calendar is set.
    ''' </summary>
    Private Sub txt日付To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付To.DoubleClick
        '-------------------------------------------------------------------
        '   Ｘ年月日　ダブルクリック（・・）
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If IsDate(txt日付To.Text) Then
            mcl_NotUse.SelectionEnd = CDate(txt日付To.Text)
        Else
            txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
            mcl_NotUse.SelectionEnd = CDate(txt日付To.Text)
        End If
        'タグ処理設定
        subタグ処理()
    End Sub

    ''' <summary>
    ''' Clicking the date label sets the calendar to the From date, or to the start date, unless
    ''' mintToTxtFlag is 1.
    ''' </summary>
    Private Sub lbl日付_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl日付.MouseClick
        '-------------------------------------------------------------------
        '   Ｘ年月日　MOUSECLICK
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If gudt項目Data(C_日付).mintToTxtFlag <> 1 Then
            If IsDate(txt日付From.Text) Then
                mcl_NotUse.SelectionEnd = CDate(txt日付From.Text)
            Else
                mcl_NotUse.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
            End If
            ' Unlike the month label, the tag C_日付F is written straight to the form's
            ' ActiveControl instead of going through subタグ処理, and focus is not moved to the
            ' calendar.
            Me.ActiveControl.Tag = C_日付F
        End If
    End Sub
    Private Sub cbo日付From_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo日付From.Click
        '-------------------------------------------------------------------
        '   年from　クリック
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    Private Sub cbo日付To_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo日付To.Click
        '-------------------------------------------------------------------
        '   年to　クリック
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    '-----------------------------------------------------------------------
    '  <<ACCESS>>　処理店舗
    '-----------------------------------------------------------------------
    ''' <summary>
    ''' Returns "" when the shop item's mintFlag is 0 or less, or when the code is not found.
    ''' Callers pass the box text, which is converted to Integer on the call.
    ''' </summary>
    Public Function fncTenpo_Nm_Get(ByVal intCd As Integer) As String
        '-------------------------------------------------------------------
        '   名称（UPDATE前）  問い合わせ前コード取得
        '   [In]  なし
        '   [Out] 名称
        '   [Ext] なし
        '-------------------------------------------------------------------
        Dim strName As String
        ' Holds the one-column key passed to Rows.Find.
        Dim w_row() As Object
        Dim data_Row_Sel As DataRow

        strName = ""
        ' The lookup runs only while the shop item's mintFlag is positive; otherwise the name
        ' stays "".
        If gudt項目Data(C_店舗).mintFlag > 0 Then
            ReDim w_row(0)
            w_row(0) = intCd
            ' Rows.Find with a one-element key array searches gdtbTenpo by its primary key, so the
            ' table needs a single-column primary key.
            data_Row_Sel = gdtbTenpo.Rows.Find(w_row)
            If data_Row_Sel Is Nothing Then
            Else
                ' The NM column goes through ToString, so a DBNull name comes back as "".
                strName = data_Row_Sel.Item("NM").ToString
            End If
        End If
        Return strName
    End Function

    ''' <summary>
    ''' Double-clicking a shop box only runs subタグ処理; it does not set the calendar.
    ''' </summary>
    Private Sub txt店舗From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗From.DoubleClick
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    ''' <summary>
    ''' Shop From LostFocus: fills a blank code with the item's initial value, refreshes the name
    ''' label and performs a pending copy to To.
    ''' </summary>
    Private Sub txt店舗From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗From.LostFocus
        '-------------------------------------------------------------------
        '   店舗From　LostFocus
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt店舗From.NnsErrValue Then
            '何もしない
        Else
            '空欄入力時初期値セット
            If txt店舗From.Text = Nothing Then
                ' A blank From takes mlngInitFrom. Unlike the To side, focus is not returned to
                ' the box even though mblnERR_On is raised.
                txt店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
                lbl店舗NmFrom.Text = fncTenpo_Nm_Get(txt店舗From.Text)
                mblnERR_On = True
            Else
                ' The name label is refreshed whenever the checks run, and becomes "" for an
                ' unknown code.
                lbl店舗NmFrom.Text = fncTenpo_Nm_Get(txt店舗From.Text)
            End If
            'ERR-OFF
            If mblnFromTo Then
                ' A pending Enter-copy request moves the From code and its name label to the To
                ' side.
                txt店舗To.Text = txt店舗From.Text
                lbl店舗NmTo.Text = lbl店舗NmFrom.Text
            End If
        End If
        ' Unlike the month and date From handlers, the copy request is cleared here whether or not
        ' the checks ran.
        mblnFromTo = False
        mblnChk_Cancel = False
        If txt店舗From.NnsErrValue Then
            mblnChk_Cancel = True
        End If

    End Sub
    Private Sub txt店舗To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗To.DoubleClick
        '-------------------------------------------------------------------
        'タグ処理設定
        subタグ処理()
    End Sub
    Private Sub txt店舗To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗To.LostFocus
        '-------------------------------------------------------------------
        '   店舗To　LostFocus
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt店舗To.NnsErrValue Then
            '何もしない
        Else
            '空欄入力時初期値セット
            If txt店舗To.Text = Nothing Then
                ' A blank To takes mlngInitTo, gets its name, and keeps focus with mblnERR_On
                ' raised.
                txt店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
                lbl店舗NmTo.Text = fncTenpo_Nm_Get(txt店舗To.Text)
                txt店舗To.Focus()
                mblnERR_On = True
            Else
                lbl店舗NmTo.Text = fncTenpo_Nm_Get(txt店舗To.Text)
            End If
            ' The From/To order check runs only while gblnTENPO_NOChk is False.
            If gblnTENPO_NOChk = False Then
                ' Codes are compared as integers, so a From of 12 and a To of 5 raises message 16,
                ' even though "12" sorts before "5" as text.
                If CInt(txt店舗From.Text) > CInt(txt店舗To.Text) Then
                    With gobjCommDB
                        If .FncGET_MSG(16, 16) Then CntFP.mcntFPstrMsg = .mstrMsg_1
                        CntFP.cntsubFP_Disp(5)
                        txt店舗To.Focus()
                        mblnERR_On = True
                    End With
                Else
                    CntFP.mcntFPstrMsg = ""
                    CntFP.cntsubFP_Disp(5)
                    mblnERR_On = False
                End If
            End If
        End If
        mblnChk_Cancel = False
        If txt店舗To.NnsErrValue Then
            mblnChk_Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Enter with mintCopyFlag 1 on the shop item requests the From-to-To copy at the next
    ''' LostFocus.
    ''' </summary>
    Private Sub txt店舗From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt店舗From.KeyDown
        '-------------------------------------------------------------------
        '   店舗From　KeyDown
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt店舗From.Text = Nothing Then
                Else
                    ' Neither blank text nor the text "0" requests the copy.
                    If txt店舗From.Text = "0" Then
                    Else
                        mblnFromTo = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the shop label runs subタグ処理(C_店舗F) only when all three conditions below hold.
    ''' </summary>
    Private Sub lbl店舗_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl店舗.MouseClick
        '-------------------------------------------------------------------
        '   店舗　MouseClick
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        If gintIni処理店舗 = 99999 Then
            If gudt項目Data(C_店舗).mintFlag = 10 Or gudt項目Data(C_店舗).mintFlag = 11 Then
            Else
                If gudt項目Data(C_店舗).mintToTxtFlag = 0 Then
                    '←「店舗from⇔to」に繋がり

                    'タグ処理設定
                    subタグ処理(C_店舗F)

                End If
            End If
        End If
    End Sub

    '-----------------------------------------------------------------------
    '
    ' 店舗
    '
    '-----------------------------------------------------------------------

    Private Sub cbo店舗From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.DropDown

        ' While the list is open, the combo is moved to mintPosX + C_Left_A and sized
        ' C_ComboBoxWidth by C_ComboBoxHeight, showing up to 10 items.
        cbo店舗From.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_A, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo店舗From.MaxDropDownItems = 10

    End Sub
    Private Sub cbo店舗From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.DropDownClosed

        ' Closing the list restores width C_ComboBoxWidth_Org at offset C_Left_B, repaints the
        ' combo, and moves focus to the shop To box.
        cbo店舗From.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_B, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo店舗From.Refresh()
        txt店舗To.Focus()
    End Sub
    Private Sub cbo店舗To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗To.DropDown

        ' The To combo opens at offset C_Left_D with the same widened size and 10 visible items.
        cbo店舗To.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_D, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo店舗To.MaxDropDownItems = 10

    End Sub
    Private Sub cbo店舗To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗To.DropDownClosed

        ' On close, the To combo goes back to offset C_Left_E and its original width.
        cbo店舗To.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_E, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo店舗To.Refresh()
        txt店舗To.Focus()
        ' After txt店舗To is focused, SelectNextControl moves forward to the next tab-stop control,
        ' including nested ones, and wraps around at the end.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    Private Sub cbo店舗From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.SelectionChangeCommitted
        '-------------------------------------------------------------------
        '   店舗From　コンボボックス　index　変更
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        Dim data_row As DataRow
        ' The combo's SelectedIndex is used as a row index into gdtbTenpo, so the list items must
        ' be in the same order as the table rows.
        data_row = gdtbTenpo.Rows(cbo店舗From.SelectedIndex)

        ' The "####0" format drops leading zeros but still shows a zero code as "0"; for example,
        ' a CD of "00012" becomes 12 and then "12".
        txt店舗From.Text = Format(CInt(data_row.Item("CD")), "####0")
        lbl店舗NmFrom.Text = data_row.Item("NM")
        ' With mintCopyFlag 1, choosing a From shop also sets the To code and name right away,
        ' without waiting for Enter.
        If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
            txt店舗To.Text = txt店舗From.Text
            lbl店舗NmTo.Text = lbl店舗NmFrom.Text
        End If
    End Sub

    Private Sub cbo店舗To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗To.SelectionChangeCommitted
        '-------------------------------------------------------------------
        '   店舗To　コンボボックス　index　変更
        '   [In]  なし
        '   [Out] なし
        '   [Ext] なし
        '-------------------------------------------------------------------
        Dim data_row As DataRow
        ' The To combo uses the same index-to-row lookup and sets only the To side.
        data_row = gdtbTenpo.Rows(cbo店舗To.SelectedIndex)

        txt店舗To.Text = Format(CInt(data_row.Item("CD")), "####0")
        lbl店舗NmTo.Text = data_row.Item("NM")
    End Sub

    Private Sub txt店舗From_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt店舗From.KeyPress
    End Sub

    '-----------------------------------------------------------------------
    '  担当者
    '-----------------------------------------------------------------------
    Public Function fncTanto_Nm_Get(ByVal intCd As Long) As String
        '-------------------------------------------------------------------
        '   名称（UPDATE前）  問い合わせ前コード取得
        '   [In]  なし
        '   [Out] 名称
        '   [Ext] なし
        '-------------------------------------------------------------------
        Dim strName As String
        ' Key array for the primary-key search in gdtbTanto.
        Dim w_row() As Object
        Dim data_Row_Sel As DataRow

        strName = ""
        ReDim w_row(0)
        w_row(0) = intCd

        ' Works like the Find in fncTenpo_Nm_Get but searches gdtbTanto and has no mintFlag check;
        ' a code that is not found returns "".
        data_Row_Sel = gdtbTanto.Rows.Find(w_row)

        If data_Row_Sel Is Nothing Then
        Else
            strName = data_Row_Sel.Item("NM").ToString
        End If
        Return strName
    End Function
End Class
