' Handles the three groups of eight radio buttons (rbn1_x, rbn2_x, rbn3_x) and the range inputs
' that depend on them. Each CheckedChanged handler paints its whole group black and then itself
' red. It passes its C_RBN constant to CntFP_cntFkey_Down only when its own button is the one
' being checked. It then moves focus to txt店舗From, or to the next tab stop after it when that box
' is disabled. In the rbn2 group, rbn2_1 to rbn2_6 also switch the layout: sub期間指定 shows both the
' 年月 and the 日付 From/To ranges, while sub通常指定 shows only the single 日付From input and resets both
' 日付 texts from gintSTART_Date. subコンボボックスデータ設定 sorts the shared global DataTables in place and
' then binds the From and To combos of each item whose gudt項目Data flag allows it, and subメモ設定
' copies an item's memo into lblMemo1.
Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    '機能：全帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn1_7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn1_7.CheckedChanged

        ' This handler runs when the button is checked and also when it is unchecked. Every button
        ' in the rbn1 group is reset to black before this one is set red, so only one button is
        ' red afterwards. The handler of the button losing its check also paints itself red, so
        ' which button ends up red depends on which handler runs last.
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black

        rbn1_7.ForeColor = Color.Red

        ' CntFP_cntFkey_Down receives C_RBN1_7 only when this button is the one being checked. The
        ' handler that fires for the button losing its check therefore does not make the call a
        ' second time.
        If rbn1_7.Checked = True Then
            CntFP_cntFkey_Down(C_RBN1_7)
        End If

        ' SelectNextControl skips disabled controls, so when txt店舗From is disabled the forward
        ' call lands on the first tab stop after it. When it is enabled, the code steps forward
        ' from it and then back one stop from the new ActiveControl, which brings focus back to
        ' txt店舗From as long as that box is itself a visible tab stop. Both calls wrap around.
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn1_8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn1_8.CheckedChanged

        ' This handler uses the same recolour, call and focus steps as rbn1_7, with C_RBN1_8. Like
        ' rbn1_7, it leaves the 年月/日付 layout as it finds it.
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black

        rbn1_8.ForeColor = Color.Red

        ' The call is skipped when rbn1_8 is losing its check to another rbn1 button.
        If rbn1_8.Checked = True Then
            CntFP_cntFkey_Down(C_RBN1_8)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：全帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_1.CheckedChanged

        ' sub通常指定 runs whether this button is gaining or losing its check. Moving from rbn2_1 to
        ' rbn2_6 therefore first restores the single-date layout here, and rbn2_6's own handler
        ' must then switch to the period layout. The period layout survives only if rbn2_6's
        ' handler runs after this one.
        Call sub通常指定()
        '画面項目の状態設定

        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_1.ForeColor = Color.Red

        ' The notification is sent after the layout change and the recolouring, so whatever
        ' CntFP_cntFkey_Down does sees the single-date controls already in place.
        If rbn2_1.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_1)
        End If

        ' sub通常指定 has already moved focus in this same way. The move is repeated here after the
        ' recolouring.
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_2.CheckedChanged

        ' As with rbn2_1, the single-date layout is applied on both check and uncheck. That call
        ' also rewrites both 日付 texts from gintSTART_Date, so any date typed before switching
        ' between these buttons is discarded.
        Call sub通常指定()
        '画面項目の状態設定

        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_2.ForeColor = Color.Red

        ' C_RBN2_2 is sent only on the checking side.
        If rbn2_2.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_2)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_3.CheckedChanged

        ' A move between two single-date buttons, such as from rbn2_2 to rbn2_3, calls sub通常指定
        ' twice, once from each handler. The second call sets the same visibility and the same
        ' start date, so the outcome matches a single call.
        Call sub通常指定()
        '画面項目の状態設定

        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_3.ForeColor = Color.Red

        ' The call to CntFP_cntFkey_Down with C_RBN2_3 happens only while rbn2_3 is checked.
        If rbn2_3.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_3)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_4.CheckedChanged

        ' sub通常指定 runs here for rbn2_4 on both edges of the check, like the rest of rbn2_1 to
        ' rbn2_5.
        Call sub通常指定()
        '画面項目の状態設定

        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_4.ForeColor = Color.Red

        ' Only the button being checked passes its constant.
        If rbn2_4.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_4)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_5.CheckedChanged

        ' rbn2_5 is the last of the buttons that force the single-date layout unconditionally.
        Call sub通常指定()
        '画面項目の状態設定

        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_5.ForeColor = Color.Red

        ' A handler fired by the button losing its check skips this call, so each switch notifies
        ' once.
        If rbn2_5.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_5)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_6.CheckedChanged

        ' rbn2_6 is the only button in this group that switches to the period layout. Like the
        ' others, it runs whether the button is being checked or unchecked; unchecked, it puts
        ' the single-date layout back, as the other buttons do.
        If rbn2_6.Checked = True Then
            Call sub期間指定()
        Else
            Call sub通常指定()
        End If
        '画面項目の状態設定

        rbn2_1.ForeColor = Color.Black
        ' The group is recoloured after the layout is chosen, the same as in rbn2_1 to rbn2_5.
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_6.ForeColor = Color.Red

        ' C_RBN2_6 is passed only after sub期間指定 has put the period layout in place.
        If rbn2_6.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_6)
        End If

        ' sub期間指定 and sub通常指定 already moved focus in the same way; this repeats the move after the
        ' recolouring.
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_7.CheckedChanged

        ' rbn2_7 and rbn2_8 do not change the layout themselves. Moving to them from rbn2_6
        ' returns to the single-date layout only through rbn2_6's own unchecked branch. Moving to
        ' them from rbn2_1 to rbn2_5 leaves the single-date layout that those buttons already set.
        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_7.ForeColor = Color.Red

        ' Only the checking side passes C_RBN2_7.
        If rbn2_7.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_7)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn2_8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn2_8.CheckedChanged

        ' rbn2_8 recolours, notifies and refocuses exactly as rbn2_7 does, without touching the
        ' 年月/日付 controls.
        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black

        rbn2_8.ForeColor = Color.Red

        ' The call with C_RBN2_8 is skipped when rbn2_8 is being unchecked.
        If rbn2_8.Checked = True Then
            CntFP_cntFkey_Down(C_RBN2_8)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If


    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_1.CheckedChanged
        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' The rbn3 group never changes the layout. Its handlers only recolour the eight rbn3
        ' buttons, notify CntFP_cntFkey_Down on check and refocus.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_1.ForeColor = Color.Red

        ' rbn3_1 passes C_RBN3_1 only when it becomes checked.
        If rbn3_1.Checked = True Then

            CntFP_cntFkey_Down(C_RBN3_1)

        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else

            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_2.CheckedChanged
        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' This step is the same as in rbn3_1: black for the group, then red for rbn3_2.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_2.ForeColor = Color.Red

        ' The uncheck side of rbn3_2 does no notification.
        If rbn3_2.Checked = True Then
            CntFP_cntFkey_Down(C_RBN3_2)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_3.CheckedChanged
        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' The rbn3_3 handler keeps the same black-then-red order, so a later red on this button is
        ' never undone by its own reset.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_3.ForeColor = Color.Red

        ' C_RBN3_3 is passed only on check.
        If rbn3_3.Checked = True Then
            CntFP_cntFkey_Down(C_RBN3_3)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_4.CheckedChanged
        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' The group reset covers all eight rbn3 buttons, including this one, before rbn3_4 turns
        ' red.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_4.ForeColor = Color.Red

        ' C_RBN3_4 is sent only when this button is checked.
        If rbn3_4.Checked = True Then
            CntFP_cntFkey_Down(C_RBN3_4)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else

            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_5.CheckedChanged
        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' rbn3_5 follows the same pattern, with C_RBN3_5.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_5.ForeColor = Color.Red


        ' The notification is skipped when rbn3_5 is losing its check.
        If rbn3_5.Checked = True Then
            CntFP_cntFkey_Down(C_RBN3_5)

        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else

            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_6.CheckedChanged
        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' rbn3_6 follows the same pattern, with C_RBN3_6.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_6.ForeColor = Color.Red

        ' C_RBN3_6 is passed only on check.
        If rbn3_6.Checked = True Then
            CntFP_cntFkey_Down(C_RBN3_6)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_7.CheckedChanged
        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' rbn3_7 follows the same pattern, with C_RBN3_7.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_7.ForeColor = Color.Red

        ' C_RBN3_7 is sent only on the checking side.
        If rbn3_7.Checked = True Then
            CntFP_cntFkey_Down(C_RBN3_7)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：対応帳票切替
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub rbn3_8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbn3_8.CheckedChanged

        '画面項目の初期化

        rbn3_1.ForeColor = Color.Black
        ' rbn3_8 is the last button of the group and follows the same pattern, with C_RBN3_8.
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black

        rbn3_8.ForeColor = Color.Red

        ' C_RBN3_8 is passed only when this button becomes checked.
        If rbn3_8.Checked = True Then
            CntFP_cntFkey_Down(C_RBN3_8)
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

    End Sub
    '*******************************************************************************
    '機能：通常の画面項目を設定する
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub sub通常指定()

        ' Sets up the single-date layout: the whole 年月 range and the To half of 日付 are hidden,
        ' leaving lbl日付, txt日付From and cbo日付From visible. The name labels are switched only when
        ' the item's mintNoteFlag is 0; with any other value they keep whatever visibility they
        ' already had.
        lbl年月.Visible = False
        txt年月From.Visible = False
        cbo年月From.Visible = False
        lbl年月から.Visible = False
        txt年月To.Visible = False
        cbo年月To.Visible = False
        If gudt項目Data(C_年月).mintNoteFlag = 0 Then
            lbl年月NmFrom.Visible = False
            lbl年月NmTo.Visible = False
        End If

        lbl日付.Visible = True
        txt日付From.Visible = True
        cbo日付From.Visible = True
        lbl日付から.Visible = False
        txt日付To.Visible = False
        cbo日付To.Visible = False
        ' lbl日付NmFrom is shown here, unlike lbl年月NmFrom, because the 日付From input stays on screen.
        If gudt項目Data(C_日付).mintNoteFlag = 0 Then
            lbl日付NmFrom.Visible = True
            lbl日付NmTo.Visible = False
        End If

        'クリア，フォーカス設定
        If txt店舗From.Enabled = False Then

            Me.SelectNextControl(txt店舗From, True, True, True, True)

        Else

            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If


        ' Format applies a custom numeric pattern in which the slashes are literal characters. An
        ' eight-digit value such as 12345678 becomes 1234/56/78, and shorter values are
        ' zero-padded on the left, so 1234 becomes 0000/12/34.
        txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
        ' txt日付To is hidden in this layout but still receives the same value, so it does not keep
        ' an older date.
        txt日付To.Text = Format(gintSTART_Date, "0000/00/00")

    End Sub
    '*******************************************************************************
    '機能：期間指定画面項目を設定する
    '引数：なし
    '戻値：なし
    '*******************************************************************************
    Private Sub sub期間指定()

        ' Sets up the period layout: every 年月 and 日付 From/To control, including both から labels, is
        ' made visible. As in sub通常指定, the name labels change only when mintNoteFlag is 0. The 日付
        ' texts are not reset here, so they keep what sub通常指定 or the user last left in them.
        lbl年月.Visible = True
        txt年月From.Visible = True
        cbo年月From.Visible = True
        lbl年月から.Visible = True
        txt年月To.Visible = True
        cbo年月To.Visible = True
        If gudt項目Data(C_年月).mintNoteFlag = 0 Then
            lbl年月NmFrom.Visible = True
            lbl年月NmTo.Visible = True
        End If

        lbl日付.Visible = True
        txt日付From.Visible = True
        cbo日付From.Visible = True
        lbl日付から.Visible = True
        txt日付To.Visible = True
        cbo日付To.Visible = True
        If gudt項目Data(C_日付).mintNoteFlag = 0 Then
            lbl日付NmFrom.Visible = True
            lbl日付NmTo.Visible = True
        End If

        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

        ' The copy below sits between the two calls. When mintToTxtFlag is 0, the second call
        ' therefore runs after txt年月To has been set from txt年月From; with any other flag value, the
        ' To text is left as it was.
        subSYyyyMm_To_SDate()
        If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
            txt年月To.Text = txt年月From.Text
        End If
        subEYyyyMm_To_EDate()
    End Sub
    '*******************************************************************************
    '引数：なし
    '戻値：なし
    '備考：なし
    '*******************************************************************************
    Public Sub subコンボボックスデータ設定()

        ' Sorting must come before binding. Each sort call replaces the table variable with a new
        ' sorted table and empties the old one, so binding first would leave the combos on an
        ' empty table. SubCboBox_Sort orders by CD and SubCboBox_Sort_SUB by SUB.
        SubCboBox_Sort(gdtbTenpo)
        SubCboBox_Sort(gdtbRyokou)
        SubCboBox_Sort_SUB(gdtbPATTERN)
        SubCboBox_Sort_SUB(gdtbTYPE)
        SubCboBox_Sort_SUB(gdtbSTATUS)
        SubCboBox_Sort(gdtbTehai)
        SubCboBox_Sort_SUB(gdtbSyoAdd)
        SubCboBox_Sort_SUB(gdtbTzAdd)
        SubCboBox_Sort_SUB(gdtbKenAdd)
        SubCboBox_Sort(gdtbRyouri)

        ' mintFlag must be exactly 1 for an item's combos to be bound. Any other value leaves both
        ' combos with whatever DataSource they already had.
        If gudt項目Data(C_店舗).mintFlag = 1 Then
            ' From and To share one DataTable; the To combo has a BindingContext of its own, so
            ' each keeps its own current row and choosing an entry in one leaves the other.
            cbo店舗From.DataSource = gdtbTenpo
            cbo店舗From.DisplayMember = "NM"
            cbo店舗To.BindingContext = New BindingContext
            cbo店舗To.DataSource = gdtbTenpo
            cbo店舗To.DisplayMember = "NM"
        End If

        ' The same pairing applies to every remaining item below: the To combo receives a fresh
        ' BindingContext before its DataSource, so its position is tracked separately from the
        ' From combo.
        If gudt項目Data(C_旅行).mintFlag = 1 Then
            cbo旅行From.DataSource = gdtbRyokou
            cbo旅行From.DisplayMember = "NM"
            cbo旅行To.BindingContext = New BindingContext
            cbo旅行To.DataSource = gdtbRyokou
            cbo旅行To.DisplayMember = "NM"
        End If

        ' gdtbPATTERN, gdtbTYPE and gdtbSTATUS were sorted by SUB rather than CD above, so these
        ' lists appear in SUB order.
        If gudt項目Data(C_パターン).mintFlag = 1 Then
            cboパターンFrom.DataSource = gdtbPATTERN
            cboパターンFrom.DisplayMember = "NM"
            cboパターンTo.BindingContext = New BindingContext
            cboパターンTo.DataSource = gdtbPATTERN
            cboパターンTo.DisplayMember = "NM"
        End If

        If gudt項目Data(C_タイプ).mintFlag = 1 Then
            cboタイプFrom.DataSource = gdtbTYPE
            cboタイプFrom.DisplayMember = "NM"
            cboタイプTo.BindingContext = New BindingContext
            cboタイプTo.DataSource = gdtbTYPE
            cboタイプTo.DisplayMember = "NM"
        End If

        If gudt項目Data(C_ステータス).mintFlag = 1 Then
            cboステータスFrom.DataSource = gdtbSTATUS
            cboステータスFrom.DisplayMember = "NM"
            cboステータスTo.BindingContext = New BindingContext
            cboステータスTo.DataSource = gdtbSTATUS
            cboステータスTo.DisplayMember = "NM"
        End If

        ' gdtbTehai was sorted by CD, so for a text CD the list follows string order.
        If gudt項目Data(C_手配).mintFlag = 1 Then
            cbo手配From.DataSource = gdtbTehai
            cbo手配From.DisplayMember = "NM"
            cbo手配To.BindingContext = New BindingContext
            cbo手配To.DataSource = gdtbTehai
            cbo手配To.DisplayMember = "NM"
        End If

        ' gdtbSyoAdd, gdtbTzAdd and gdtbKenAdd were also ordered by SUB, not CD.
        If gudt項目Data(C_食事場所).mintFlag = 1 Then
            cbo食事場所From.DataSource = gdtbSyoAdd
            cbo食事場所From.DisplayMember = "NM"
            cbo食事場所To.BindingContext = New BindingContext
            cbo食事場所To.DataSource = gdtbSyoAdd
            cbo食事場所To.DisplayMember = "NM"
        End If

        If gudt項目Data(C_時間帯).mintFlag = 1 Then
            cbo時間帯From.DataSource = gdtbTzAdd
            cbo時間帯From.DisplayMember = "NM"
            cbo時間帯To.BindingContext = New BindingContext
            cbo時間帯To.DataSource = gdtbTzAdd
            cbo時間帯To.DisplayMember = "NM"
        End If

        If gudt項目Data(C_地区).mintFlag = 1 Then
            cbo地区From.DataSource = gdtbKenAdd
            cbo地区From.DisplayMember = "NM"
            cbo地区To.BindingContext = New BindingContext
            cbo地区To.DataSource = gdtbKenAdd
            cbo地区To.DisplayMember = "NM"
        End If

        ' gdtbRyouri was sorted by CD, like gdtbTenpo, gdtbRyokou and gdtbTehai.
        If gudt項目Data(C_料理).mintFlag = 1 Then
            cbo料理From.DataSource = gdtbRyouri
            cbo料理From.DisplayMember = "NM"
            cbo料理To.BindingContext = New BindingContext
            cbo料理To.DataSource = gdtbRyouri
            cbo料理To.DisplayMember = "NM"
        End If

    End Sub
    '*******************************************************************************
    '引数：なし
    '戻値：なし
    '備考：なし
    '*******************************************************************************
    Private Sub SubCboBox_Sort_SUB(ByRef dtbtable As DataTable)
        ' Builds a SUB-ordered copy of the table. Clone gives an empty table with the same columns
        ' and constraints, and ImportRow copies each row in the view's order, keeping its values
        ' and row state. The original is then emptied, and the ByRef parameter is pointed at the
        ' copy, so the caller's variable holds the sorted table. Any other reference to the old
        ' table, including a control already bound to it, is left with an empty table.
        Dim strSort As String
        Dim dvView As DataView
        Dim dtbWk As DataTable
        Dim drvRow As DataRowView

        strSort = " SUB "
        dvView = dtbtable.DefaultView
        dtbWk = dtbtable.Clone()
        'ソート
        dvView.Sort = strSort

        ' Setting Sort on DefaultView changes only the order in which the view enumerates rows;
        ' the table's own row order is untouched, which is why the rows are copied out. Rows with
        ' SUB values 3, 1, 2 are imported as 1, 2, 3.
        For Each drvRow In dvView
            dtbWk.ImportRow(drvRow.Row)
        Next
        ' Clear must come after the loop: the view enumerates the original rows, so clearing first
        ' would copy nothing.
        dtbtable.Clear()
        dtbtable = dtbWk
    End Sub

    ''' <summary>
    ''' This works like SubCboBox_Sort_SUB but sorts by CD ascending. The order follows the column
    ''' type, so for a text CD "10" sorts before "9".
    ''' </summary>
    Private Sub SubCboBox_Sort(ByRef dtbtable As DataTable)
        Dim strSort As String
        Dim dvView As DataView
        Dim dtbWk As DataTable
        Dim drvRow As DataRowView

        strSort = " CD "
        dvView = dtbtable.DefaultView
        dtbWk = dtbtable.Clone()
        'ソート
        dvView.Sort = strSort

        ' An empty table gives an empty view, so the loop does nothing and the caller receives an
        ' empty clone in place of the empty original.
        For Each drvRow In dvView
            dtbWk.ImportRow(drvRow.Row)
        Next
        dtbtable.Clear()
        dtbtable = dtbWk
    End Sub

    ''' <summary>
    ''' Uses the same copy-and-replace sort as SubCboBox_Sort_SUB, ordered by NM ascending, which is
    ''' also the column the combos display.
    ''' </summary>
    Private Sub SubCboBox_Sort_NM(ByRef dtbtable As DataTable)
        Dim strSort As String
        Dim dvView As DataView
        Dim dtbWk As DataTable
        Dim drvRow As DataRowView

        strSort = " NM "
        dvView = dtbtable.DefaultView
        dtbWk = dtbtable.Clone()
        'ソート
        dvView.Sort = strSort

        For Each drvRow In dvView
            dtbWk.ImportRow(drvRow.Row)
        Next
        dtbtable.Clear()
        dtbtable = dtbWk
    End Sub

    ''' <summary>
    ''' Uses the same copy-and-replace approach, with CD descending: CD values 1, 3, 2 come out as
    ''' 3, 2, 1. For a text CD the comparison is string-wise, so "9" comes before "10".
    ''' </summary>
    Private Sub SubCboBox_Sort_CD_DESC(ByRef dtbtable As DataTable)
        Dim strSort As String
        Dim dvView As DataView
        Dim dtbWk As DataTable
        Dim drvRow As DataRowView

        strSort = " CD DESC "
        dvView = dtbtable.DefaultView
        dtbWk = dtbtable.Clone()
        'ソート
        dvView.Sort = strSort

        For Each drvRow In dvView
            dtbWk.ImportRow(drvRow.Row)
        Next
        dtbtable.Clear()
        dtbtable = dtbWk
    End Sub
    '*******************************************************************************
    '機能：備考設定
    '引数：なし
    '戻値：なし
    '備考：なし
    '*******************************************************************************
    Private Sub subメモ設定(ByVal intTag As Integer)
        ' The From and To constants of an item both map to that item's single gudt項目Data entry, so
        ' the two ends of a range show the same memo. Only six items have cases here. A value that
        ' matches none of them leaves lblMemo1 showing its previous text.
        Select Case intTag
            Case C_店舗F, C_店舗T
                lblMemo1.Text = gudt項目Data(C_店舗).mstrMemo1
            Case C_年月F, C_年月T
                lblMemo1.Text = gudt項目Data(C_年月).mstrMemo1
            Case C_日付F, C_日付T
                lblMemo1.Text = gudt項目Data(C_日付).mstrMemo1
            Case C_旅行F, C_旅行T
                lblMemo1.Text = gudt項目Data(C_旅行).mstrMemo1
            Case C_数字1F, C_数字1T
                lblMemo1.Text = gudt項目Data(C_数字1).mstrMemo1
            Case C_文字1F, C_文字1T
                lblMemo1.Text = gudt項目Data(C_文字1).mstrMemo1
        End Select

    End Sub
End Class
