' Runs a print-range form that connects to the shared database on load, reads its settings and
' lookup names, then forwards all of its control activity to a subscriber as public events. Load
' hands one connection and gobjCommDB to every lookup object and child form, and it fills the
' global settings from the XML initial configuration and the other-names table. Shown gathers the
' range text boxes, radio buttons and check boxes into indexed arrays and sets each control's Tag
' to its index, so every handler can report which control fired. Function keys arrive from CntFP
' and go out as Frmプリント範囲_Out carrying the key code. FormClosed undoes Load: it closes the
' connection only if this form opened it, then releases the shared objects.
Imports Frmプリント範囲予約.INIT
Imports clsTANTO.mclsTANTO
Imports clsTENPO.mclsTENPO
Imports clsSNAME.mclsSNAME
Imports clsSYSTM.mclsSYSTM
Imports clsRyokou.mclsRyokou
Imports clsTehai.mclsTehai
Imports clsAnnai.mclsAnnai
Imports clsTenjyo.mclsTenjyo
Imports clsRyouri.mclsRyouri
Imports clsHotel.mclsHotel
Imports clsBUS.mclsBUS
Imports Frmステータス選択.mFrmステータス選択
Imports cls共通処理
Imports Frmプリント範囲予約.mFrmプリント範囲.CONST_FUNCTION_KEY

Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

#Region "親フォーム定義             "
    Public WithEvents txt料理To As NnsTextBox.NnsTextBox
    Public WithEvents txt料理From As NnsTextBox.NnsTextBox
    Public WithEvents lbl料理 As System.Windows.Forms.Label
#End Region

#Region "子フォームとのやり取り            "
    ''' <summary>
    ''' Takes effect only if set before Load runs, because Load copies a nonzero gint処理店舗 over
    ''' gintIni処理店舗, while zero keeps the value taken from the XML.
    ''' </summary>
    Public WriteOnly Property intIn処理店舗() As Integer
        Set(ByVal Value As Integer)
            gint処理店舗 = Value
        End Set
    End Property
#End Region

#Region "子フォームとのやり取り            "
    ''' <summary>
    ''' The Integer argument of the control events is the Tag index of the sending control, and for
    ''' Frmプリント範囲_Out it is the function-key code; ShownGo has no argument.
    ''' </summary>
    Public Event Frmプリント範囲_ShownGo As Frmプリント範囲_ShownGoEventHandler
    Public Event Frmプリント範囲_Disp_New_Go As Frmプリント範囲_Disp_New_GoEventHandler
    Public Event Frmプリント範囲_Out As Frmプリント範囲_OutEventHandler
    Public Event Frmプリント範囲_TxtIn As Frmプリント範囲_TxtInEventHandler
    Public Event Frmプリント範囲_Txtchg As Frmプリント範囲_TxtchgEventHandler
    Public Event Frmプリント範囲_Lost As Frmプリント範囲_LostEventHandler
    Public Event Frmプリント範囲_Got As Frmプリント範囲_GotEventHandler
    Public Event Frmプリント範囲_Rbn1Chg As Frmプリント範囲_Rbn1ChgEventHandler
    Public Event Frmプリント範囲_Rbn2Chg As Frmプリント範囲_Rbn2ChgEventHandler
    Public Event Frmプリント範囲_Rbn3Chg As Frmプリント範囲_Rbn3ChgEventHandler
    Public Event Frmプリント範囲_Chk1Chg As Frmプリント範囲_Chk1ChgEventHandler
    Public Event Frmプリント範囲_Chk2chg As Frmプリント範囲_Chk2chgEventHandler
#End Region

#Region "イベントプロシージャ            "
    ''' <summary>
    ''' psb共通終了 runs while gobjCommDB still exists. The connection is closed only when mblnDBOpen
    ''' shows that Load opened it, so a connection that was already open at load is left open.
    ''' </summary>
    Private Sub mFrmプリント範囲_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        gobjCommDB.psb共通終了()
        If mblnDBOpen = True Then
            gobjCommDB.mcnnMate.Close()
        End If
        gobjCommDB = Nothing
        gobjTenpo = Nothing
        gobjTanto = Nothing
        gobjSystm = Nothing
        gobjSName = Nothing
        gobjRyokou = Nothing
        gobjTehai = Nothing
        gobjAnnai = Nothing
        gobjTenjyo = Nothing
        gobjRyouri = Nothing
        gobjHotel = Nothing
        gobjBus = Nothing
        gFrmステータス選択 = Nothing
    End Sub
    Private Sub mFrmプリント範囲_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gstrAPL_PATH = Application.StartupPath
        gobjCommDB.mstrPATH = gstrAPL_PATH

        ' On failure a message is shown and the form closes, and Exit Sub keeps the rest of Load
        ' from running against an object that never started.
        If gobjCommDB.pfc共通開始(True) = False Then
            MsgBox("プログラム開始できませんでした。強制終了いたします。")
            Me.Close()
            Exit Sub
        End If
        ' There are two cases. A closed mcnnMate makes gobjCommDB open its own connection, and
        ' mblnDBOpen True tells FormClosed to close it later. An already open mcnnMate is handed
        ' to gobjCommDB, and mblnDBOpen False keeps FormClosed from closing it.
        If mcnnMate.State = ConnectionState.Closed Then
            If gobjCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                Me.Close()
                Exit Sub
            End If
            mcnnMate = gobjCommDB.mcnnMate
            mblnDBOpen = True
        Else
            gobjCommDB.mcnnMate = mcnnMate
            mblnDBOpen = False
        End If
        ' This wiring must come before the first fncその他名_get and the subGet…NM calls, which query
        ' through these objects. gFrmMs_Get receives only the connection, not gobjCommDB.
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate
        gobjRyokou.mcnnMate = gobjCommDB.mcnnMate
        gobjTehai.mcnnMate = gobjCommDB.mcnnMate
        gobjAnnai.mcnnMate = gobjCommDB.mcnnMate
        gobjTenjyo.mcnnMate = gobjCommDB.mcnnMate
        gobjRyouri.mcnnMate = gobjCommDB.mcnnMate
        gobjHotel.mcnnMate = gobjCommDB.mcnnMate
        gobjBus.mcnnMate = gobjCommDB.mcnnMate
        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate
        gFrmステータス選択.mcnnMate = gobjCommDB.mcnnMate
        gobjTenpo.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjSystm.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB
        gobjRyokou.mobjcommDB = gobjCommDB
        gobjTehai.mobjcommDB = gobjCommDB
        gobjAnnai.mobjcommDB = gobjCommDB
        gobjTenjyo.mobjcommDB = gobjCommDB
        gobjRyouri.mobjcommDB = gobjCommDB
        gobjHotel.mobjcommDB = gobjCommDB
        gobjBus.mobjcommDB = gobjCommDB
        gFrmステータス選択.gobjcommDB = gobjCommDB

        ' The system date and time are read once here and kept as the start stamp for the session.
        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        ' CInt, CLng and CBool throw InvalidCastException when an XML value is empty or not
        ' numeric, so a malformed setting stops Load at that line.
        gintIni会社 = CInt(gobjCommDB.Xml初期設定.Xml会社)
        gintIni店舗 = CInt(gobjCommDB.Xml初期設定.Xml店舗)
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = CInt(gobjCommDB.Xml初期設定.Xml端末)
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = CLng(gobjCommDB.Xml初期設定.Xml担当者)
        gintInt複数起動 = CInt(gobjCommDB.Xml初期設定.Xml複数起動)

        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_READ_Last)
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last)
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = CInt(gobjCommDB.Xml初期設定.Xml端末Level)
        gintIni担当Level = CInt(gobjCommDB.Xml初期設定.Xml担当Level)
        gintIniメンテMode = CInt(gobjCommDB.Xml初期設定.XmlメンテMode)
        gblnIni実行chk = CBool(gobjCommDB.Xml初期設定.Xml実行チェック)
        gintIniSuperPassWord = CInt(gobjCommDB.Xml初期設定.XmlSuperPassWord)
        gintIniPrintNo = CInt(gobjCommDB.Xml初期設定.XmlPrintNo)
        gintIni検索 = CInt(gobjCommDB.Xml初期設定.Xml検索)
        ' The XML value is used only when gintIni処理店舗 is still zero, and the next block then lets
        ' intIn処理店舗 override it. With XML 3 and the property set to 5 the result is 5; with the
        ' property never set (0) it is 3.
        If gintIni処理店舗 = 0 Then
            gintIni処理店舗 = CInt(gobjCommDB.Xml初期設定.Xml処理店舗)
        End If
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIni週開始曜日 = CInt(gobjCommDB.Xml初期設定.Xml週開始曜日)
        gintIniMATE = CInt(gobjCommDB.Xml初期設定.XmlMATE)

        If gint処理店舗 <> 0 Then
            gintIni処理店舗 = gint処理店舗
        End If

        ' Each setting is zeroed before its lookup, so when fncその他名_get returns False the value
        ' stays 0. mdecVALUE1 is a Decimal, and assigning it to an Integer rounds it: 2.5 becomes
        ' 2 and 3.5 becomes 4.
        gintIniSyohnCbo = 0
        With gobjSName '初期表示コンボを読む
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 31
            If .fncその他名_get = True Then
                gintIniSyohnCbo = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        gintSyohnTenpoLock = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 40
            If .fncその他名_get = True Then
                gintSyohnTenpoLock = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        gintDispSort_03 = 0
        gintDispSort_07 = 0
        gintDispSort_06 = 0
        gintDispSort_05 = 0
        gintDispSort_08 = 0
        gintDispSort_09 = 0
        gintDispSort_14 = 0
        gintDispSort_22 = 0
        gintDispSort_23 = 0
        gintDispSort_1308 = 0
        gintDispSort_1306 = 0
        gintDispSort_1303 = 0
        gintDispSort_10 = 0
        gintDispSort_04 = 0
        ' The single row buffer mudtSNAME(0) is reused. Company and MAIN stay as set, only SUB
        ' steps from 101 to 114, and each result lands in its own gintDispSort variable.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 101
            If .fncその他名_get = True Then
                gintDispSort_03 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 102
            If .fncその他名_get = True Then
                gintDispSort_07 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 103
            If .fncその他名_get = True Then
                gintDispSort_06 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 104
            If .fncその他名_get = True Then
                gintDispSort_05 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 105
            If .fncその他名_get = True Then
                gintDispSort_08 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 106
            If .fncその他名_get = True Then
                gintDispSort_09 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 107
            If .fncその他名_get = True Then
                gintDispSort_14 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 108
            If .fncその他名_get = True Then
                gintDispSort_22 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 109
            If .fncその他名_get = True Then
                gintDispSort_23 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 110
            If .fncその他名_get = True Then
                gintDispSort_1308 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 111
            If .fncその他名_get = True Then
                gintDispSort_1306 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 112
            If .fncその他名_get = True Then
                gintDispSort_1303 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 113
            If .fncその他名_get = True Then
                gintDispSort_10 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 114
            If .fncその他名_get = True Then
                gintDispSort_04 = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        subGetTenpoNM()
        subGetTantoNM()
        subGetSnameNM()
        subGetRyokouNM()
        subGetTehaiNM()
        subGetAnnaiNM()
        subGetTenjyoNM()
        subGetRyouriNM()
        subGetHotelNM()
        subGetBusNM()

        ' The system row is cleared, keyed by company and read, and 期首 and 締日 are then taken from
        ' row 0.
        gobjSystm.subシステム_Clear_All()
        gobjSystm.mudtSYSTM(0).mintKAISYA = gintIni会社
        gobjSystm.fncシステム_get()
        gint期首 = gobjSystm.mudtSYSTM(0).mintHAJIME '期首月を取得
        gint締日 = gobjSystm.mudtSYSTM(0).mintSIME '締日を取得

        ' Combo data and the screen items are set only after every name lookup above has loaded.
        subコンボボックスデータ設定()
        sub画面項目セット処理()

    End Sub
    ''' <summary>
    ''' The arrays are filled here rather than in Load. The C_ constants give each text box its
    ''' slot, and the same number goes into Tag so the shared handlers can recover it.
    ''' </summary>
    Private Sub mFrmプリント範囲_Shown(sender As Object, e As EventArgs) Handles Me.Shown


        cntTextBox(C_店舗F) = txt店舗From
        cntTextBox(C_年月F) = txt年月From
        cntTextBox(C_日付F) = txt日付From
        cntTextBox(C_旅行F) = txt旅行From
        cntTextBox(C_数字1F) = txt数字1From
        cntTextBox(C_文字1F) = txt文字1From
        cntTextBox(C_店舗T) = txt店舗To
        cntTextBox(C_年月T) = txt年月To
        cntTextBox(C_日付T) = txt日付To
        cntTextBox(C_旅行T) = txt旅行To
        cntTextBox(C_数字1T) = txt数字1To
        cntTextBox(C_文字1T) = txt文字1To

        ' The loop covers indexes 1 to mintMax_項目, so every one of those slots must have been
        ' assigned above, or AddHandler fails on Nothing.
        For a As Integer = 1 To mintMax_項目
            AddHandler cntTextBox(a).LostFocus, AddressOf subTextBox_Lost
            AddHandler cntTextBox(a).Leave, AddressOf subTextBox_Leave
            AddHandler cntTextBox(a).GotFocus, AddressOf subTextBox_GotFocus
            cntTextBox(a).Tag = a
        Next
        cntRbn1(1) = rbn1_1
        cntRbn1(2) = rbn1_2
        cntRbn1(3) = rbn1_3
        cntRbn1(4) = rbn1_4
        cntRbn1(5) = rbn1_5
        cntRbn1(6) = rbn1_6
        cntRbn1(7) = rbn1_7
        cntRbn1(8) = rbn1_8
        cntRbn2(1) = rbn2_1
        cntRbn2(2) = rbn2_2
        cntRbn2(3) = rbn2_3
        cntRbn2(4) = rbn2_4
        cntRbn2(5) = rbn2_5
        cntRbn2(6) = rbn2_6
        cntRbn2(7) = rbn2_7
        cntRbn2(8) = rbn2_8
        cntRbn3(1) = rbn3_1
        cntRbn3(2) = rbn3_2
        cntRbn3(3) = rbn3_3
        cntRbn3(4) = rbn3_4
        cntRbn3(5) = rbn3_5
        cntRbn3(6) = rbn3_6
        cntRbn3(7) = rbn3_7
        cntRbn3(8) = rbn3_8
        cntChk1(1) = chk1_1
        cntChk1(2) = chk1_2
        cntChk1(3) = chk1_3
        cntChk1(4) = chk1_4
        cntChk1(5) = chk1_5
        cntChk1(6) = chk1_6
        cntChk1(7) = chk1_7
        cntChk1(8) = chk1_8
        cntChk2(1) = chk2_1
        cntChk2(2) = chk2_2
        cntChk2(3) = chk2_3
        cntChk2(4) = chk2_4
        cntChk2(5) = chk2_5
        cntChk2(6) = chk2_6
        cntChk2(7) = chk2_7
        cntChk2(8) = chk2_8
        ' Each group has eight members at indexes 1 to 8, and each member's Tag holds its index.
        For a As Integer = 1 To 8
            AddHandler cntRbn1(a).CheckedChanged, AddressOf subRbn1_Change
            AddHandler cntRbn2(a).CheckedChanged, AddressOf subRbn2_Change
            AddHandler cntRbn3(a).CheckedChanged, AddressOf subRbn3_Change
            AddHandler cntChk1(a).CheckedChanged, AddressOf subChk1_Change
            AddHandler cntChk2(a).CheckedChanged, AddressOf subChk2_Change
            cntRbn1(a).Tag = a
            cntRbn2(a).Tag = a
            cntRbn3(a).Tag = a
            cntChk1(a).Tag = a
            cntChk2(a).Tag = a
        Next
        '指定の値を書式設定にて設定する
        CntHP.mcntHP_NAME(4) = Format(CInt(CntHP.mcntHP_NAME(4)), "#0")
        CntHP.mcntHP_NAME(6) = Format(CInt(CntHP.mcntHP_NAME(6)), "#0")
        CntHP.mcntHP_NAME(8) = Format(CInt(CntHP.mcntHP_NAME(8)), "#0")
        CntHP.mcntHP_Disp()

        ' The screen is initialised and titled before ShownGo is raised, so the subscriber
        ' receives a fully wired form.
        sub画面初期化()

        Me.Text = " "
        lblVer.Text = "(範囲指定 " & gstrVer & ")"
        RaiseEvent Frmプリント範囲_ShownGo()
    End Sub
    ''' <summary>
    ''' Copies function-key entries 1 to 24 into CntFP, then calls cntsubFP_Disp with 1.
    ''' </summary>
    Public Sub subFkey_Function()
        ' Fkey must have at least 24 entries.
        For intI As Integer = 1 To 24
            CntFP.mcntFPintF_FUNC(intI) = Fkey(intI)
        Next intI
        CntFP.cntsubFP_Disp(1)
    End Sub
    ''' <summary>
    ''' When e is False, both flags are cleared and NnsExitCheckSh is turned on. When e is True, the
    ''' 終了, 中止 and 担当 keys turn NnsExitCheckSh off, and they set mblnChk_Cancel only while
    ''' mblnERR_On is set and mblnFButton_On is not.
    ''' </summary>
    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse
        If e = False Then
            mblnChk_Cancel = False
            mblnFButton_On = False
            NnsTextBox.NnsTextBox.NnsExitCheckSh = True
        Else
            If (intI = C_F終了) Or (intI = C_F中止) Or (intI = C_F担当) Then
                NnsTextBox.NnsTextBox.NnsExitCheckSh = False
                If (mblnERR_On = True) And (mblnFButton_On = False) Then
                    mblnChk_Cancel = True
                End If
            End If
        End If
    End Sub
    '===========================================================================================
    '       Ver.           : 
    '       機能           : マウスダウンイベントを拾う
    '       関数名         : cntFkey_Down
    '       返値           : 
    '       引数           : 
    '       備考           :
    '
    '===========================================================================================
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        ' Every key code leaves through Frmプリント範囲_Out. 終了 first sets mblnChk_Cancel, and 中止 first
        ' resets the screen, so the subscriber sees that state when the event arrives.
        Select Case e
            Case C_F終了
                mblnChk_Cancel = True
                RaiseEvent Frmプリント範囲_Out(e)
            Case C_F中止
                sub画面初期化()
                RaiseEvent Frmプリント範囲_Out(e)
            Case 2
                RaiseEvent Frmプリント範囲_Out(e)
            Case Else
                RaiseEvent Frmプリント範囲_Out(e)
        End Select
        e = 0
    End Sub
    ''' <summary>
    ''' Tag holds the array index set in Shown. subメモ設定 runs before Got is raised, so the memo for
    ''' that field is already showing when the subscriber reacts.
    ''' </summary>
    Public Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, TextBox).Tag
        subメモ設定(intI)
        RaiseEvent Frmプリント範囲_Got(intI)
    End Sub
    ''' <summary>
    ''' WinForms raises Leave before LostFocus, so Txtchg reaches the subscriber before Lost for the
    ''' same box. Both handlers clear the memo and store ActiveControl, the control taking focus, in
    ''' mconCONTROL.
    ''' </summary>
    Public Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, TextBox).Tag
        lblMemo1.Text = ""
        mconCONTROL = Me.ActiveControl
        RaiseEvent Frmプリント範囲_Txtchg(intI)
    End Sub

    Public Sub subTextBox_Lost(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, TextBox).Tag
        lblMemo1.Text = ""
        mconCONTROL = Me.ActiveControl
        RaiseEvent Frmプリント範囲_Lost(intI)
    End Sub
    ''' <summary>
    ''' CheckedChanged fires for both the button being cleared and the one being set, so a single
    ''' switch raises Rbn1Chg twice with two indexes. A subscriber has to read Checked to tell which
    ''' call is which; the same holds for Rbn2 and Rbn3.
    ''' </summary>
    Public Sub subRbn1_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, RadioButton).Tag
        RaiseEvent Frmプリント範囲_Rbn1Chg(intI)
    End Sub
    Public Sub subRbn2_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, RadioButton).Tag
        RaiseEvent Frmプリント範囲_Rbn2Chg(intI)
    End Sub
    Public Sub subRbn3_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, RadioButton).Tag
        RaiseEvent Frmプリント範囲_Rbn3Chg(intI)
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on every toggle in either direction, so Chk1Chg and Chk2chg report a
    ''' change, not the new state.
    ''' </summary>
    Public Sub subChk1_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, CheckBox).Tag
        RaiseEvent Frmプリント範囲_Chk1Chg(intI)
    End Sub
    Public Sub subChk2_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intI As Integer = CType(sender, CheckBox).Tag
        RaiseEvent Frmプリント範囲_Chk2chg(intI)
    End Sub


#End Region
End Class
