' Handles the From/To range entry for the 時間帯 and 食事場所 items of the mFrmプリント範囲 form, name lookups
' against cached DataTables, and the master-lookup dialogs that fill any item's range fields. A
' double-click or label click goes to subタグ処理, which turns a tag into an item index and stores the
' tag in mintTag. It then calls subHome_Key_Down, which picks a dialog from the item's home code
' and writes the chosen code and name into the text box and label that mintTag names. The handlers
' share form state: mblnChk_Cancel makes the next LostFocus skip its checks, mblnFromTo asks a
' From LostFocus to copy into To, and mblnERR_On marks a field that was defaulted. Because of this
' shared state, mintTag must be set before subHome_Key_Down or the two Get_Syori routines run.
Option Strict Off
Option Explicit On
Imports System.Data
Imports Oracle.DataAccess.Client
Imports clsCommDB       '共通処理用クラス(ADO)
Imports clsTENPO
Imports clsTANTO
Imports clsSYSTM
Imports clsSNAME
Imports clsRyokou
Imports clsTehai
Imports clsAnnai
Imports clsTenjyo
Imports clsRyouri
Imports clsHotel
Imports clsBUS

Partial Public Class mFrmプリント範囲

    Inherits System.Windows.Forms.Form

#Region "時間帯"

    ''' <summary>
    ''' When focus leaves the 時間帯 To box, an empty box is refilled with the item's initial To value,
    ''' focus is put back, and mblnERR_On is raised. A filled box only has its name label refreshed
    ''' from the time-slot table.
    ''' </summary>
    Private Sub txt時間帯To_LostFocus(sender As Object, e As System.EventArgs) Handles txt時間帯To.LostFocus

        ' Cleared on each exit, so mblnERR_On is True only when this pass defaulted the field. The
        ' control that is active at this moment is recorded in mconCONTROL.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' Skips all checks when an earlier step asked for this LostFocus to be ignored (for
        ' example, while a lookup dialog takes focus) or when the box holds an error value.
        If mblnChk_Cancel = True Or txt時間帯To.NnsErrValue = True Then

        ElseIf txt時間帯To.Text = vbNullString Then
            ' Option Strict Off converts the Long initial value to text implicitly. Focus is then
            ' returned, so the user stays on the field that was just defaulted.
            txt時間帯To.Text = gudt項目Data(C_時間帯).mlngInitTo
            lbl時間帯NmTo.Text = FncTzAddNm_Get(txt時間帯To.Text)
            txt時間帯To.Focus()
            mblnERR_On = True
        Else
            lbl時間帯NmTo.Text = FncTzAddNm_Get(txt時間帯To.Text)
        End If

        ' The cancel request is used up here, so it covers one LostFocus only.
        mblnChk_Cancel = False

        ' A box left holding an error value sets the flag again, so the next LostFocus on the form
        ' skips its checks instead of defaulting over the error.
        If txt時間帯To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' With copying enabled for the item, Enter on a From box that is neither empty nor "0" raises
    ''' mblnFromTo. A From LostFocus handler reads that flag to copy From into To. Keys other than
    ''' Enter never set it.
    ''' </summary>
    Private Sub txt時間帯From_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt時間帯From.KeyDown
        If gudt項目Data(C_時間帯).mintCopyFlag = 1 Then
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If txt時間帯From.Text = vbNullString Then
                Else
                    If txt時間帯From.Text = "0" Then
                    Else
                        mblnFromTo = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' While the list is open, the combo is moved by C_Left_A from the item's X position and
    ''' widened to C_ComboBoxWidth, with up to 10 visible rows.
    ''' </summary>
    Private Sub cbo時間帯From_DropDown(sender As Object, e As EventArgs) Handles cbo時間帯From.DropDown
        cbo時間帯From.SetBounds(gudt項目Data(C_時間帯).mintPosX + C_Left_A, gudt項目Data(C_時間帯).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo時間帯From.MaxDropDownItems = 10
    End Sub

    ''' <summary>
    ''' On close, the combo goes back to its original width at the C_Left_B offset, and focus moves
    ''' to the To text box so entry continues in the range.
    ''' </summary>
    Private Sub cbo時間帯From_DropDownClosed(sender As Object, e As EventArgs) Handles cbo時間帯From.DropDownClosed
        cbo時間帯From.SetBounds(gudt項目Data(C_時間帯).mintPosX + C_Left_B, gudt項目Data(C_時間帯).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo時間帯From.Refresh()
        txt時間帯To.Focus()
    End Sub

    Private Sub cbo時間帯To_DropDown(sender As Object, e As EventArgs) Handles cbo時間帯To.DropDown
        cbo時間帯To.SetBounds(gudt項目Data(C_時間帯).mintPosX + C_Left_D, gudt項目Data(C_時間帯).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo時間帯To.MaxDropDownItems = 10
    End Sub

    ''' <summary>
    ''' On close, the To combo goes back to its original width at the C_Left_E offset. Focus is set
    ''' on the To text box, and SelectNextControl (forward, tab stops only, nested, wrapping) then
    ''' moves to the control that follows it.
    ''' </summary>
    Private Sub cbo時間帯To_DropDownClosed(sender As Object, e As EventArgs) Handles cbo時間帯To.DropDownClosed
        cbo時間帯To.SetBounds(gudt項目Data(C_時間帯).mintPosX + C_Left_E, gudt項目Data(C_時間帯).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo時間帯To.Refresh()
        txt時間帯To.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

    End Sub

    ''' <summary>
    ''' Fills the From box and label from the chosen row. If the copy flag is 1, it also copies both
    ''' into To straight away, without needing Enter or a LostFocus.
    ''' </summary>
    Private Sub cbo時間帯From_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbo時間帯From.SelectionChangeCommitted
        Dim dr As DataRow
        ' Expects the combo items to be in the same order as the rows of gdtbTzAdd, so item i maps
        ' to row i.
        dr = gdtbTzAdd.Rows(cbo時間帯From.SelectedIndex)
        ' "####0" prints the integer with no padding or grouping, but always prints at least one
        ' digit. For example, a SUB of 7 gives "7" and 0 gives "0".
        txt時間帯From.Text = Format(CInt(dr("SUB")), "####0")
        lbl時間帯NmFrom.Text = dr("NM")

        If gudt項目Data(C_時間帯).mintCopyFlag = 1 Then
            txt時間帯To.Text = txt時間帯From.Text
            lbl時間帯NmTo.Text = lbl時間帯NmFrom.Text
        End If
    End Sub

    ''' <summary>
    ''' Sets only the To box and label from the chosen row; nothing is copied back into From.
    ''' </summary>
    Private Sub cbo時間帯To_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbo時間帯To.SelectionChangeCommitted
        Dim dr As DataRow
        dr = gdtbTzAdd.Rows(cbo時間帯To.SelectedIndex)
        txt時間帯To.Text = Format(CInt(dr("SUB")), "####0")
        lbl時間帯NmTo.Text = dr("NM")
    End Sub

    ''' <summary>
    ''' Returns the NM of the gdtbAnnai row whose key is intCd, or an empty string when no row
    ''' matches.
    ''' </summary>
    Public Function FncAnnai_Nm_Get(ByVal intCd As Integer) As String

        Dim objParams(0) As Object
        Dim dr As DataRow
        Dim strNM As String = ""

        ' Rows.Find needs gdtbAnnai to have a one-column primary key; without one, it throws
        ' MissingPrimaryKeyException.
        objParams(0) = intCd
        'Call Find メソッド
        dr = gdtbAnnai.Rows.Find(objParams)

        'if dr is Nothing then 該当データなし

        If dr Is Nothing Then
        Else
            strNM = dr("NM")
        End If

        Return strNM

    End Function

    ''' <summary>
    ''' Looks up intCd in gdtbAnnai and returns NM, SITEN and TEL through the ByRef arguments. It
    ''' returns True on a hit. On a miss it returns False and sets all three outputs to empty
    ''' strings, so callers never see stale values.
    ''' </summary>
    Public Function FncAnnai_NST_Get(ByVal intCd As Integer _
                                                               , ByRef strNM As String _
                                                               , ByRef strSITEN As String _
                                                               , ByRef strTEL As String) As Boolean

        ' This default is always replaced in one of the two branches below.
        FncAnnai_NST_Get = True
        Dim objParams(0) As Object
        Dim dr As DataRow

        objParams(0) = intCd
        'Call Find メソッド
        dr = gdtbAnnai.Rows.Find(objParams)

        'if dr is Nothing then 該当データなし

        If dr Is Nothing Then
            FncAnnai_NST_Get = False
            strNM = ""
            strSITEN = ""
            strTEL = ""
        Else
            FncAnnai_NST_Get = True
            strNM = dr("NM")
            strSITEN = dr("SITEN")
            strTEL = dr("TEL")
        End If

    End Function

#End Region


    '天　場所を取得するファンクション
    Public Function FncTenjyo_Nm_Get(ByVal lngCd As Long) As String

        ' Does a single-key Find on gdtbTenjyo. A missing code gives an empty name, not an error.
        Dim objParams(0) As Object
        Dim dr As DataRow
        Dim strNM As String = ""

        objParams(0) = lngCd
        'Call Find メソッド
        dr = gdtbTenjyo.Rows.Find(objParams)

        'if dr is Nothing then 該当データなし

        If dr Is Nothing Then
        Else
            strNM = dr("NM")
        End If

        Return strNM

    End Function

    ''' <summary>
    ''' Returns True and the NM of the gdtbTenjyo row keyed by lngCd. On a miss, it returns False
    ''' with an empty name.
    ''' </summary>
    Public Function FncTenjyo_NT_Get(ByVal lngCd As Long _
                                                               , ByRef strNM As String _
                                                               , ByRef strTEL As String) As Boolean

        FncTenjyo_NT_Get = True
        Dim objParams(0) As Object
        Dim dr As DataRow

        objParams(0) = lngCd
        'Call Find メソッド
        dr = gdtbTenjyo.Rows.Find(objParams)

        'if dr is Nothing then 該当データなし

        If dr Is Nothing Then
            FncTenjyo_NT_Get = False
            strNM = ""
        Else
            FncTenjyo_NT_Get = True
            strNM = dr("NM")
        End If
        ' TEL is set to an empty string in both cases, because only NM is read from the row.
        strTEL = ""
    End Function

    ''' <summary>
    ''' Gives the 食事場所 name for a code by a keyed Find on gdtbSyoAdd, or an empty string when there
    ''' is no match. The LostFocus handlers pass box text here, which Option Strict Off converts to
    ''' Long, so the text must be numeric.
    ''' </summary>
    Public Function FncSyoAddNm_Get(ByVal intSUB As Long) As String

        Dim objParams(0) As Object
        Dim dr As DataRow
        Dim strNM As String = ""


        objParams(0) = intSUB
        'Call Find メソッド
        dr = gdtbSyoAdd.Rows.Find(objParams)

        'if dr is Nothing then 該当データなし

        If dr Is Nothing Then
        Else
            strNM = dr("NM")
        End If
        FncSyoAddNm_Get = strNM
    End Function



#Region "食事場所"

    ''' <summary>
    ''' A double-click on either 食事場所 box opens the lookup for whichever box has focus, since no tag
    ''' is passed.
    ''' </summary>
    Private Sub txt食事場所From_DoubleClick(sender As Object, e As System.EventArgs) Handles txt食事場所From.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' When focus leaves the 食事場所 From box, an empty box gets the initial From value and mblnERR_On
    ''' is raised. Unlike the To box, focus is not put back here. A pending Enter request then
    ''' copies From into To.
    ''' </summary>
    Private Sub txt食事場所From_LostFocus(sender As Object, e As System.EventArgs) Handles txt食事場所From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt食事場所From.NnsErrValue = True Then

        Else

            If txt食事場所From.Text = vbNullString Then
                txt食事場所From.Text = gudt項目Data(C_食事場所).mlngInitFrom
                lbl食事場所NmFrom.Text = FncSyoAddNm_Get(txt食事場所From.Text)
                mblnERR_On = True
            Else
                lbl食事場所NmFrom.Text = FncSyoAddNm_Get(txt食事場所From.Text)
            End If

            ' mblnFromTo is set by the Enter key handler only when copying is enabled and the text
            ' is neither empty nor "0".
            If mblnFromTo = True Then
                txt食事場所To.Text = txt食事場所From.Text
                lbl食事場所NmTo.Text = lbl食事場所NmFrom.Text
            End If

        End If

        ' Both flags are used up on every exit, even when the checks were skipped. A stale Enter
        ' request therefore never copies into To on a later LostFocus.
        mblnFromTo = False
        mblnChk_Cancel = False

        If txt食事場所From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    Private Sub txt食事場所To_DoubleClick(sender As Object, e As System.EventArgs) Handles txt食事場所To.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' Same rules as the 時間帯 To handler, but the name is looked up in the 食事場所 table through
    ''' FncSyoAddNm_Get.
    ''' </summary>
    Private Sub txt食事場所To_LostFocus(sender As Object, e As System.EventArgs) Handles txt食事場所To.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt食事場所To.NnsErrValue = True Then

        ElseIf txt食事場所To.Text = vbNullString Then
            txt食事場所To.Text = gudt項目Data(C_食事場所).mlngInitTo
            lbl食事場所NmTo.Text = FncSyoAddNm_Get(txt食事場所To.Text)
            txt食事場所To.Focus()
            mblnERR_On = True
        Else
            lbl食事場所NmTo.Text = FncSyoAddNm_Get(txt食事場所To.Text)
        End If

        mblnChk_Cancel = False

        If txt食事場所To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Sets the Enter copy request for 食事場所; txt食事場所From_LostFocus reads it and then clears it.
    ''' </summary>
    Private Sub txt食事場所From_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt食事場所From.KeyDown
        If gudt項目Data(C_食事場所).mintCopyFlag = 1 Then
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If txt食事場所From.Text = vbNullString Then
                Else
                    If txt食事場所From.Text = "0" Then
                    Else
                        mblnFromTo = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Items whose mintFlag is 10 or 11 ignore a label click. Otherwise, the click opens the From
    ''' lookup only when mintToTxtFlag is 0.
    ''' </summary>
    Private Sub lbl食事場所_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lbl食事場所.MouseClick
        If gudt項目Data(C_食事場所).mintFlag = 10 Or gudt項目Data(C_食事場所).mintFlag = 11 Then
        Else
            If gudt項目Data(C_食事場所).mintToTxtFlag = 0 Then
                ' The item's tag is handed to subタグ処理; the focused control's Tag is left as it is.
                Call subタグ処理(C_食事場所F)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same widen-and-restore handling as the 時間帯 combos, using the 食事場所 item's position.
    ''' </summary>
    Private Sub cbo食事場所From_DropDown(sender As Object, e As EventArgs) Handles cbo食事場所From.DropDown
        cbo食事場所From.SetBounds(gudt項目Data(C_食事場所).mintPosX + C_Left_A, gudt項目Data(C_食事場所).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo食事場所From.MaxDropDownItems = 10
    End Sub

    Private Sub cbo食事場所From_DropDownClosed(sender As Object, e As EventArgs) Handles cbo食事場所From.DropDownClosed
        cbo食事場所From.SetBounds(gudt項目Data(C_食事場所).mintPosX + C_Left_B, gudt項目Data(C_食事場所).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo食事場所From.Refresh()
        txt食事場所To.Focus()
    End Sub

    Private Sub cbo食事場所To_DropDown(sender As Object, e As EventArgs) Handles cbo食事場所To.DropDown
        cbo食事場所To.SetBounds(gudt項目Data(C_食事場所).mintPosX + C_Left_D, gudt項目Data(C_食事場所).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo食事場所To.MaxDropDownItems = 10
    End Sub

    Private Sub cbo食事場所To_DropDownClosed(sender As Object, e As EventArgs) Handles cbo食事場所To.DropDownClosed
        cbo食事場所To.SetBounds(gudt項目Data(C_食事場所).mintPosX + C_Left_E, gudt項目Data(C_食事場所).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo食事場所To.Refresh()
        txt食事場所To.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Expects the combo items to be in the same order as the rows of gdtbSyoAdd. If the copy flag
    ''' is 1, the chosen code and name are copied into To at once.
    ''' </summary>
    Private Sub cbo食事場所From_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbo食事場所From.SelectionChangeCommitted
        Dim dr As DataRow
        dr = gdtbSyoAdd.Rows(cbo食事場所From.SelectedIndex)
        txt食事場所From.Text = Format(CInt(dr("SUB")), "####0")
        lbl食事場所NmFrom.Text = dr("NM")

        If gudt項目Data(C_食事場所).mintCopyFlag = 1 Then
            txt食事場所To.Text = txt食事場所From.Text
            lbl食事場所NmTo.Text = lbl食事場所NmFrom.Text
        End If
    End Sub

    ''' <summary>
    ''' Sets only the To side from the row at the same index in gdtbSyoAdd.
    ''' </summary>
    Private Sub cbo食事場所To_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbo食事場所To.SelectionChangeCommitted
        Dim dr As DataRow
        dr = gdtbSyoAdd.Rows(cbo食事場所To.SelectedIndex)
        txt食事場所To.Text = Format(CInt(dr("SUB")), "####0")
        lbl食事場所NmTo.Text = dr("NM")
    End Sub

#End Region

    ''' <summary>
    ''' Maps the focused control's Tag, or the tag a label click hands in, to its item index: each
    ''' item has an odd From tag and the next even To tag, e.g. 21/22 map to item 11. A tag with no
    ''' case leaves Koumoku at 0, so gudt項目Data(0) is checked instead.
    ''' </summary>
    Private Sub subタグ処理(Optional ByVal intTag As Integer = 0)
        ' Starts at 0, so a tag with no Case below looks at item 0.
        Dim Koumoku As Integer

        mintTag = 0
        If intTag <> 0 Then
            mintTag = intTag
        Else
            ' With no tag passed in, the focused control's Tag is used. Option Strict Off converts
            ' that Object to Integer, so the Tag must hold a number.
            mintTag = Me.ActiveControl.Tag
        End If
        Select Case mintTag
            Case C_店舗F, C_店舗T
                Koumoku = C_店舗
            Case C_年月F, C_年月T
                Koumoku = C_年月
            Case C_日付F, C_日付T
                Koumoku = C_日付
            Case C_旅行F, C_旅行T
                Koumoku = C_旅行
            Case C_パターンF, C_パターンT
                Koumoku = C_パターン
            Case C_タイプF, C_タイプT
                Koumoku = C_タイプ
            Case C_ステータスF, C_ステータスT
                Koumoku = C_ステータス
            Case C_手配F, C_手配T
                Koumoku = C_手配
            Case C_食事場所F, C_食事場所T
                Koumoku = C_食事場所
            Case C_時間帯F, C_時間帯T
                Koumoku = C_時間帯
            Case C_地区F, C_地区T
                Koumoku = C_地区
            Case C_料理F, C_料理T
                Koumoku = C_料理
        End Select

        ' Only items that have a home code open a lookup. mintTag keeps the tag, so the dialog
        ' result goes to the right From or To box.
        If gudt項目Data(Koumoku).mintHome > 0 Then
            Call subHome_Key_Down(Koumoku)
        End If


    End Sub

    ''' <summary>
    ''' Opens the lookup that belongs to the item's home code and writes the result into the box
    ''' that mintTag names. Because it is Public, callers must set mintTag first.
    ''' </summary>
    Public Sub subHome_Key_Down(ByVal intKoumoku As Integer)
        Dim intHomeCode As Integer
        Dim intHomeSub As Integer

        intHomeSub = 0 'Master_Code_getﾓｰﾄﾞの追加に伴い追加。

        intHomeCode = gudt項目Data(intKoumoku).mintHome
        ' The code, name and mintHomeFlag outputs are cleared, so a cancelled or skipped lookup
        ' leaves mintHomeFlag at 0.
        mstrCd = ""
        mstrNm = ""
        mintHomeFlag = 0


        ' These home codes open their own dialogs and return early, so none of the generic lookup
        ' setup below runs for them: 900 the calendar, 201 旅行 and 202 手配.
        If intHomeCode = 900 Then
            Call subCalender_Syori()
            Exit Sub
        ElseIf intHomeCode = 201 Then
            Call subRyokou_Get_Syori()
            Exit Sub
        ElseIf intHomeCode = 202 Then
            Call subtehai_Get_Syori()
            Exit Sub
        End If

        ' gFrmMs_Get is a shared dialog object reused on each call. Its connection and both input
        ' conditions are set again each time, so filters from an earlier lookup do not carry over.
        With gFrmMs_Get
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate

            .mblnInCond1_Flag = False
            .mstrInCond1_Name = ""
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0

            .mblnInCond2_Flag = False
            .mstrInCond2_Name = ""
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0

            ' Home codes above 13000 carry a sub-master number in their last three digits. For
            ' example, 13005 gives sub 5 and master 13, and 14005 sub 5 and master 14.
            If intHomeCode > 13000 Then
                intHomeSub = intHomeCode Mod 1000
                intHomeCode = Int(intHomeCode / 1000)
            End If

            ' Only master codes below 900 open the shared dialog. A code such as 950, or exactly
            ' 13000 (which is not split), matches no branch, and nothing is shown.
            If intHomeCode < 900 Then
                .mintInMaster = intHomeCode
                .mintInMasterSub = intHomeSub
                .mintInKaisya = gintIni会社
                ' Set before the modal dialog takes focus, so the LostFocus that follows skips its
                ' defaulting and checks.
                mblnChk_Cancel = True
                .ShowDialog()
                ' When the user picks a row, mintHomeFlag becomes 1. The code and name go to the
                ' matching box, a From result is copied into To when the item's copy flag is 1,
                ' and focus moves to the next tab stop. Tags with no Case here leave every box
                ' unchanged, but mintHomeFlag is still set.
                If .mblnOutFlag = True Then
                    mintHomeFlag = 1
                    Select Case mintTag
                        Case C_店舗F
                            txt店舗From.Text = Format(.mlngOutCD, "####0")
                            lbl店舗NmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
                                txt店舗To.Text = txt店舗From.Text
                                lbl店舗NmTo.Text = lbl店舗NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_店舗T
                            txt店舗To.Text = Format(.mlngOutCD, "####0")
                            lbl店舗NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_旅行F
                            txt旅行From.Text = Format(.mlngOutCD, "####0")
                            lbl旅行NmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_旅行).mintCopyFlag = 1 Then
                                txt旅行To.Text = txt旅行From.Text
                                lbl旅行NmTo.Text = lbl旅行NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_旅行T
                            txt旅行To.Text = Format(.mlngOutCD, "####0")
                            lbl旅行NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_パターンF
                            txtパターンFrom.Text = Format(.mlngOutCD, "####0")
                            lblパターンNmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_パターン).mintCopyFlag = 1 Then
                                txtパターンTo.Text = txtパターンFrom.Text
                                lblパターンNmTo.Text = lblパターンNmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_パターンT
                            txtパターンTo.Text = Format(.mlngOutCD, "####0")
                            lblパターンNmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_タイプF
                            txtタイプFrom.Text = Format(.mlngOutCD, "####0")
                            lblタイプNmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_タイプ).mintCopyFlag = 1 Then
                                txtタイプTo.Text = txtタイプFrom.Text
                                lblタイプNmTo.Text = lblタイプNmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_タイプT
                            txtタイプTo.Text = Format(.mlngOutCD, "####0")
                            lblタイプNmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_ステータスF
                            txtステータスFrom.Text = Format(.mlngOutCD, "####0")
                            lblステータスNmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_ステータス).mintCopyFlag = 1 Then
                                txtステータスTo.Text = txtステータスFrom.Text
                                lblステータスNmTo.Text = lblステータスNmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_ステータスT
                            txtステータスTo.Text = Format(.mlngOutCD, "####0")
                            lblステータスNmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_手配F
                            txt手配From.Text = Format(.mlngOutCD, "####0")
                            lbl手配NmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_手配).mintCopyFlag = 1 Then
                                txt手配To.Text = txt手配From.Text
                                lbl手配NmTo.Text = lbl手配NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_手配T
                            txt手配To.Text = Format(.mlngOutCD, "####0")
                            lbl手配NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_食事場所F
                            txt食事場所From.Text = Format(.mlngOutCD, "####0")
                            lbl食事場所NmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_食事場所).mintCopyFlag = 1 Then
                                txt食事場所To.Text = txt食事場所From.Text
                                lbl食事場所NmTo.Text = lbl食事場所NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_食事場所T
                            txt食事場所To.Text = Format(.mlngOutCD, "####0")
                            lbl食事場所NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_時間帯F
                            txt時間帯From.Text = Format(.mlngOutCD, "####0")
                            lbl時間帯NmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_時間帯).mintCopyFlag = 1 Then
                                txt時間帯To.Text = txt時間帯From.Text
                                lbl時間帯NmTo.Text = lbl時間帯NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_時間帯T
                            txt時間帯To.Text = Format(.mlngOutCD, "####0")
                            lbl時間帯NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_地区F
                            txt地区From.Text = Format(.mlngOutCD, "####0")
                            lbl地区NmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_地区).mintCopyFlag = 1 Then
                                txt地区To.Text = txt地区From.Text
                                lbl地区NmTo.Text = lbl地区NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_地区T
                            txt地区To.Text = Format(.mlngOutCD, "####0")
                            lbl地区NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_料理F
                            ' "###0" prints integers exactly as "####0" does; both give no
                            ' padding.
                            txt料理From.Text = Format(.mlngOutCD, "###0")
                            lbl料理NmFrom.Text = .mstrOutNM
                            If gudt項目Data(C_料理).mintCopyFlag = 1 Then
                                txt料理To.Text = txt料理From.Text
                                lbl料理NmTo.Text = lbl料理NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_料理T
                            txt料理To.Text = Format(.mlngOutCD, "###0")
                            lbl料理NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End Select
                Else
                    ' Runs when the dialog is closed without a selection.
                    CntFP.cntsubFP_Disp(1)
                End If
            End If
        End With

    End Sub
    '旅行マスタ取得処理
    Private Sub subRyokou_Get_Syori()

        ' A new 旅行 lookup form is built for each call, using the shared DB object. Unlike the
        ' generic path, this path neither sets mblnChk_Cancel nor mintHomeFlag.
        Dim frmRyokou As New FrmRyokou_Get.mfrmRYOKOU_GET(gobjCommDB)

        With frmRyokou

            .ShowDialog()


            ' Only the 旅行 From and To tags are handled. From copies into To when the copy flag is
            ' 1, and both move focus forward.
            If .mblnOutFlag = True Then
                Select Case mintTag
                    Case C_旅行F
                        txt旅行From.Text = Format(.mlngOutCD, "####0")
                        lbl旅行NmFrom.Text = .mstrOutNM
                        If gudt項目Data(C_旅行).mintCopyFlag = 1 Then
                            txt旅行To.Text = txt旅行From.Text
                            lbl旅行NmTo.Text = lbl旅行NmFrom.Text
                        End If
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case C_旅行T
                        txt旅行To.Text = Format(.mlngOutCD, "####0")
                        lbl旅行NmTo.Text = .mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select
            End If
        End With
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its results have been read.
        frmRyokou.Dispose()
        frmRyokou = Nothing

    End Sub
    '手配マスタ取得処理
    Private Sub subtehai_Get_Syori()

        ' Follows the same pattern as the 旅行 lookup, but uses the 手配 dialog and the 手配 boxes.
        Dim frmTehai As New FrmTehai_Get.mfrmTEHAI_GET(gobjCommDB)

        With frmTehai

            .ShowDialog()


            If .mblnOutFlag = True Then
                Select Case mintTag
                    Case C_手配F
                        txt手配From.Text = Format(.mlngOutCD, "####0")
                        lbl手配NmFrom.Text = .mstrOutNM
                        If gudt項目Data(C_手配).mintCopyFlag = 1 Then
                            txt手配To.Text = txt手配From.Text
                            lbl手配NmTo.Text = lbl手配NmFrom.Text
                        End If
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case C_手配T
                        txt手配To.Text = Format(.mlngOutCD, "####0")
                        lbl手配NmTo.Text = .mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select
            End If
        End With
        ' The modal form is released once its output fields have been copied.
        frmTehai.Dispose()
        frmTehai = Nothing
    End Sub


End Class
