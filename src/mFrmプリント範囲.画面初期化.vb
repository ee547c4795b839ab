' Resets the print-range form to its starting values. It clears every numbered text box, then
' fills the store, year-month, date and other From/To fields, check boxes and radio buttons from
' the global setting arrays, falling back to a computed date range where a setting holds a
' sentinel. The date globals must be copied into gobj日付管理 and Fnc日付範囲取得 run before the year-month
' defaults are read. Focus is placed with SelectNextControl, and the Frmプリント範囲_Disp_New_Go event
' is raised only after every default is in place.
Option Explicit On

Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

    Public Sub sub画面初期化()
        Dim i As Integer
        ' Walks cntTextBox from index 1 to mintMax_項目, so the array must hold at least that many
        ' entries starting at 1.
        For i = 1 To mintMax_項目
            cntTextBox(i).Text = ""
        Next
        If gudt項目Data(C_店舗).mintFlag > 0 Then
            '#### 28 ■処理デフォルト店舗が99999の場合は、マスターデフォルト店舗をFromTo[範囲]に入れる 2014.07.02
            If gintIni処理店舗 = 99999 Then
                ' Only flags 1, 10 and 11 copy the master From/To store range; any other positive
                ' flag leaves the store fields as they were.
                If gudt項目Data(C_店舗).mintFlag = 1 Or gudt項目Data(C_店舗).mintFlag = 10 Or gudt項目Data(C_店舗).mintFlag = 11 Then
                    txt店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
                    txt店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
                    ' CInt on the text box value throws if the configured store value is not
                    ' numeric.
                    lbl店舗NmFrom.Text = fncTenpo_Nm_Get(CInt(txt店舗From.Text))
                    lbl店舗NmTo.Text = fncTenpo_Nm_Get(CInt(txt店舗To.Text))
                End If
            Else
                ' A fixed processing store fills both ends with the same value, so store 12 gives
                ' the range 12 to 12.
                txt店舗From.Text = gintIni処理店舗 : lbl店舗NmFrom.Text = fncTenpo_Nm_Get(gintIni処理店舗)
                txt店舗To.Text = gintIni処理店舗 : lbl店舗NmTo.Text = fncTenpo_Nm_Get(gintIni処理店舗)
            End If
            '####
        Else
            chk1_2.Checked = True
        End If
        ' Start and end date are both set to gintSTART_Date before Fnc日付範囲取得, so the start and end
        ' year-month read below are derived from that single date.
        With gobj日付管理
            .mint週開始 = gintIni週開始曜日
            .mint期首 = gint期首
            .mint締日 = gint締日
            .mintStartDate = gintSTART_Date
            .mintEndDate = gintSTART_Date
            .Fnc日付範囲取得()

            ' 0 for From and 999999 for To act as "not set" sentinels that fall back to the
            ' computed year-month. Format turns 123456 into "1234/56".
            If CInt(gudt項目Data(C_年月).mlngInitFrom) = 0 Then
                txt年月From.Text = Format(.mintStart年月度, "0000/00")
            Else
                txt年月From.Text = Format(CInt(gudt項目Data(C_年月).mlngInitFrom), "0000/00")
            End If
            If CInt(gudt項目Data(C_年月).mlngInitTo) = 999999 Then
                txt年月To.Text = Format(.mintEnd年月度, "0000/00")
            Else
                txt年月To.Text = Format(CInt(gudt項目Data(C_年月).mlngInitTo), "0000/00")
            End If
        End With

        ' With flag 1 the date range comes from the year-month fields. When mintToTxtFlag is 0,
        ' the To month is forced equal to From before the end date is derived, so this order of
        ' calls matters.
        If (gudt項目Data(C_年月).mintFlag = 1) Then
            Call subSYyyyMm_To_SDate()
            If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                txt年月To.Text = txt年月From.Text
            End If
            Call subEYyyyMm_To_EDate()
        Else
            ' 0 and 99999999 are the date sentinels; both fall back to gintSTART_Date, giving a
            ' one-day range.
            If CInt(gudt項目Data(C_日付).mlngInitFrom) = 0 Then
                txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
            Else
                txt日付From.Text = Format(CInt(gudt項目Data(C_日付).mlngInitFrom), "0000/00/00")
            End If
            If CInt(gudt項目Data(C_日付).mlngInitTo) = 99999999 Then
                txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
            Else
                txt日付To.Text = Format(CInt(gudt項目Data(C_日付).mlngInitTo), "0000/00/00")
            End If
        End If
        '各項目をセット
        txt旅行From.Text = gudt項目Data(C_旅行).mlngInitFrom         '旅行From
        txt旅行To.Text = gudt項目Data(C_旅行).mlngInitTo             '旅行To
        txt数字1From.Text = gudt項目Data(C_数字1).mlngInitFrom        '数字1From
        txt数字1To.Text = gudt項目Data(C_数字1).mlngInitTo            '数字1To
        txt文字1From.Text = gudt項目Data(C_文字1).mstrInitFrom        '文字1From
        txt文字1To.Text = gudt項目Data(C_文字1).mstrInitTo            '文字1To
        'パターン項目
        txtパターンFrom.Text = gudt項目Data(C_パターン).mlngInitFrom    'パターンFrom
        txtパターンTo.Text = gudt項目Data(C_パターン).mlngInitTo        'パターンTo
        'タイプ項目
        txtタイプFrom.Text = gudt項目Data(C_タイプ).mlngInitFrom      'タイプFrom
        txtタイプTo.Text = gudt項目Data(C_タイプ).mlngInitTo          'タイプTo
        'ステータス項目
        txtステータスFrom.Text = gudt項目Data(C_ステータス).mlngInitFrom  'ステータスFrom
        txtステータスTo.Text = gudt項目Data(C_ステータス).mlngInitTo      'ステータスTo

        '手配
        txt手配From.Text = gudt項目Data(C_手配).mlngInitFrom
        txt手配To.Text = gudt項目Data(C_手配).mlngInitTo
        '食事場所
        txt食事場所From.Text = gudt項目Data(C_食事場所).mlngInitFrom
        txt食事場所To.Text = gudt項目Data(C_食事場所).mlngInitTo
        '時間帯
        txt時間帯From.Text = gudt項目Data(C_時間帯).mlngInitFrom
        txt時間帯To.Text = gudt項目Data(C_時間帯).mlngInitTo
        '地区
        txt地区From.Text = gudt項目Data(C_地区).mlngInitFrom
        txt地区To.Text = gudt項目Data(C_地区).mlngInitTo
        '料理
        txt料理From.Text = gudt項目Data(C_料理).mlngInitFrom
        txt料理To.Text = gudt項目Data(C_料理).mlngInitTo

        '★チェックボタンのセット
        chk1_1.Checked = gudtチェックボックス項目Data(1).mblnchkNm1_Chk
        ' The Or keeps chk1_2 checked whenever the store range is unused, whatever the saved
        ' setting says.
        chk1_2.Checked = gudtチェックボックス項目Data(1).mblnchkNm2_Chk Or gudt項目Data(C_店舗).mintFlag <= 0
        chk1_3.Checked = gudtチェックボックス項目Data(1).mblnchkNm3_Chk
        chk1_4.Checked = gudtチェックボックス項目Data(1).mblnchkNm4_Chk
        chk1_5.Checked = gudtチェックボックス項目Data(1).mblnchkNm5_Chk
        chk1_6.Checked = gudtチェックボックス項目Data(1).mblnchkNm6_Chk
        chk1_7.Checked = gudtチェックボックス項目Data(1).mblnchkNm7_Chk
        chk1_8.Checked = gudtチェックボックス項目Data(1).mblnchkNm8_Chk

        rbn1_1.Checked = gudtラジオボックス項目Data(1).mblnchkNm1_Chk
        rbn1_2.Checked = gudtラジオボックス項目Data(1).mblnchkNm2_Chk
        rbn1_3.Checked = gudtラジオボックス項目Data(1).mblnchkNm3_Chk
        rbn1_4.Checked = gudtラジオボックス項目Data(1).mblnchkNm4_Chk
        rbn1_5.Checked = gudtラジオボックス項目Data(1).mblnchkNm5_Chk
        rbn1_6.Checked = gudtラジオボックス項目Data(1).mblnchkNm6_Chk
        rbn1_7.Checked = gudtラジオボックス項目Data(1).mblnchkNm7_Chk
        rbn1_8.Checked = gudtラジオボックス項目Data(1).mblnchkNm8_Chk

        chk2_1.Checked = gudtチェックボックス項目Data(2).mblnchkNm1_Chk
        chk2_2.Checked = gudtチェックボックス項目Data(2).mblnchkNm2_Chk
        chk2_3.Checked = gudtチェックボックス項目Data(2).mblnchkNm3_Chk
        chk2_4.Checked = gudtチェックボックス項目Data(2).mblnchkNm4_Chk
        chk2_5.Checked = gudtチェックボックス項目Data(2).mblnchkNm5_Chk
        chk2_6.Checked = gudtチェックボックス項目Data(2).mblnchkNm6_Chk
        chk2_7.Checked = gudtチェックボックス項目Data(2).mblnchkNm7_Chk
        chk2_8.Checked = gudtチェックボックス項目Data(2).mblnchkNm8_Chk

        rbn2_1.Checked = gudtラジオボックス項目Data(2).mblnchkNm1_Chk
        rbn2_2.Checked = gudtラジオボックス項目Data(2).mblnchkNm2_Chk
        rbn2_3.Checked = gudtラジオボックス項目Data(2).mblnchkNm3_Chk
        rbn2_4.Checked = gudtラジオボックス項目Data(2).mblnchkNm4_Chk
        rbn2_5.Checked = gudtラジオボックス項目Data(2).mblnchkNm5_Chk
        rbn2_6.Checked = gudtラジオボックス項目Data(2).mblnchkNm6_Chk
        rbn2_7.Checked = gudtラジオボックス項目Data(2).mblnchkNm7_Chk
        rbn2_8.Checked = gudtラジオボックス項目Data(2).mblnchkNm8_Chk

        ' Length 4 means indices 0 to 3, so the third radio group is loaded only when index 3
        ' exists; the groups use indices from 1.
        If gudtラジオボックス項目Data.Length = 4 Then
            rbn3_1.Checked = gudtラジオボックス項目Data(3).mblnchkNm1_Chk
            rbn3_2.Checked = gudtラジオボックス項目Data(3).mblnchkNm2_Chk
            rbn3_3.Checked = gudtラジオボックス項目Data(3).mblnchkNm3_Chk
            rbn3_4.Checked = gudtラジオボックス項目Data(3).mblnchkNm4_Chk
            rbn3_5.Checked = gudtラジオボックス項目Data(3).mblnchkNm5_Chk
            rbn3_6.Checked = gudtラジオボックス項目Data(3).mblnchkNm6_Chk
            rbn3_7.Checked = gudtラジオボックス項目Data(3).mblnchkNm7_Chk
            rbn3_8.Checked = gudtラジオボックス項目Data(3).mblnchkNm8_Chk
        End If

        mcl_NotUse.Visible = False
        subFkey_Function()          'Fキー表示設定
        ' Clears the cancel flag so a cancel from an earlier display does not carry over.
        mblnChk_Cancel = False

        ' Both branches step forward from txt店舗From. When it is enabled, an extra backward step
        ' from the newly active control follows.
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
        ' When group 2 has flag 1 and the first command is set, radio buttons 1 to 6 of group 2
        ' that are not checked are disabled, so only the preset choice stays selectable. VB string
        ' comparison treats an empty command the same as Nothing.
        If gudtラジオボックス項目Data(2).mintFlag = 1 Then
            If gudtCommandData(1).mstrConnand <> Nothing Then
                If rbn2_1.Checked = False Then rbn2_1.Enabled = False
                If rbn2_2.Checked = False Then rbn2_2.Enabled = False
                If rbn2_3.Checked = False Then rbn2_3.Enabled = False
                If rbn2_4.Checked = False Then rbn2_4.Enabled = False
                If rbn2_5.Checked = False Then rbn2_5.Enabled = False
                If rbn2_6.Checked = False Then rbn2_6.Enabled = False
            End If
        End If
        ' Focus is set again after the disabling above, since a disabled button may have been the
        ' target of the earlier move.
        If txt店舗From.Enabled = True Then
            Me.SelectNextControl(txt店舗To, False, True, True, True) '次のコントロール
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True) '次のコントロール
        End If
        ' Raised last so handlers see the fully initialised values.
        RaiseEvent Frmプリント範囲_Disp_New_Go()
    End Sub

End Class
