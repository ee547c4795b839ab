' Declares the data shapes used by a print-range form, together with two routines that lay out
' some of its controls again. 項目 holds one screen item's settings, including its flag, position,
' tab order and initial From/To values. チェックボックス項目 lays out a group of check boxes, and XmlData
' groups string fields named after the form's inputs. Both routines read an entry of gudt項目Data
' for its mintPosX and mintPosY, hide an input pair and put a single wide label at that spot.
Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

    Public Structure Command項目
        Public mstrConnand As String
    End Structure

    ''' <summary>
    ''' Every field is a String, so number, check-box and radio values travel as text and must be
    ''' converted by whoever reads them.
    ''' </summary>
    Public Structure XmlData
        Public Xml名称 As String
        Public Xmlタイトル As String
        Public Xml店舗 As String
        Public Xml年月 As String
        Public Xml日付 As String
        Public Xml旅行 As String
        Public Xml数字1 As String
        Public Xml文字1 As String
        Public Xmlチェック1 As String
        Public Xmlチェック2 As String
        Public Xmlラジオ1 As String
        Public Xmlラジオ2 As String
        Public Xml帳票ヘッダーA As String
        Public Xml帳票ヘッダーB As String
        Public Xml帳票ヘッダーC As String
        Public Xml帳票ヘッダーD As String
        Public Xmlプリンター As String
    End Structure

    ''' <summary>
    ''' Describes a group box by name, location and size, plus eight check-box slots that each
    ''' repeat the same five fields: a Boolean flag, X and Y, caption text and the checked state.
    ''' Dim members of a Structure are Public, so all of them can be reached from outside.
    ''' </summary>
    Public Structure チェックボックス項目
        Dim mintFlag As Integer
        Dim mstrGbxNm As String '<<<<<<<<<<<<<<<<<<<<<<<<<< add 2014/04/24 
        Dim mintLocationX As Integer
        Dim mintLocationY As Integer
        Dim mintSizeWidth As Integer
        Dim mintSizeHeight As Integer
        Dim mblnchkNm1Flag As Boolean
        Dim mintchkNm1_X As Integer
        Dim mintchkNm1_Y As Integer
        Dim mstrchkNm1 As String
        Dim mblnchkNm1_Chk As Boolean
        Dim mblnchkNm2Flag As Boolean
        Dim mintchkNm2_X As Integer
        Dim mintchkNm2_Y As Integer
        Dim mstrchkNm2 As String
        Dim mblnchkNm2_Chk As Boolean
        Dim mblnchkNm3Flag As Boolean
        Dim mintchkNm3_X As Integer
        Dim mintchkNm3_Y As Integer
        Dim mstrchkNm3 As String
        Dim mblnchkNm3_Chk As Boolean
        Dim mblnchkNm4Flag As Boolean
        Dim mintchkNm4_X As Integer
        Dim mintchkNm4_Y As Integer
        Dim mstrchkNm4 As String
        Dim mblnchkNm4_Chk As Boolean
        Dim mblnchkNm5Flag As Boolean
        Dim mintchkNm5_X As Integer
        Dim mintchkNm5_Y As Integer
        Dim mstrchkNm5 As String
        Dim mblnchkNm5_Chk As Boolean
        Dim mblnchkNm6Flag As Boolean
        Dim mintchkNm6_X As Integer
        Dim mintchkNm6_Y As Integer
        Dim mstrchkNm6 As String
        Dim mblnchkNm6_Chk As Boolean
        Dim mblnchkNm7Flag As Boolean
        Dim mintchkNm7_X As Integer
        Dim mintchkNm7_Y As Integer
        Dim mstrchkNm7 As String
        Dim mblnchkNm7_Chk As Boolean
        Dim mblnchkNm8Flag As Boolean
        Dim mintchkNm8_X As Integer
        Dim mintchkNm8_Y As Integer
        Dim mstrchkNm8 As String
        Dim mblnchkNm8_Chk As Boolean
    End Structure

    Public Structure 項目
        Public mstrName As String           'コントロール名称
        Public mintFlag As Integer          '出力コントロールフラグ  0:不要
        Public mintKey As Integer           'それぞれのコントールの最大数フラグ 3桁５項目数　000コードｎｎｎ文字列ｎｎｎ
                                            'コード='項目コード'
                                            '     |         |
        Public mintPosX As Integer          'コントロールX座標
        Public mintPosY As Integer          'コントロールY座標
        Public mintIndex As Integer         'タッピングインデックス
        Public mintTabStop As Integer       'タッピングストップ
        Public mintHome As Integer          'H:1 K:2 HK:3 その他:0
        Public mintOrder As Integer         '順
        Public mintNoteFlag As Integer      '注意事項 無し:0 有り:1
        Public mstrNoteContents As String   '注意事項 内容
        'ADD 2019/01/16 「○タイプテキスト印字が出来ない」に関する修正 Start -----------------------------
        Public mintToTxtFlag As Integer     'テキストに出力 しない:0 する:1
        ''' <summary>
        ''' Long counterparts of the String initial values mstrInitFrom and mstrInitTo below.
        ''' </summary>
        Public mlngInitFrom As Long         '初期値(開始)
        Public mlngInitTo As Long           '初期値(終了)
        'ADD 2019/01/16 End ----------------------------------------------------------------------------

        Public mintNnsMaxByte As Integer    'Maxbyte
        Public mintCopyFlag As Integer      'コピーフラグ
        Public mstrMemo1 As String          'メモ1 （2013.09.25)のマスタに追加
        Public mstrMemo2 As String          'メモ2 （2013.09.25)のマスタに追加

        '追加ここから 2015/07/16
        Public mstrInitFrom As String '初期値(開始)
        Public mstrInitTo As String '初期値(終了)
        '追加ここまで 2015/07/16
    End Structure

    ''' <summary>
    ''' Every handler type here takes one Integer argument, except ShownGo and Disp_New_Go, which
    ''' take none.
    ''' </summary>
    Public Delegate Sub Frmプリント範囲_GotEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_LostEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_TxtchgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_Rbn1ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_Rbn2ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_Rbn3ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_Chk1ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_Chk2chgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_ShownGoEventHandler()
    Public Delegate Sub Frmプリント範囲_Disp_New_GoEventHandler() '追加　2016/01/05
    Public Delegate Sub Frmプリント範囲_OutEventHandler(ByVal e As Integer)
    Public Delegate Sub Frmプリント範囲_TxtInEventHandler(ByVal e As Integer)

    ''' <summary>
    ''' Acts only when the store entry's mintFlag is 10 or 11, and any other flag leaves every store
    ''' control as it was. In that case the text box, the combo box and both name labels are hidden,
    ''' and then the From name label alone is moved, resized to 438 by 50 and shown again.
    ''' </summary>
    Private Sub Sub画面項目セット店舗_Sub()
        '**************************************************************
        '*  処理概要/Summary     :   画面項目セット(店舗)
        '*  パラメータ/Parameter :   なし
        '*  戻り値/Response      :   なし
        '*  備考/Remarks         :   なし 
        '**************************************************************
        With gudt項目Data(C_店舗)
            '店舗FROM*************************************************************************************

            If .mintFlag = 10 Or .mintFlag = 11 Then
                txt店舗From.Visible = False
                cbo店舗From.Visible = False
                lbl店舗NmFrom.Visible = False
                lbl店舗NmTo.Visible = False
                ' For an entry with mintPosX 120 and mintPosY 40, the label ends at Top 40 and
                ' Left 120 plus C_Left_A.
                lbl店舗NmFrom.Top = .mintPosY
                lbl店舗NmFrom.Left = .mintPosX + C_Left_A
                lbl店舗NmFrom.Width = 438
                lbl店舗NmFrom.Height = 50
                lbl店舗NmFrom.TextAlign = ContentAlignment.TopLeft
                lbl店舗NmFrom.Visible = True

            End If

            '店舗FROM*************************************************************************************
        End With
    End Sub

    ''' <summary>
    ''' Does the same relayout with the status controls but has no flag check, so it applies on
    ''' every call.
    ''' </summary>
    Private Sub Sub画面項目ステータス()
        With gudt項目Data(C_ステータス)
            txtステータスFrom.Visible = False
            cboステータスFrom.Visible = False
            lblステータスNmFrom.Visible = False
            lblステータスNmTo.Visible = False
            lblステータスNmFrom.Top = .mintPosY
            lblステータスNmFrom.Left = .mintPosX + C_Left_A
            lblステータスNmFrom.Width = 438
            lblステータスNmFrom.Height = 50
            lblステータスNmFrom.TextAlign = ContentAlignment.TopLeft
            lblステータスNmFrom.Visible = True

            ' Unlike the store routine, a free-text box is then shown as an editable tab stop.
            txtステータスFree.Visible = True
            txtステータスFree.ReadOnly = False
            txtステータスFree.TabStop = True
        End With
    End Sub

End Class
