' Handles keyboard input and the From/To code fields for status, type, pattern and district on
' this form. Each text box pair fills in a default when left empty and shows the matching name,
' looked up by primary key in a shared DataTable. The handlers share the form fields
' mblnChk_Cancel, mblnFromTo, mblnERR_On and mconCONTROL, so their order matters. A From box's
' KeyDown sets mblnFromTo before its LostFocus reads and clears it. Each LostFocus sets
' mblnChk_Cancel, which the next LostFocus reads and clears.
Imports Frmプリント範囲予約.mFrmプリント範囲

Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Routes form-level keys. Shift changes the CntFP display mode, function keys go to CntFP by
    ''' number, and Home runs the tag handling. Arrow and page keys move focus along the tab order,
    ''' wrapping at the ends.
    ''' </summary>
    Private Sub mFrmプリント範囲_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.ShiftKey Then
            ' While Shift is held the display is switched to mode 2, and KeyUp passes 1 when it is
            ' released.
            CntFP.cntsubFP_Disp(2)

        Else
            If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
                ' Keys.F1 is 112 and the F keys are consecutive, so subtracting 111 gives the key
                ' number: F1 gives 1, F5 gives 5 and F24 gives 24.
                CntFP.cntFkey_Down_Chk(e.KeyCode - 111)
            ElseIf e.KeyCode = Keys.Home Then
                Call subタグ処理()
            ElseIf e.KeyCode = Keys.Up Then
                ' Up moves backward and Down moves forward through tab stops, including nested
                ' controls.
                Me.SelectNextControl(ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.Down Then
                Me.SelectNextControl(ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.PageUp Then
                ' When txt店舗From is enabled, focus goes to the tab stop just before txt店舗To;
                ' otherwise it goes to the stop just after txt店舗From.
                If txt店舗From.Enabled Then
                    Me.SelectNextControl(txt店舗To, False, True, True, True)
                Else
                    Me.SelectNextControl(txt店舗From, True, True, True, True)
                End If
            ElseIf e.KeyCode = Keys.PageDown Then
                ' PageDown lands on the tab stop that comes before gbox_chk_1.
                Me.SelectNextControl(gbox_chk_1, False, True, True, True)
            End If
        End If
    End Sub

    Private Sub mFrmプリント範囲_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        'キーアップイベント
        If e.KeyCode = Keys.ShiftKey Then
            CntFP.cntsubFP_Disp(1)
        End If
        ' Every key release is marked handled here, not only Shift.
        e.Handled = True
    End Sub
#Region "タグ処理な関数"
    ''' <summary>
    ''' Sets the function-key flags from a mode and from mbln有効(0). Mode 0 clears the 中止 flag and
    ''' any other mode sets it. The print, instant print, PDF and CSV flags are on only when
    ''' mbln有効(0) is False. subFkey_Function is called last, once all flags hold their new values.
    ''' </summary>
    Private Sub subChangeState(ByVal mode As Integer)
        If mode = 0 Then
            Fkey(C_F中止) = False
        Else
            Fkey(C_F中止) = True
        End If
        If mbln有効(0) = False Then
            Fkey(C_F印刷) = True
            Fkey(C_F即印刷) = True
            Fkey(C_FＰＤＦ) = True
            Fkey(C_FＣＳＶ) = True
        Else
            Fkey(C_F印刷) = False
            Fkey(C_F即印刷) = False
            Fkey(C_FＰＤＦ) = False
            Fkey(C_FＣＳＶ) = False
        End If
        Call subFkey_Function()
    End Sub
#End Region

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbo年月日２To_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Looks up the name for a code in gdtbBus by primary key. Rows.Find needs the table to have a
    ''' primary key whose column count matches the key array, here one column. An unknown code
    ''' returns an empty string.
    ''' </summary>
    Public Function FncBus_Nm_Get(ByVal intCd As Integer) As String
        Dim drwR As DataRow
        Dim keyValues(0) As Object
        Dim strNM As String = ""

        keyValues(0) = intCd '検索キーをセット
        drwR = gdtbBus.Rows.Find(keyValues)
        If drwR Is Nothing = True Then
            '該当データ無し
        Else
            '該当データあり
            strNM = drwR.Item("NM")
        End If

        Return strNM
    End Function


    ''' <summary>
    ''' Same one-column primary-key lookup against gdtbHotel, returning "" when the code has no row.
    ''' </summary>
    Public Function FncHotel_Nm_Get(ByVal intCd As Integer) As String
        Dim drwR As DataRow
        Dim keyValues(0) As Object
        Dim strNM As String = ""

        keyValues(0) = intCd '検索キーをセット
        drwR = gdtbHotel.Rows.Find(keyValues)
        If drwR Is Nothing = True Then
            '該当データ無し
        Else
            '該当データあり
            strNM = drwR.Item("NM")
        End If

        Return strNM
    End Function

    ''' <summary>
    ''' Looks up a name by a two-part key. The values are matched to gdtbSNAME's primary key columns
    ''' in order, so intMain goes with the first key column and intSub with the second. Because the
    ''' name is read with ToString, a found row whose name is DBNull also yields "".
    ''' </summary>
    Public Function fncSname_Nm_Get(ByVal intMain As Integer, ByVal intSub As Integer) As String
        Dim drwR As DataRow
        Dim keyValues(1) As Object
        Dim strNM As String = ""

        keyValues(0) = intMain '検索キーをセット
        keyValues(1) = intSub '検索キーをセット

        drwR = gdtbSNAME.Rows.Find(keyValues)
        If drwR Is Nothing = True Then
            '該当データ無し
        Else
            '該当データあり
            strNM = drwR.Item("NM").ToString
        End If

        Return strNM '名称
    End Function

    ''' <summary>
    ''' Returns the status name for a code from gdtbSTATUS, or "" if no row has that key. The status
    ''' LostFocus handlers fill their name labels from it.
    ''' </summary>
    Public Function FncStatusNm_Get(ByVal intSUB As Long) As String
        Dim drwR As DataRow
        Dim keyValues(0) As Object
        Dim strNM As String = ""

        keyValues(0) = intSUB '検索キーをセット
        drwR = gdtbSTATUS.Rows.Find(keyValues)
        If drwR Is Nothing = True Then
            '該当データ無し
        Else
            '該当データあり
            strNM = drwR.Item("NM")
        End If

        Return strNM 'ステータス名称
    End Function
#Region "ステータス"
    ''' <summary>
    ''' Double-clicking either status box runs the same tag handling as the Home key.
    ''' </summary>
    Private Sub txtステータスFrom_DoubleClick(sender As Object, e As EventArgs) Handles txtステータスFrom.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txtステータスFrom_LostFocus(sender As Object, e As EventArgs) Handles txtステータスFrom.LostFocus
        ' Cleared on every exit and set again only when an empty box is filled with its default.
        mblnERR_On = False

        ' Records whichever control the form reports as active at this moment.
        mconCONTROL = Me.ActiveControl

        ' Nothing is filled or looked up when the previous field asked for a skip or when this box
        ' holds an error value.
        If mblnChk_Cancel = True Or txtステータスFrom.NnsErrValue = True Then
        Else
            ' In VB, comparing a String with Nothing is also true for "", so a cleared box takes
            ' this branch.
            If txtステータスFrom.Text = Nothing Then
                ' Example: with mlngInitFrom set to 1, leaving the box empty writes "1", shows the
                ' name for code 1 and sets mblnERR_On.
                txtステータスFrom.Text = gudt項目Data(C_ステータス).mlngInitFrom

                lblステータスNmFrom.Text = FncStatusNm_Get(CInt(txtステータスFrom.Text))
                mblnERR_On = True
            Else
                lblステータスNmFrom.Text = FncStatusNm_Get(CInt(txtステータスFrom.Text))
            End If

            ' mblnFromTo is set only by Enter in txtステータスFrom_KeyDown. So From's code and name are
            ' mirrored into To only after Enter on a non-empty, non-"0" code while the copy flag
            ' is 1.
            If mblnFromTo = True Then
                txtステータスTo.Text = txtステータスFrom.Text
                lblステータスNmTo.Text = lblステータスNmFrom.Text
            End If
        End If
        ' Cleared whether or not it was used, so a later exit by mouse or Tab does not copy.
        mblnFromTo = False

        ' The skip lasts for one exit only. The flag is reset here and set again only if this box
        ' holds an error value, which makes the next LostFocus handler skip its defaulting and
        ' lookup.
        mblnChk_Cancel = False
        If txtステータスFrom.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    Private Sub txtステータスTo_DoubleClick(sender As Object, e As EventArgs) Handles txtステータスTo.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' Works like the From handler but has no From-to-To copy. After filling an empty box with
    ''' mlngInitTo, it puts focus back into the To box.
    ''' </summary>
    Private Sub txtステータスTo_LostFocus(sender As Object, e As EventArgs) Handles txtステータスTo.LostFocus
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txtステータスTo.NnsErrValue = True Then
        ElseIf txtステータスTo.Text = Nothing Then
            txtステータスTo.Text = gudt項目Data(C_ステータス).mlngInitTo

            lblステータスNmTo.Text = FncStatusNm_Get(CInt(txtステータスTo.Text))
            txtステータスTo.Focus()
            mblnERR_On = True
        Else
            lblステータスNmTo.Text = FncStatusNm_Get(CInt(txtステータスTo.Text))
        End If

        mblnChk_Cancel = False
        If txtステータスTo.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' With copy flag 1, Enter arms the copy for the following LostFocus. An empty box or "0"
    ''' leaves it unarmed; for example "5" arms it and "0" does not.
    ''' </summary>
    Private Sub txtステータスFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles txtステータスFrom.KeyDown
        If gudt項目Data(C_ステータス).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txtステータスFrom.Text = Nothing Then
                ElseIf txtステータスFrom.Text = "0" Then
                Else
                    mblnFromTo = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' When the list opens, the combo moves to mintPosX + C_Left_A and widens to C_ComboBoxWidth.
    ''' DropDownClosed puts it back at C_Left_B with C_ComboBoxWidth_Org, so the two handlers must
    ''' be changed together. At most 10 items are shown at once.
    ''' </summary>
    Private Sub cboステータスFrom_DropDown(sender As Object, e As EventArgs) Handles cboステータスFrom.DropDown
        cboステータスFrom.SetBounds(gudt項目Data(C_ステータス).mintPosX + C_Left_A, gudt項目Data(C_ステータス).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cboステータスFrom.MaxDropDownItems = 10
    End Sub

    Private Sub cboステータスFrom_DropDownClosed(sender As Object, e As EventArgs) Handles cboステータスFrom.DropDownClosed
        cboステータスFrom.SetBounds(gudt項目Data(C_ステータス).mintPosX + C_Left_B, gudt項目Data(C_ステータス).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cboステータスFrom.Refresh()
        ' Closing the From list hands focus to the To text box.
        txtステータスTo.Focus()
    End Sub

    Private Sub cboステータスTo_DropDown(sender As Object, e As EventArgs) Handles cboステータスTo.DropDown
        ' The To combo uses its own pair of offsets, C_Left_D while open and C_Left_E after
        ' closing.
        cboステータスTo.SetBounds(gudt項目Data(C_ステータス).mintPosX + C_Left_D, gudt項目Data(C_ステータス).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cboステータスTo.MaxDropDownItems = 10
    End Sub

    Private Sub cboステータスTo_DropDownClosed(sender As Object, e As EventArgs) Handles cboステータスTo.DropDownClosed
        cboステータスTo.SetBounds(gudt項目Data(C_ステータス).mintPosX + C_Left_E, gudt項目Data(C_ステータス).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cboステータスTo.Refresh()
        ' Focus is put in the To box first, so SelectNextControl steps from it to the tab stop
        ' after it.
        txtステータスTo.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    ''' <summary>
    ''' The combo index is used directly as a row index into gdtbSTATUS, so the combo items must
    ''' keep the table's row order and count. "####0" writes at least one digit: SUB 7 gives "7" and
    ''' SUB 0 gives "0".
    ''' </summary>
    Private Sub cboステータスFrom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboステータスFrom.SelectionChangeCommitted
        Dim drRow As DataRow
        drRow = gdtbSTATUS.Rows(cboステータスFrom.SelectedIndex)   '選択されたコンボｂｏｘの添字でデータベースの該当行を選ぶ
        txtステータスFrom.Text = Format(CInt(drRow("SUB")), "####0")
        lblステータスNmFrom.Text = drRow("NM")
        ' With copy flag 1 the chosen code and name go into To at once, without waiting for Enter.
        If gudt項目Data(C_ステータス).mintCopyFlag = 1 Then
            txtステータスTo.Text = txtステータスFrom.Text
            lblステータスNmTo.Text = lblステータスNmFrom.Text
        End If
    End Sub

    ''' <summary>
    ''' Sets only the To box and label from the row at the combo's index; the From side is left as
    ''' it is.
    ''' </summary>
    Private Sub cboステータスTo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboステータスTo.SelectionChangeCommitted
        Dim drRow As DataRow
        drRow = gdtbSTATUS.Rows(cboステータスTo.SelectedIndex)   '選択されたコンボｂｏｘの添字でデータベースの該当行を選ぶ
        txtステータスTo.Text = Format(CInt(drRow("SUB")), "####0")
        lblステータスNmTo.Text = drRow("NM")
    End Sub

    Private Sub lblステータス_MouseClick(sender As Object, e As MouseEventArgs) Handles lblステータス.MouseClick
        ' Flag 10 or 11 makes the item a free selection through a dialog instead of the tag
        ' handling.
        If gudt項目Data(C_ステータス).mintFlag = 10 Or gudt項目Data(C_ステータス).mintFlag = 11 Then
            Call Subステータス自由選択()
        ElseIf gudt項目Data(C_ステータス).mintToTxtFlag = 0 Then
            ' A label cannot take focus, so its item's tag is handed to subタグ処理.
            Call subタグ処理(C_ステータスF)   'タグセット 
        End If
    End Sub

    ''' <summary>
    ''' Shows the shared status dialog seeded with row 9's defaults and writes the chosen names into
    ''' the From name label and their codes into the From box.
    ''' </summary>
    Public Sub Subステータス自由選択()
        Dim objForm As Frmステータス選択.mFrmステータス選択
        Dim i As Integer
        Dim strBuf As String
        Dim strBuf2 As String

        ' The flag is checked again, so the dialog opens only for free-selection items even when
        ' this is called from elsewhere.
        If gudt項目Data(C_ステータス).mintFlag = 10 Or gudt項目Data(C_ステータス).mintFlag = 11 Then
            ' The single form instance held in gFrmステータス選択 is reused, so values set on it remain
            ' between calls.
            objForm = gFrmステータス選択
            objForm.gobjcommDB = gobjCommDB
            objForm.mintステータス選択 = gudt項目Data(C_ステータス).mintFlag

            ' "*" and ":" are removed from the label caption; for example, "*ステータス:" becomes
            ' "ステータス".
            objForm.mstr名称 = Replace(Replace(lblステータス.Text, "*", ""), ":", "")

            objForm.mintStatus_S = gudt項目Data(C_ステータス).mlngInitFrom 'セット初期値(From)
            objForm.mintStatus_E = gudt項目Data(C_ステータス).mlngInitTo 'セット初期値(To)
            objForm.gobjcommDB.mbln起動終了No_Log = True

            ' ShowDialog cannot show a form that is already visible, so the form is hidden first.
            objForm.Visible = False
            objForm.ShowDialog()

            ' The name label and code box change only when mblnOutFlag comes back True; otherwise
            ' they keep their contents.
            If objForm.mblnOutFlag = True Then
                strBuf = ""
                strBuf2 = ""
                ' Each selected entry adds its code and its trimmed name followed by a comma, e.g.
                ' codes 3 and 12 named A and B give "3,12," and "A,B,". With nothing selected the
                ' label and the From box become empty.
                For i = 0 To objForm.mintStatus_Max - 1
                    If objForm.mudtStatus_SET(i).blnSEL = True Then
                        strBuf = strBuf & Format(objForm.mudtStatus_SET(i).intCd, "####0") & ","
                        strBuf2 = strBuf2 & objForm.mudtStatus_SET(i).strNM.Trim & ","
                    End If
                Next
                '↑選択されたデータのみ取得↑

                lblステータスNmFrom.Text = strBuf2
                txtステータスFrom.Text = strBuf

            End If
            ' Runs whether or not the dialog returned data, moving focus to the tab stop after
            ' txtステータスFree.
            Me.SelectNextControl(txtステータスFree, True, True, True, True)
            ' Only the local reference is dropped; the form is still held by gFrmステータス選択.
            objForm = Nothing
        End If
    End Sub
#End Region

#Region "タイプ"

    ''' <summary>
    ''' Returns the type name from gdtbTYPE by primary key, or "" for an unknown code. The type
    ''' LostFocus handlers fill their name labels from it.
    ''' </summary>
    Public Function FncTypeNm_Get(ByVal intSUB As Long) As String
        Dim drwR As DataRow
        Dim keyValues(0) As Object
        Dim strNM As String = ""

        keyValues(0) = intSUB '検索キーをセット
        drwR = gdtbTYPE.Rows.Find(keyValues)
        If drwR Is Nothing = True Then
            '該当データ無し
        Else
            '該当データあり
            strNM = drwR.Item("NM")
        End If

        Return strNM
    End Function

    ''' <summary>
    ''' Double-clicking either type box runs the same tag handling as the Home key.
    ''' </summary>
    Private Sub txtタイプFrom_DoubleClick(sender As Object, e As EventArgs) Handles txtタイプFrom.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the status From handler. It fills the default from
    ''' gudt項目Data(C_タイプ).mlngInitFrom when empty, then looks up the name. It also applies the
    ''' From-to-To copy after Enter and sets the one-time skip flag.
    ''' </summary>
    Private Sub txtタイプFrom_LostFocus(sender As Object, e As EventArgs) Handles txtタイプFrom.LostFocus
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txtタイプFrom.NnsErrValue = True Then
        Else
            If txtタイプFrom.Text = Nothing Then
                txtタイプFrom.Text = gudt項目Data(C_タイプ).mlngInitFrom

                lblタイプNmFrom.Text = FncTypeNm_Get(CInt(txtタイプFrom.Text))
                mblnERR_On = True
            Else
                lblタイプNmFrom.Text = FncTypeNm_Get(CInt(txtタイプFrom.Text))
            End If

            If mblnFromTo = True Then
                txtタイプTo.Text = txtタイプFrom.Text
                lblタイプNmTo.Text = lblタイプNmFrom.Text
            End If
        End If
        mblnFromTo = False

        mblnChk_Cancel = False
        If txtタイプFrom.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    Private Sub txtタイプTo_DoubleClick(sender As Object, e As EventArgs) Handles txtタイプTo.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' To side for type: it fills mlngInitTo when empty, returns focus to the box, and sets the
    ''' skip flag from its own error value.
    ''' </summary>
    Private Sub txtタイプTo_LostFocus(sender As Object, e As EventArgs) Handles txtタイプTo.LostFocus
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txtタイプTo.NnsErrValue = True Then
        ElseIf txtタイプTo.Text = Nothing Then
            txtタイプTo.Text = gudt項目Data(C_タイプ).mlngInitTo

            lblタイプNmTo.Text = FncTypeNm_Get(CInt(txtタイプTo.Text))
            txtタイプTo.Focus()
            mblnERR_On = True
        Else
            lblタイプNmTo.Text = FncTypeNm_Get(CInt(txtタイプTo.Text))
        End If

        mblnChk_Cancel = False
        If txtタイプTo.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' With the type copy flag at 1, Enter on a non-empty, non-"0" code arms the copy done by
    ''' txtタイプFrom_LostFocus.
    ''' </summary>
    Private Sub txtタイプFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles txtタイプFrom.KeyDown
        If gudt項目Data(C_タイプ).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txtタイプFrom.Text = Nothing Then
                ElseIf txtタイプFrom.Text = "0" Then
                Else
                    mblnFromTo = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flag 10 or 11 has no effect on a click. Otherwise, with mintToTxtFlag at 0, the type item's
    ''' tag is passed to subタグ処理.
    ''' </summary>
    Private Sub lblタイプ_MouseClick(sender As Object, e As MouseEventArgs) Handles lblタイプ.MouseClick

        If gudt項目Data(C_タイプ).mintFlag = 10 Or gudt項目Data(C_タイプ).mintFlag = 11 Then
            '自由作成(未実装)
        ElseIf gudt項目Data(C_タイプ).mintToTxtFlag = 0 Then
            Call subタグ処理(C_タイプF)   'タグセット 
        End If
    End Sub
    ''' <summary>
    ''' Widens the type combo while its list is open, using the type item's position; DropDownClosed
    ''' restores the original width.
    ''' </summary>
    Private Sub cboタイプFrom_DropDown(sender As Object, e As EventArgs) Handles cboタイプFrom.DropDown
        cboタイプFrom.SetBounds(gudt項目Data(C_タイプ).mintPosX + C_Left_A, gudt項目Data(C_タイプ).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cboタイプFrom.MaxDropDownItems = 10
    End Sub

    Private Sub cboタイプFrom_DropDownClosed(sender As Object, e As EventArgs) Handles cboタイプFrom.DropDownClosed
        cboタイプFrom.SetBounds(gudt項目Data(C_タイプ).mintPosX + C_Left_B, gudt項目Data(C_タイプ).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cboタイプFrom.Refresh()
        ' Closing the From list hands focus to the type To box.
        txtタイプTo.Focus()
    End Sub

    Private Sub cboタイプTo_DropDown(sender As Object, e As EventArgs) Handles cboタイプTo.DropDown
        cboタイプTo.SetBounds(gudt項目Data(C_タイプ).mintPosX + C_Left_D, gudt項目Data(C_タイプ).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cboタイプTo.MaxDropDownItems = 10
    End Sub

    ''' <summary>
    ''' Restores the To combo, then steps from the To box to the next tab stop.
    ''' </summary>
    Private Sub cboタイプTo_DropDownClosed(sender As Object, e As EventArgs) Handles cboタイプTo.DropDownClosed
        cboタイプTo.SetBounds(gudt項目Data(C_タイプ).mintPosX + C_Left_E, gudt項目Data(C_タイプ).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cboタイプTo.Refresh()
        txtタイプTo.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub
    ''' <summary>
    ''' Picks the row by combo index from gdtbTYPE, so the combo must match the table's row order.
    ''' With copy flag 1 the code and name also go into To.
    ''' </summary>
    Private Sub cboタイプFrom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboタイプFrom.SelectionChangeCommitted
        Dim drRow As DataRow
        drRow = gdtbTYPE.Rows(cboタイプFrom.SelectedIndex)   '選択されたコンボｂｏｘの添字でデータベースの該当行を選ぶ
        txtタイプFrom.Text = Format(CInt(drRow("SUB")), "####0")
        lblタイプNmFrom.Text = drRow("NM")
        If gudt項目Data(C_タイプ).mintCopyFlag = 1 Then
            txtタイプTo.Text = txtタイプFrom.Text
            lblタイプNmTo.Text = lblタイプNmFrom.Text
        End If
    End Sub

    ''' <summary>
    ''' Fills only the To box and name from the selected gdtbTYPE row.
    ''' </summary>
    Private Sub cboタイプTo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboタイプTo.SelectionChangeCommitted
        Dim drRow As DataRow
        drRow = gdtbTYPE.Rows(cboタイプTo.SelectedIndex)   '選択されたコンボｂｏｘの添字でデータベースの該当行を選ぶ

        txtタイプTo.Text = Format(CInt(drRow("SUB")), "####0")

        lblタイプNmTo.Text = drRow("NM")
    End Sub
#End Region

#Region "パターン"

    ''' <summary>
    ''' Returns the pattern name from gdtbPATTERN by primary key, or "" for an unknown code.
    ''' </summary>
    Public Function FncPatternNm_Get(ByVal intSUB As Long) As String
        Dim drwR As DataRow
        Dim keyValues(0) As Object
        Dim strNM As String = ""

        keyValues(0) = intSUB '検索キーをセット
        drwR = gdtbPATTERN.Rows.Find(keyValues)
        If drwR Is Nothing = True Then
            '該当データ無し
        Else
            '該当データあり
            strNM = drwR.Item("NM")
        End If

        Return strNM
    End Function

    ''' <summary>
    ''' Double-clicking either pattern box runs the same tag handling as the Home key.
    ''' </summary>
    Private Sub txtパターンFrom_DoubleClick(sender As Object, e As EventArgs) Handles txtパターンFrom.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the status From handler, using the pattern defaults in
    ''' gudt項目Data(C_パターン) and names from FncPatternNm_Get.
    ''' </summary>
    Private Sub txtパターンFrom_LostFocus(sender As Object, e As EventArgs) Handles txtパターンFrom.LostFocus
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txtパターンFrom.NnsErrValue = True Then
        Else
            If txtパターンFrom.Text = Nothing Then
                txtパターンFrom.Text = gudt項目Data(C_パターン).mlngInitFrom

                lblパターンNmFrom.Text = FncPatternNm_Get(CInt(txtパターンFrom.Text))
                mblnERR_On = True
            Else
                lblパターンNmFrom.Text = FncPatternNm_Get(CInt(txtパターンFrom.Text))
            End If

            If mblnFromTo = True Then
                txtパターンTo.Text = txtパターンFrom.Text
                lblパターンNmTo.Text = lblパターンNmFrom.Text
            End If
        End If
        mblnFromTo = False

        mblnChk_Cancel = False
        If txtパターンFrom.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    Private Sub txtパターンTo_DoubleClick(sender As Object, e As EventArgs) Handles txtパターンTo.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' To side for pattern: it fills mlngInitTo when empty, returns focus to the box, and sets the
    ''' one-time skip flag.
    ''' </summary>
    Private Sub txtパターンTo_LostFocus(sender As Object, e As EventArgs) Handles txtパターンTo.LostFocus
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txtパターンTo.NnsErrValue = True Then
        ElseIf txtパターンTo.Text = Nothing Then
            txtパターンTo.Text = gudt項目Data(C_パターン).mlngInitTo

            lblパターンNmTo.Text = FncPatternNm_Get(CInt(txtパターンTo.Text))
            txtパターンTo.Focus()
            mblnERR_On = True
        Else
            lblパターンNmTo.Text = FncPatternNm_Get(CInt(txtパターンTo.Text))
        End If

        mblnChk_Cancel = False
        If txtパターンTo.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Arms the pattern From-to-To copy on Enter when the copy flag is 1 and the code is neither
    ''' empty nor "0".
    ''' </summary>
    Private Sub txtパターンFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles txtパターンFrom.KeyDown
        If gudt項目Data(C_パターン).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txtパターンFrom.Text = Nothing Then
                ElseIf txtパターンFrom.Text = "0" Then
                Else
                    mblnFromTo = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flag 10 or 11 has no effect on a click. Otherwise, with mintToTxtFlag at 0, the pattern tag
    ''' is passed to subタグ処理.
    ''' </summary>
    Private Sub lblパターン_MouseClick(sender As Object, e As MouseEventArgs) Handles lblパターン.MouseClick

        If gudt項目Data(C_パターン).mintFlag = 10 Or gudt項目Data(C_パターン).mintFlag = 11 Then
            '自由作成(未実装)
        ElseIf gudt項目Data(C_パターン).mintToTxtFlag = 0 Then
            Call subタグ処理(C_パターンF)   'タグセット 
        End If
    End Sub
    ''' <summary>
    ''' Same widen-and-restore pairing as the other combos, at the pattern item's position.
    ''' </summary>
    Private Sub cboパターンFrom_DropDown(sender As Object, e As EventArgs) Handles cboパターンFrom.DropDown
        cboパターンFrom.SetBounds(gudt項目Data(C_パターン).mintPosX + C_Left_A, gudt項目Data(C_パターン).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cboパターンFrom.MaxDropDownItems = 10
    End Sub

    Private Sub cboパターンFrom_DropDownClosed(sender As Object, e As EventArgs) Handles cboパターンFrom.DropDownClosed
        cboパターンFrom.SetBounds(gudt項目Data(C_パターン).mintPosX + C_Left_B, gudt項目Data(C_パターン).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cboパターンFrom.Refresh()
        txtパターンTo.Focus()
    End Sub

    Private Sub cboパターンTo_DropDown(sender As Object, e As EventArgs) Handles cboパターンTo.DropDown
        cboパターンTo.SetBounds(gudt項目Data(C_パターン).mintPosX + C_Left_D, gudt項目Data(C_パターン).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cboパターンTo.MaxDropDownItems = 10
    End Sub

    ''' <summary>
    ''' Restores the pattern To combo, then moves focus past the To box.
    ''' </summary>
    Private Sub cboパターンTo_DropDownClosed(sender As Object, e As EventArgs) Handles cboパターンTo.DropDownClosed
        cboパターンTo.SetBounds(gudt項目Data(C_パターン).mintPosX + C_Left_E, gudt項目Data(C_パターン).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cboパターンTo.Refresh()
        txtパターンTo.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub
    ''' <summary>
    ''' Picks the row by combo index from gdtbPATTERN, so the combo must match the table's row
    ''' order. With copy flag 1 the code and name also go into To.
    ''' </summary>
    Private Sub cboパターンFrom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboパターンFrom.SelectionChangeCommitted
        Dim drRow As DataRow
        drRow = gdtbPATTERN.Rows(cboパターンFrom.SelectedIndex)   '選択されたコンボｂｏｘの添字でデータベースの該当行を選ぶ
        txtパターンFrom.Text = Format(CInt(drRow("SUB")), "####0")
        lblパターンNmFrom.Text = drRow("NM")
        If gudt項目Data(C_パターン).mintCopyFlag = 1 Then
            txtパターンTo.Text = txtパターンFrom.Text
            lblパターンNmTo.Text = lblパターンNmFrom.Text
        End If
    End Sub

    ''' <summary>
    ''' Fills only the pattern To box and name from the selected row.
    ''' </summary>
    Private Sub cboパターンTo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboパターンTo.SelectionChangeCommitted
        Dim drRow As DataRow
        drRow = gdtbPATTERN.Rows(cboパターンTo.SelectedIndex)   '選択されたコンボｂｏｘの添字でデータベースの該当行を選ぶ

        txtパターンTo.Text = Format(CInt(drRow("SUB")), "####0")

        lblパターンNmTo.Text = drRow("NM")
    End Sub
#End Region

#Region "地区"

    ''' <summary>
    ''' Returns the district name from gdtbKenAdd by primary key, or "" for an unknown code.
    ''' </summary>
    Public Function FncKenAddNm_Get(ByVal intSUB As Long) As String
        Dim drwR As DataRow
        Dim keyValues(0) As Object
        Dim strNM As String = ""

        keyValues(0) = intSUB '検索キーをセット
        drwR = gdtbKenAdd.Rows.Find(keyValues)
        If drwR Is Nothing = True Then
            '該当データ無し
        Else
            '該当データあり
            strNM = drwR.Item("NM")
        End If

        Return strNM
    End Function

    ''' <summary>
    ''' Double-clicking either district box runs the same tag handling as the Home key.
    ''' </summary>
    Private Sub txt地区From_DoubleClick(sender As Object, e As EventArgs) Handles txt地区From.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the status From handler, using the district defaults in
    ''' gudt項目Data(C_地区) and names from FncKenAddNm_Get.
    ''' </summary>
    Private Sub txt地区From_LostFocus(sender As Object, e As EventArgs) Handles txt地区From.LostFocus
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt地区From.NnsErrValue = True Then
        Else
            If txt地区From.Text = Nothing Then
                txt地区From.Text = gudt項目Data(C_地区).mlngInitFrom

                lbl地区NmFrom.Text = FncKenAddNm_Get(CInt(txt地区From.Text))
                mblnERR_On = True
            Else
                lbl地区NmFrom.Text = FncKenAddNm_Get(CInt(txt地区From.Text))
            End If

            If mblnFromTo = True Then
                txt地区To.Text = txt地区From.Text
                lbl地区NmTo.Text = lbl地区NmFrom.Text
            End If
        End If
        mblnFromTo = False

        mblnChk_Cancel = False
        If txt地区From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    Private Sub txt地区To_DoubleClick(sender As Object, e As EventArgs) Handles txt地区To.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' To side for district: it fills mlngInitTo when empty, returns focus to the box, and sets the
    ''' one-time skip flag.
    ''' </summary>
    Private Sub txt地区To_LostFocus(sender As Object, e As EventArgs) Handles txt地区To.LostFocus
        mblnERR_On = False

        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt地区To.NnsErrValue = True Then
        ElseIf txt地区To.Text = Nothing Then
            txt地区To.Text = gudt項目Data(C_地区).mlngInitTo

            lbl地区NmTo.Text = FncKenAddNm_Get(CInt(txt地区To.Text))
            txt地区To.Focus()
            mblnERR_On = True
        Else
            lbl地区NmTo.Text = FncKenAddNm_Get(CInt(txt地区To.Text))
        End If

        mblnChk_Cancel = False
        If txt地区To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Arms the district From-to-To copy on Enter when the copy flag is 1 and the code is neither
    ''' empty nor "0".
    ''' </summary>
    Private Sub txt地区From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt地区From.KeyDown
        If gudt項目Data(C_地区).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt地区From.Text = Nothing Then
                ElseIf txt地区From.Text = "0" Then
                Else
                    mblnFromTo = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Widens the district From combo while open; the close handler restores it at C_Left_B and
    ''' moves focus to txt地区To.
    ''' </summary>
    Private Sub cbo地区From_DropDown(sender As Object, e As EventArgs) Handles cbo地区From.DropDown
        cbo地区From.SetBounds(gudt項目Data(C_地区).mintPosX + C_Left_A, gudt項目Data(C_地区).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cbo地区From.MaxDropDownItems = 10
    End Sub

    Private Sub cbo地区From_DropDownClosed(sender As Object, e As EventArgs) Handles cbo地区From.DropDownClosed
        cbo地区From.SetBounds(gudt項目Data(C_地区).mintPosX + C_Left_B, gudt項目Data(C_地区).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo地区From.Refresh()
        txt地区To.Focus()
    End Sub

    ''' <summary>
    ''' Widens the district To combo at offset C_Left_D while its list is open, showing up to 10
    ''' items.
    ''' </summary>
    Private Sub cbo地区To_DropDown(sender As Object, e As EventArgs) Handles cbo地区To.DropDown
        cbo地区To.SetBounds(gudt項目Data(C_地区).mintPosX + C_Left_D, gudt項目Data(C_地区).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        cbo地区To.MaxDropDownItems = 10
    End Sub

#End Region

End Class
