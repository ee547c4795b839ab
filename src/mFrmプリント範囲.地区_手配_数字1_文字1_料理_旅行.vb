' Keeps the From/To pairs of several range items in this form consistent, and fills the name
' labels beside their code boxes. Combo selections copy a code and name from a row of a shared
' DataTable into the matching text box and label. Leaving a code box looks up its name by primary
' key. An empty box receives the item's initial value from gudt項目Data. The From value is carried
' into To when the item's copy flag or a preceding Enter keypress asks for it. The shared fields
' mblnChk_Cancel, mblnFromTo, mblnERR_On and mconCONTROL carry state from a KeyDown handler to its
' LostFocus handler, and from one field's LostFocus handler to the next. Number and text To fields
' are checked against From, and a warning is shown through CntFP.
Option Strict Off
Option Explicit On

Imports Oracle.DataAccess.Client
Imports System.Runtime.InteropServices

Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' gudt項目Data(C_地区) holds the position and copy settings for the region item. The other items on
    ''' this screen use indexes 10, 5, 6, 14, 4 and 12.
    ''' </summary>
    Private Sub cbo地区To_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo地区To.DropDownClosed
        ' Shrinks the combo back to C_ComboBoxWidth_Org at the item's X plus C_Left_E, so it sits
        ' at its resting position again once the list closes.
        cbo地区To.SetBounds(gudt項目Data(C_地区).mintPosX + C_Left_E, gudt項目Data(C_地区).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo地区To.Refresh()
        ' Focus goes to txt地区To first. SelectNextControl then moves forward from it to the next
        ' tab stop, wrapping if needed, so focus leaves the region pair instead of returning to
        ' the combo.
        txt地区To.Focus()
        Me.SelectNextControl(ActiveControl, True, True, True, True)
    End Sub
    Private Sub cbo地区From_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo地区From.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        ' The combo's SelectedIndex is used directly as a row index, so the combo items must be in
        ' the same order as the rows of gdtbKenAdd. The SUB column is formatted with "####0", so
        ' SUB 12 shows as "12" and 0 shows as "0".
        datRow = gdtbKenAdd.Rows(cbo地区From.SelectedIndex)
        txt地区From.Text = Format(CInt(datRow.Item("SUB")), "####0")
        lbl地区NmFrom.Text = datRow.Item("NM")
        ' When the copy flag is 1, choosing From also sets To to the same code and name. Choosing
        ' in the To combo never writes back to From.
        If gudt項目Data(C_地区).mintCopyFlag = 1 Then
            txt地区To.Text = txt地区From.Text
            lbl地区NmTo.Text = lbl地区NmFrom.Text
        End If
    End Sub
    Private Sub cbo地区To_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo地区To.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        datRow = gdtbKenAdd.Rows(cbo地区To.SelectedIndex)
        txt地区To.Text = Format(CInt(datRow.Item("SUB")), "####0")
        lbl地区NmTo.Text = datRow.Item("NM")
    End Sub
    '---------------------------------------------------------------------------------------
    ' 関 数 名 : FncTehai_Nm_Get
    ' 機能説明 : 手配名称取得
    ' 引    数 : lngCd as Long(手配コード)
    ' 戻 り 値 : 名称(該当なし時は空文字)
    '---------------------------------------------------------------------------------------
    Public Function FncTehai_Nm_Get(ByVal lngCd As Long) As String
        ' Looks up the name for a code. Rows.Find needs gdtbTehai to have a single-column primary
        ' key, which the one-element key array matches.
        Dim strFindKeys(0) As Object
        Dim datRow As System.Data.DataRow
        Dim strNm As String = ""

        strFindKeys(0) = lngCd
        datRow = gdtbTehai.Rows.Find(strFindKeys)
        ' When no row has the code, the function returns an empty string, so the caller's label is
        ' blanked rather than keeping an old name.
        If datRow Is Nothing Then
        Else
            strNm = datRow.Item("NM")
        End If
        FncTehai_Nm_Get = strNm
    End Function
    '---------------------------------------------------------------------------------------
    ' 関 数 名 : FncTehai_NST_Get
    ' 機能説明 : 手配名称、支店、TEL取得
    ' 引    数 : lngCd as Long(手配コード)
    '           strNM(OUT) as String(取得した名称)
    '           strSITEN(OUT) as String(取得した支店)
    '           strTEL(OUT) as String(取得したTEL)
    ' 戻 り 値 : True: 取得成功, False: 取得失敗
    '---------------------------------------------------------------------------------------
    Public Function FncTehai_NST_Get(ByVal lngCd As Long, ByRef strNM As String, ByRef strSITEN As String, ByRef strTEL As String) As Boolean
        ' Fills the three ByRef outputs from one primary-key lookup in gdtbTehai.
        Dim strFindKeys(0) As Object
        Dim datRow As System.Data.DataRow
        Dim blnRet As Boolean = True

        strFindKeys(0) = lngCd
        datRow = gdtbTehai.Rows.Find(strFindKeys)
        ' On a miss the function returns False and sets all three outputs to empty strings, so
        ' callers never see values left over from a previous call.
        If datRow Is Nothing Then
            blnRet = False
            strNM = ""
            strSITEN = ""
            strTEL = ""
        Else
            blnRet = True
            ' On a hit, NM, SITEN and TEL come from the same row and the function returns True.
            strNM = datRow.Item("NM")
            strSITEN = datRow.Item("SITEN")
            strTEL = datRow.Item("TEL")
        End If
        Return blnRet
    End Function
    Private Sub txt手配From_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt手配From.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt手配From_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt手配From.LostFocus
        ' Each LostFocus handler in this form starts by clearing the error flag and storing the
        ' active control in the shared mconCONTROL.
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        ' Checks are skipped when the previous field set mblnChk_Cancel, or when this control
        ' itself reports NnsErrValue.
        If mblnChk_Cancel = True Or txt手配From.NnsErrValue Then
            '次項目へ
        Else
            If txt手配From.Text = "" Then
                ' An empty From box takes the item's initial From value, converted implicitly from
                ' Long because Option Strict is Off. mblnERR_On records that a default was put in.
                txt手配From.Text = gudt項目Data(C_手配).mlngInitFrom
                lbl手配NmFrom.Text = FncTehai_Nm_Get(txt手配From.Text)
                mblnERR_On = True
            Else
                ' The Text string is converted implicitly to the Long parameter of
                ' FncTehai_Nm_Get.
                lbl手配NmFrom.Text = FncTehai_Nm_Get(txt手配From.Text)
            End If
            'Fromクリックだけだった場合に備えた再入力
            If mblnFromTo = True Then
                txt手配To.Text = txt手配From.Text
                lbl手配NmTo.Text = lbl手配NmFrom.Text
            End If
        End If
        ' Both flags are cleared on every exit path, so a copy happens at most once per Enter
        ' press, and a cancel skips checks for exactly one field.
        mblnFromTo = False : mblnChk_Cancel = False
        ' When this box reports an error, mblnChk_Cancel is raised so that the next field's
        ' LostFocus skips its own checks once and then clears the flag again.
        If txt手配From.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt手配To_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt手配To.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt手配To_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt手配To.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt手配To.NnsErrValue Then
            '次項目へ
        ElseIf txt手配To.Text = "" Then
            ' An empty To box takes the initial To value and its name. Focus returns to txt手配To,
            ' and mblnERR_On is set.
            txt手配To.Text = gudt項目Data(C_手配).mlngInitTo
            lbl手配NmTo.Text = FncTehai_Nm_Get(txt手配To.Text)
            txt手配To.Focus()
            mblnERR_On = True
        Else
            lbl手配NmTo.Text = FncTehai_Nm_Get(txt手配To.Text)
        End If
        mblnChk_Cancel = False
        If txt手配To.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt手配From_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt手配From.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode

        ' Enter only arms the copy, and only when the copy flag is 1. An empty From or a From of
        ' "0" leaves mblnFromTo unset, so To is not overwritten.
        If gudt項目Data(C_手配).mintCopyFlag = 1 Then
            If KeyCode = System.Windows.Forms.Keys.Enter Then
                If txt手配From.Text = "" Then
                ElseIf txt手配From.Text = "0" Then
                Else
                    mblnFromTo = True
                End If
            End If
        End If
    End Sub
    Private Sub lbl手配_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl手配.MouseClick
        ' Clicks are ignored when mintFlag is 10 or 11. Otherwise subタグ処理 runs only when
        ' mintToTxtFlag is 0.
        If gudt項目Data(C_手配).mintFlag = 10 Or gudt項目Data(C_手配).mintFlag = 11 Then Exit Sub
        If gudt項目Data(C_手配).mintToTxtFlag = 0 Then
            ' The label hands its item's tag to subタグ処理; the focused control's Tag is left as it
            ' is.
            subタグ処理(C_手配F)
        End If
    End Sub
    Private Sub cbo手配From_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo手配From.DropDown
        ' Opening the list widens the combo to C_ComboBoxWidth at offset C_Left_A. The matching
        ' DropDownClosed handler restores C_ComboBoxWidth_Org at C_Left_B, so the two offsets must
        ' be kept as a pair.
        cbo手配From.SetBounds(gudt項目Data(C_手配).mintPosX + C_Left_A, gudt項目Data(C_手配).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        ' Shows up to 10 entries at once; a longer list scrolls.
        cbo手配From.MaxDropDownItems = 10
    End Sub
    Private Sub cbo手配From_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo手配From.DropDownClosed
        cbo手配From.SetBounds(gudt項目Data(C_手配).mintPosX + C_Left_B, gudt項目Data(C_手配).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo手配From.Refresh()
        ' Closing the From list moves focus to the To text box, so focus does not return to
        ' txt手配From.
        txt手配To.Focus()
    End Sub
    Private Sub cbo手配To_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo手配To.DropDown
        cbo手配To.SetBounds(gudt項目Data(C_手配).mintPosX + C_Left_D, gudt項目Data(C_手配).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo手配To.MaxDropDownItems = 10
    End Sub
    Private Sub cbo手配To_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo手配To.DropDownClosed
        cbo手配To.SetBounds(gudt項目Data(C_手配).mintPosX + C_Left_E, gudt項目Data(C_手配).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        ' The To combo is restored to C_ComboBoxWidth_Org at offset C_Left_E, matching the
        ' C_Left_D widening in cbo手配To_DropDown.
        cbo手配To.Refresh()
        txt手配To.Focus()
        ' From txt手配To, focus steps on to the next tab stop, which moves it past the pair.
        Me.SelectNextControl(ActiveControl, True, True, True, True)
    End Sub
    Private Sub cbo手配From_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo手配From.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        ' The row index equals the combo index, so the combo items must be in the same order as
        ' the rows of gdtbTehai. CD is read as Long and shown without leading zeros.
        datRow = gdtbTehai.Rows(cbo手配From.SelectedIndex)
        txt手配From.Text = Format(CLng(datRow.Item("CD")), "####0")
        lbl手配NmFrom.Text = datRow.Item("NM")
        ' Mirrors the From choice into To only when the copy flag is 1.
        If gudt項目Data(C_手配).mintCopyFlag = 1 Then
            txt手配To.Text = txt手配From.Text
            lbl手配NmTo.Text = lbl手配NmFrom.Text
        End If
    End Sub
    Private Sub cbo手配To_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo手配To.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        datRow = gdtbTehai.Rows(cbo手配To.SelectedIndex)
        txt手配To.Text = Format(CLng(datRow.Item("CD")), "####0")
        lbl手配NmTo.Text = datRow.Item("NM")
    End Sub
    Private Sub txt数字1From_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt数字1From.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt数字1From.NnsErrValue Then
            '次項目へ
        Else
            If txt数字1From.Text = "" Then
                ' The default is numeric, so after this line the box is never empty.
                txt数字1From.Text = gudt項目Data(C_数字1).mlngInitFrom
                mblnERR_On = True
            End If
            ' A From of "0" is not copied. Any other value is copied to To when the copy flag is
            ' 1, for example From 25 gives To 25.
            If txt数字1From.Text = "0" Then
            Else
                If gudt項目Data(C_数字1).mintCopyFlag = 1 Then
                    txt数字1To.Text = txt数字1From.Text
                End If
            End If
            ' This item copies by its copy flag alone, but mblnFromTo is still cleared so that no
            ' other item acts on a stale Enter.
            mblnFromTo = False
        End If
        mblnChk_Cancel = False
        If txt数字1From.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt数字1To_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt数字1To.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt数字1To.NnsErrValue Then
            '次項目へ
        Else
            If txt数字1To.Text = "" Then
                txt数字1To.Text = gudt項目Data(C_数字1).mlngInitTo
                mblnERR_On = True
            End If
            ' Compares the two boxes as Long values. From 50 and To 30 raises the warning and
            ' sends focus back to To; From 30 and To 50 clears the message.
            If CLng(txt数字1From.Text) > CLng(txt数字1To.Text) Then
                With gobjCommDB
                    ' FncGET_MSG(16, 16) loads the text into .mstrMsg_1 when it returns True. When
                    ' it returns False, the previous mcntFPstrMsg is shown unchanged in area 5.
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    '警告メッセージ
                    Call CntFP.cntsubFP_Disp(5)
                    txt数字1To.Focus() : mblnERR_On = True
                End With
            Else
                ' An empty string shown in area 5 clears any earlier range warning.
                CntFP.mcntFPstrMsg = ""
                Call CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If
        mblnChk_Cancel = False
        If txt数字1To.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt文字1From_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt文字1From.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt文字1From.NnsErrValue Then
            '次項目へ
        Else
            If txt文字1From.Text = "" Then
                ' The text default comes from mstrInitFrom and may itself be empty.
                txt文字1From.Text = gudt項目Data(C_文字1).mstrInitFrom
                mblnERR_On = True
            End If
            ' A From that is still empty after the default is applied is not copied to To.
            If txt文字1From.Text = "" Then
            Else
                If gudt項目Data(C_文字1).mintCopyFlag = 1 Then
                    txt文字1To.Text = txt文字1From.Text
                End If
            End If
            mblnFromTo = False
        End If
        mblnChk_Cancel = False
        If txt文字1From.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt文字1To_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt文字1To.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt文字1To.NnsErrValue Then
            '次項目へ
        Else
            If txt文字1To.Text = "" Then
                txt文字1To.Text = gudt項目Data(C_文字1).mstrInitTo
                mblnERR_On = True
            End If
            ' The comparison is done on strings, not numbers, so From "9" and To "10" counts as
            ' From greater than To ("9" sorts after "1") and raises the warning.
            If txt文字1From.Text > txt文字1To.Text Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    '警告メッセージ
                    Call CntFP.cntsubFP_Disp(5)
                    txt文字1To.Focus() : mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                Call CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If
        mblnChk_Cancel = False
        If txt文字1To.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    '---------------------------------------------------------------------------------------
    ' 関 数 名 : FncRyouri_Nm_Get
    ' 機能説明 : 料理名称取得
    ' 引    数 : intCd as Integer(料理コード)
    ' 戻 り 値 : 名称(該当なし時は空文字)
    '---------------------------------------------------------------------------------------
    Public Function FncRyouri_Nm_Get(ByVal intCd As Integer) As String
        ' Same lookup as FncTehai_Nm_Get, but against gdtbRyouri with an Integer key. It returns
        ' an empty string when there is no match.
        Dim strFindKeys(0) As Object
        Dim datRow As System.Data.DataRow
        Dim strNm As String = ""

        strFindKeys(0) = intCd
        datRow = gdtbRyouri.Rows.Find(strFindKeys)
        If datRow Is Nothing Then
        Else
            strNm = datRow.Item("NM")
        End If
        FncRyouri_Nm_Get = strNm
    End Function
    Private Sub txt料理From_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt料理From.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt料理From_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt料理From.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        ' Follows the same cancel, default, lookup and Enter-copy sequence as txt手配From_LostFocus,
        ' using gdtbRyouri for names.
        If mblnChk_Cancel = True Or txt料理From.NnsErrValue Then
            '次項目へ
        Else
            If txt料理From.Text = "" Then
                txt料理From.Text = gudt項目Data(C_料理).mlngInitFrom
                lbl料理NmFrom.Text = FncRyouri_Nm_Get(txt料理From.Text)
                mblnERR_On = True
            Else
                lbl料理NmFrom.Text = FncRyouri_Nm_Get(txt料理From.Text)
            End If
            'Fromクリックだけだった場合に備えた再入力
            If mblnFromTo = True Then
                txt料理To.Text = txt料理From.Text
                lbl料理NmTo.Text = lbl料理NmFrom.Text
            End If
        End If
        mblnFromTo = False : mblnChk_Cancel = False
        If txt料理From.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt料理To_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt料理To.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt料理To_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt料理To.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        ' An empty To is given its default, and focus is held on txt料理To with mblnERR_On set.
        If mblnChk_Cancel = True Or txt料理To.NnsErrValue Then
            '次項目へ
        ElseIf txt料理To.Text = "" Then
            txt料理To.Text = gudt項目Data(C_料理).mlngInitTo
            lbl料理NmTo.Text = FncRyouri_Nm_Get(txt料理To.Text)
            txt料理To.Focus()
            mblnERR_On = True
        Else
            lbl料理NmTo.Text = FncRyouri_Nm_Get(txt料理To.Text)
        End If
        mblnChk_Cancel = False
        If txt料理To.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt料理From_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt料理From.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode

        ' Arms the From-to-To copy on Enter for any value other than "" or "0", but only when the
        ' copy flag is 1.
        If gudt項目Data(C_料理).mintCopyFlag = 1 Then
            If KeyCode = System.Windows.Forms.Keys.Enter Then
                If txt料理From.Text = "" Then
                ElseIf txt料理From.Text = "0" Then
                Else
                    mblnFromTo = True
                End If
            End If
        End If
    End Sub
    Private Sub cbo料理From_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo料理From.DropDown
        ' Widened at C_Left_A while open and restored at C_Left_B on close. The To combo uses
        ' C_Left_D and C_Left_E.
        cbo料理From.SetBounds(gudt項目Data(C_料理).mintPosX + C_Left_A, gudt項目Data(C_料理).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo料理From.MaxDropDownItems = 10
    End Sub
    Private Sub cbo料理From_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo料理From.DropDownClosed
        cbo料理From.SetBounds(gudt項目Data(C_料理).mintPosX + C_Left_B, gudt項目Data(C_料理).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo料理From.Refresh()
        txt料理To.Focus()
    End Sub
    Private Sub cbo料理To_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo料理To.DropDown
        cbo料理To.SetBounds(gudt項目Data(C_料理).mintPosX + C_Left_D, gudt項目Data(C_料理).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo料理To.MaxDropDownItems = 10
    End Sub
    Private Sub cbo料理To_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo料理To.DropDownClosed
        cbo料理To.SetBounds(gudt項目Data(C_料理).mintPosX + C_Left_E, gudt項目Data(C_料理).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo料理To.Refresh()
        txt料理To.Focus()
        ' Focus is placed on txt料理To and then advanced to the next tab stop.
        Me.SelectNextControl(ActiveControl, True, True, True, True)
    End Sub
    Private Sub cbo料理From_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo料理From.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        ' Reads the code from CD with CInt and formats it with "###0", so 7 shows as "7".
        datRow = gdtbRyouri.Rows(cbo料理From.SelectedIndex)
        txt料理From.Text = Format(CInt(datRow.Item("CD")), "###0")
        lbl料理NmFrom.Text = datRow.Item("NM")
        ' With copy flag 1, the From choice also fills To and its name.
        If gudt項目Data(C_料理).mintCopyFlag = 1 Then
            txt料理To.Text = txt料理From.Text
            lbl料理NmTo.Text = lbl料理NmFrom.Text
        End If
    End Sub
    Private Sub cbo料理To_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo料理To.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        datRow = gdtbRyouri.Rows(cbo料理To.SelectedIndex)
        txt料理To.Text = Format(CInt(datRow.Item("CD")), "###0")
        lbl料理NmTo.Text = datRow.Item("NM")
    End Sub
    '---------------------------------------------------------------------------------------
    ' 関 数 名 : FncRyokou_Nm_Get
    ' 機能説明 : 旅行名称取得
    ' 引    数 : lngCd as Long(旅行コード)
    ' 戻 り 値 : 名称(該当なし時は空文字)
    '---------------------------------------------------------------------------------------
    Public Function FncRyokou_Nm_Get(ByVal lngCd As Long) As String
        ' Name lookup by primary key in gdtbRyokou. It returns an empty string when no row
        ' matches.
        Dim strFindKeys(0) As Object
        Dim datRow As System.Data.DataRow
        Dim strNm As String = ""

        strFindKeys(0) = lngCd
        datRow = gdtbRyokou.Rows.Find(strFindKeys)
        If datRow Is Nothing Then
        Else
            strNm = datRow.Item("NM")
        End If
        FncRyokou_Nm_Get = strNm
    End Function
    '---------------------------------------------------------------------------------------
    ' 関 数 名 : FncRyokou_NST_Get
    ' 機能説明 : 旅行名称、支店、TEL取得
    ' 引    数 : lngCd as Long(旅行コード)
    '           strNM(OUT) as String(取得した名称)
    '           strSITEN(OUT) as String(取得した支店)
    '           strTEL(OUT) as String(取得したTEL)
    ' 戻 り 値 : True: 取得成功, False: 取得失敗
    '---------------------------------------------------------------------------------------
    Public Function FncRyokou_NST_Get(ByVal lngCd As Long, ByRef strNM As String, ByRef strSITEN As String, ByRef strTEL As String) As Boolean
        ' On a miss it returns False and sets NM, SITEN and TEL to empty strings; on a hit it
        ' returns True and fills all three from the row.
        Dim strFindKeys(0) As Object
        Dim datRow As System.Data.DataRow
        Dim blnRet As Boolean = True

        strFindKeys(0) = lngCd
        datRow = gdtbRyokou.Rows.Find(strFindKeys)
        If datRow Is Nothing Then
            blnRet = False
            strNM = ""
            strSITEN = ""
            strTEL = ""
        Else
            blnRet = True
            strNM = datRow.Item("NM")
            strSITEN = datRow.Item("SITEN")
            strTEL = datRow.Item("TEL")
        End If
        Return blnRet
    End Function
    Private Sub txt旅行From_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt旅行From.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt旅行From_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt旅行From.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        ' Same sequence as the other code items: skip on cancel or error, fill the default and its
        ' name when empty, then copy to To if Enter armed mblnFromTo.
        If mblnChk_Cancel = True Or txt旅行From.NnsErrValue Then
            '次項目へ
        Else
            If txt旅行From.Text = "" Then
                txt旅行From.Text = gudt項目Data(C_旅行).mlngInitFrom
                lbl旅行NmFrom.Text = FncRyokou_Nm_Get(txt旅行From.Text)
                mblnERR_On = True
            Else
                lbl旅行NmFrom.Text = FncRyokou_Nm_Get(txt旅行From.Text)
            End If
            'Fromクリックだけだった場合に備えた再入力
            If mblnFromTo = True Then
                txt旅行To.Text = txt旅行From.Text
                lbl旅行NmTo.Text = lbl旅行NmFrom.Text
            End If
        End If
        mblnFromTo = False : mblnChk_Cancel = False
        If txt旅行From.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt旅行To_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt旅行To.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt旅行To_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt旅行To.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        ' An empty To takes its default, and focus returns to txt旅行To.
        If mblnChk_Cancel = True Or txt旅行To.NnsErrValue Then
            '次項目へ
        ElseIf txt旅行To.Text = "" Then
            txt旅行To.Text = gudt項目Data(C_旅行).mlngInitTo
            lbl旅行NmTo.Text = FncRyokou_Nm_Get(txt旅行To.Text)
            txt旅行To.Focus() : mblnERR_On = True
        Else
            lbl旅行NmTo.Text = FncRyokou_Nm_Get(txt旅行To.Text)
        End If
        mblnChk_Cancel = False
        If txt旅行To.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub txt旅行From_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt旅行From.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode

        ' Copy flag 1 with Enter on a From other than "" or "0" arms the copy that
        ' txt旅行From_LostFocus performs.
        If gudt項目Data(C_旅行).mintCopyFlag = 1 Then
            If KeyCode = System.Windows.Forms.Keys.Enter Then
                If txt旅行From.Text = "" Then
                ElseIf txt旅行From.Text = "0" Then
                Else
                    mblnFromTo = True
                End If
            End If
        End If
    End Sub
    Private Sub lbl旅行_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl旅行.MouseClick
        ' No action when mintFlag is 10 or 11. Otherwise subタグ処理(C_旅行F) runs only when
        ' mintToTxtFlag is 0.
        If gudt項目Data(C_旅行).mintFlag = 10 Or gudt項目Data(C_旅行).mintFlag = 11 Then Exit Sub
        If gudt項目Data(C_旅行).mintToTxtFlag = 0 Then
            subタグ処理(C_旅行F)
        End If
    End Sub
    Private Sub cbo旅行From_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo旅行From.DropDown
        ' The same widen-while-open and restore-on-close pairing is used, with offsets A/B for
        ' From and D/E for To.
        cbo旅行From.SetBounds(gudt項目Data(C_旅行).mintPosX + C_Left_A, gudt項目Data(C_旅行).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo旅行From.MaxDropDownItems = 10
    End Sub
    Private Sub cbo旅行From_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo旅行From.DropDownClosed
        cbo旅行From.SetBounds(gudt項目Data(C_旅行).mintPosX + C_Left_B, gudt項目Data(C_旅行).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo旅行From.Refresh()
        txt旅行To.Focus()
    End Sub
    Private Sub cbo旅行To_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo旅行To.DropDown
        cbo旅行To.SetBounds(gudt項目Data(C_旅行).mintPosX + C_Left_D, gudt項目Data(C_旅行).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo旅行To.MaxDropDownItems = 10
    End Sub
    Private Sub cbo旅行To_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo旅行To.DropDownClosed
        cbo旅行To.SetBounds(gudt項目Data(C_旅行).mintPosX + C_Left_E, gudt項目Data(C_旅行).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo旅行To.Refresh()
        txt旅行To.Focus()
        Me.SelectNextControl(ActiveControl, True, True, True, True)
    End Sub
    Private Sub cbo旅行From_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo旅行From.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        ' The combo index maps straight to a row of gdtbRyokou. CD is read as Long and formatted
        ' "####0".
        datRow = gdtbRyokou.Rows(cbo旅行From.SelectedIndex)
        txt旅行From.Text = Format(CLng(datRow.Item("CD")), "####0")
        lbl旅行NmFrom.Text = datRow.Item("NM")
        If gudt項目Data(C_旅行).mintCopyFlag = 1 Then
            txt旅行To.Text = txt旅行From.Text
            lbl旅行NmTo.Text = lbl旅行NmFrom.Text
        End If
    End Sub
    Private Sub cbo旅行To_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo旅行To.SelectionChangeCommitted
        Dim datRow As System.Data.DataRow

        datRow = gdtbRyokou.Rows(cbo旅行To.SelectedIndex)
        txt旅行To.Text = Format(CLng(datRow.Item("CD")), "####0")
        lbl旅行NmTo.Text = datRow.Item("NM")
    End Sub
    Private Sub txt旅行From_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt旅行From.KeyPress
    End Sub
    '---------------------------------------------------------------------------------------
    ' 関 数 名 : FncTzAddNm_Get
    ' 機能説明 : 都市(地域)補助名称取得
    ' 引    数 : intSUB as Long(SUBコード)
    ' 戻 り 値 : 名称(該当なし時は空文字)
    '---------------------------------------------------------------------------------------
    Public Function FncTzAddNm_Get(ByVal intSUB As Long) As String
        ' The key is declared Long, so the CInt values passed by the 時間帯 handlers are widened
        ' before Rows.Find searches gdtbTzAdd.
        Dim strFindKeys(0) As Object
        Dim datRow As System.Data.DataRow
        Dim strNm As String = ""

        strFindKeys(0) = intSUB
        datRow = gdtbTzAdd.Rows.Find(strFindKeys)
        If datRow Is Nothing Then
        Else
            strNm = datRow.Item("NM")
        End If
        FncTzAddNm_Get = strNm
    End Function
    Private Sub txt時間帯From_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt時間帯From.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt時間帯From_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt時間帯From.LostFocus
        mblnERR_On = False : mconCONTROL = Me.ActiveControl
        ' Skips checks when a cancel is pending or the control reports an error. Otherwise it
        ' fills an empty box, looks up the name and applies any armed copy.
        If mblnChk_Cancel = True Or txt時間帯From.NnsErrValue Then
            '次項目へ
        Else
            If txt時間帯From.Text = "" Then
                txt時間帯From.Text = gudt項目Data(C_時間帯).mlngInitFrom
                ' The default is converted with CInt before the lookup, so a text of "3" searches
                ' for key 3.
                lbl時間帯NmFrom.Text = FncTzAddNm_Get(CInt(txt時間帯From.Text))
                mblnERR_On = True
            Else
                lbl時間帯NmFrom.Text = FncTzAddNm_Get(CInt(txt時間帯From.Text))
            End If
            'Fromクリックだけだった場合に備えた再入力
            If mblnFromTo = True Then
                txt時間帯To.Text = txt時間帯From.Text
                lbl時間帯NmTo.Text = lbl時間帯NmFrom.Text
            End If
        End If
        ' Clears both flags on every exit, in the same way as the other From handlers.
        mblnFromTo = False : mblnChk_Cancel = False
        If txt時間帯From.NnsErrValue Then
            mblnChk_Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A double-click on the To box runs the same subタグ処理 call as the From box.
    ''' </summary>
    Private Sub txt時間帯To_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt時間帯To.DoubleClick
        subタグ処理()
    End Sub
End Class
