' Declares the shared state of the partial form class mFrmプリント範囲, holding fields and constants
' only, with no methods. It holds public settings and sort and print fields, private flags and
' work fields, and private constants for control positions, input item kinds, check, radio and
' header numbers, and function-key and radio-button numbers. The Public fields can be read and
' written by any code holding a reference to the form. Option Strict and Option Explicit make
' every conversion between these Integer, Long, String and Boolean fields explicit.
Option Strict On
Option Explicit On

Imports common
Imports Microsoft.VisualBasic.Compatibility

Imports cntFkeyPanel.cntFkeyPanel
Imports cntHaedPanel.cntHeadPanel
Imports NnsTextBox.NnsTextBox

Imports System.Data

Imports Oracle.DataAccess.Client
Imports System.Xml
Imports System.Text

Imports clsCommDB.mclsCommDB
Imports clsTENPO.mclsTENPO
Imports clsTANTO.mclsTANTO
Imports clsSYSTM.mclsSYSTM
Imports clsSNAME.mclsSNAME
Imports clsRyokou.mclsRyokou
Imports clsTehai.mclsTehai
Imports clsAnnai.mclsAnnai
Imports clsTenjyo.mclsTenjyo
Imports clsRyouri.mclsRyouri
Imports clsHotel.mclsHotel
Imports clsBUS.mclsBUS
Imports FrmMaster_Get_Rs.mfrmMASTER_GET_Rs
Imports cls共通.mFrmPassWord
Imports cls共通.mCls日付管理
Imports cls共通.mClsＪＡＮ管理
Imports Frmステータス選択.mFrmステータス選択

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

#Region "コントロール"
    ''' <summary>
    ''' Stays Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods bind to this label with Handles clauses, and assigning a different
    ''' label moves those bindings to it.
    ''' </summary>
    Friend WithEvents lblVer As System.Windows.Forms.Label
#End Region

#Region "変数定義 "

    '－－－ＤＢオープン

    Public gintIni会社 As Integer  'コントロールマスタＩＮＩ
    ''' <summary>
    ''' These Public fields are instance members, not Shared, so each form instance keeps its own
    ''' copy. Integers start at 0, strings at Nothing and Booleans at False until they are set.
    ''' </summary>
    Public gintIni店舗 As Integer  'コントロールマスタＩＮＩ
    Public gstrIni名称 As String  'コントロールマスタＩＮＩ
    Public gintIni端末 As Integer  'コントロールマスタＩＮＩ
    Public gstrIni端末名称 As String  'コントロールマスタＩＮＩ
    Public glngIni担当者 As Long    'コントロールマスタＩＮＩ
    Public gintInt複数起動 As Integer  'コントロールマスタＩＮＩ
    Public gstrIniオラクル As String  'コントロールマスタＩＮＩ
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer  'コントロールマスタＩＮＩ
    Public gstrIniCSV_WRITE_PATH As String  'コントロールマスタＩＮＩ
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String  'コントロールマスタＩＮＩ
    Public gstrIniPDF_PATH As String  'コントロールマスタＩＮＩ
    Public gstrIniLOG_PATH As String  'コントロールマスタＩＮＩ
    Public gstrIniLOG As String  'コントロールマスタＩＮＩ
    Public gintIni端末Level As Integer  'コントロールマスタＩＮＩ
    Public gintIni担当Level As Integer    'コントロールマスタＩＮＩ
    Public gintIniメンテMode As Integer 'コントロールマスタＩＮＩ
    Public gblnIni実行chk As Boolean 'コントロールマスタＩＮＩ
    Public gintIniSuperPassWord As Integer 'コントロールマスタＩＮＩ

    Public gintIniPrintNo As Integer 'コントロールマスタＩＮＩ
    Public gintIni検索 As Integer 'コントロールマスタＩＮＩ
    Public gintIni処理店舗 As Integer  'コントロールマスタＩＮＩ
    Public gstrIniプリンター As String  'コントロールマスタＩＮＩ
    Public gintIni週開始曜日 As Integer  'コントロールマスタＩＮＩ
    Public gintIniMATE As Integer  'コントロールマスタＩＮＩ
    Public gintIniSyohnCbo As Integer 'コントロールマスタＩＮＩ
    Public gintSyohnTenpoLock As Integer 'コントロールマスタＩＮＩ

    ''' <summary>
    ''' Each of these sort fields is a plain Integer that starts at 0.
    ''' </summary>
    Public gintDispSort_03 As Integer
    Public gintDispSort_07 As Integer
    Public gintDispSort_06 As Integer
    Public gintDispSort_05 As Integer
    Public gintDispSort_08 As Integer
    Public gintDispSort_09 As Integer
    Public gintDispSort_14 As Integer
    Public gintDispSort_22 As Integer
    Public gintDispSort_23 As Integer
    Public gintDispSort_1308 As Integer
    Public gintDispSort_1306 As Integer
    Public gintDispSort_1303 As Integer
    Public gintDispSort_10 As Integer
    Public gintDispSort_04 As Integer

    Public gstrAPL_PATH As String  'コントロールマスタＩＮＩ

    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer

    Public gint期首 As Integer
    Public gint締日 As Integer

    Public gintPrintType As Integer

    Public gHeaderTitle As String
    Public gintRbnFlag As Integer
    Public gstrPrinterNm As String
    ''' <summary>
    ''' Starts as IntPtr.Zero until a handle is stored.
    ''' </summary>
    Public gHandle As IntPtr

    '固定コントロール用
    Public mblnFromTo As Boolean

    'ＤＢオープンチェック用
    Private mblnDBOpen As Boolean

    Private mstrXml画面定義_File As String

    ''' <summary>
    ''' The derived positions are C_Left_A = 152, C_Left_B = 335, C_Left_C = 355, C_Left_D = 387 and
    ''' C_Left_E = 570. A and D each sit 183 to the left of B and E, and C and D are offsets from B.
    ''' </summary>
    Private Const C_Top_A As Integer = 28
    Private Const C_Left_A As Integer = (8 + 144)
    Private Const C_Left_B As Integer = (C_Left_A + 183)
    Private Const C_Left_C As Integer = (C_Left_B + 20)
    Private Const C_Left_D As Integer = (C_Left_B + 52)
    Private Const C_Left_E As Integer = (C_Left_D + 183)

    ''' <summary>
    ''' The input item kinds are numbered 1 through 14, and the F and T constants below are derived
    ''' from these numbers.
    ''' </summary>
    Private Const C_店舗 As Integer = 1
    Private Const C_年月 As Integer = 2
    Private Const C_日付 As Integer = 3
    Private Const C_旅行 As Integer = 4
    Private Const C_数字1 As Integer = 5
    Private Const C_文字1 As Integer = 6
    Private Const C_パターン As Integer = 7
    Private Const C_タイプ As Integer = 8
    Private Const C_ステータス As Integer = 9
    Private Const C_手配 As Integer = 10
    Private Const C_食事場所 As Integer = 11
    Private Const C_時間帯 As Integer = 12
    Private Const C_地区 As Integer = 13
    Private Const C_料理 As Integer = 14

    ''' <summary>
    ''' The From slot of kind n is n*2-1, which is always odd. For example, C_日付 = 3 gives C_日付F =
    ''' 5.
    ''' </summary>
    Private Const C_店舗F As Integer = (C_店舗 * 2 - 1)
    Private Const C_年月F As Integer = (C_年月 * 2 - 1)
    Private Const C_日付F As Integer = (C_日付 * 2 - 1)
    Private Const C_旅行F As Integer = (C_旅行 * 2 - 1)
    Private Const C_数字1F As Integer = (C_数字1 * 2 - 1)
    Private Const C_文字1F As Integer = (C_文字1 * 2 - 1)
    Private Const C_パターンF As Integer = (C_パターン * 2 - 1)
    Private Const C_タイプF As Integer = (C_タイプ * 2 - 1)
    Private Const C_ステータスF As Integer = (C_ステータス * 2 - 1)
    Private Const C_手配F As Integer = (C_手配 * 2 - 1)
    Private Const C_食事場所F As Integer = (C_食事場所 * 2 - 1)
    Private Const C_時間帯F As Integer = (C_時間帯 * 2 - 1)
    Private Const C_地区F As Integer = (C_地区 * 2 - 1)
    Private Const C_料理F As Integer = (C_料理 * 2 - 1)

    ''' <summary>
    ''' The To slot of kind n is n*2, so C_日付T = 6. Kinds 1 to 14 fill slots 1 to 28 in From/To
    ''' pairs with no overlap.
    ''' </summary>
    Private Const C_店舗T As Integer = (C_店舗 * 2)
    Private Const C_年月T As Integer = (C_年月 * 2)
    Private Const C_日付T As Integer = (C_日付 * 2)
    Private Const C_旅行T As Integer = (C_旅行 * 2)
    Private Const C_数字1T As Integer = (C_数字1 * 2)
    Private Const C_文字1T As Integer = (C_文字1 * 2)
    Private Const C_パターンT As Integer = (C_パターン * 2)
    Private Const C_タイプT As Integer = (C_タイプ * 2)
    Private Const C_ステータスT As Integer = (C_ステータス * 2)
    Private Const C_手配T As Integer = (C_手配 * 2)
    Private Const C_食事場所T As Integer = (C_食事場所 * 2)
    Private Const C_時間帯T As Integer = (C_時間帯 * 2)
    Private Const C_地区T As Integer = (C_地区 * 2)
    Private Const C_料理T As Integer = (C_料理 * 2)

    ''' <summary>
    ''' Numbering restarts at 1 in each group, so a value such as 2 has a different meaning for
    ''' check, radio and header constants.
    ''' </summary>
    Private Const C_チェック1 As Integer = 1
    Private Const C_チェック2 As Integer = 2
    Private Const C_ラジオ1 As Integer = 1
    Private Const C_ラジオ2 As Integer = 2
    Private Const C_ラジオ3 As Integer = 3
    Private Const C_ヘッダー1 As Integer = 1
    Private Const C_ヘッダー2 As Integer = 2
    Private Const C_ヘッダー3 As Integer = 3
    Private Const C_ヘッダー4 As Integer = 4

    ''' <summary>
    ''' C_基本 = 0 and C_バラ = 1 form a two-value choice.
    ''' </summary>
    Private Const C_基本 As Integer = 0
    Private Const C_バラ As Integer = 1

    ''' <summary>
    ''' The two X positions are 233 apart and the width is 136, so calendars of this size placed at
    ''' both positions do not overlap horizontally.
    ''' </summary>
    Private Const C_CalendarX_From As Integer = 535
    Private Const C_CalendarX_To As Integer = 768
    Private Const C_CalendarWidth As Integer = 136
    Private Const C_CalendarHeight As Integer = 145

    ''' <summary>
    ''' These X positions are 235 apart, more than C_ComboBoxWidth of 202, so combo boxes of that
    ''' width at both positions leave a gap of 33.
    ''' </summary>
    Private Const C_ComboBoxX_From As Integer = 333
    Private Const C_ComboBoxX_To As Integer = 568

    Private Const C_ComboBoxWidth As Integer = 202
    Private Const C_ComboBoxWidth_Org As Integer = 20
    Private Const C_ComboBoxHeight As Integer = 20

    ''' <summary>
    ''' Declared without bounds, so it is Nothing until it is sized or assigned.
    ''' </summary>
    Public gudtCommandData() As Command項目

    Public mblnChk_Cancel As Boolean    '商品のキャンセルＦ
    Public mblnERR_On As Boolean
    Private mblnFButton_On As Boolean

    Private mstrCd As String
    Private mstrNm As String

    ''' <summary>
    ''' It is a Private reference that stays Nothing until it is assigned.
    ''' </summary>
    Private mTxtBox As NnsTextBox.NnsTextBox
    Private mintTag As Integer

    Private mstrCommand As String


#End Region

#Region "会員管理のコントロール"
    ''' <summary>
    ''' Function-key numbers run from 1 to 17 with gaps. They stay below 31, the lowest radio-button
    ''' number, so the two ranges never collide.
    ''' </summary>
    Private Const C_F終了 As Integer = 1
    Private Const C_F中止 As Integer = 3
    Private Const C_F印刷 As Integer = 5
    Private Const C_F即印刷 As Integer = 6
    Private Const C_FＰＤＦ As Integer = 7
    Private Const C_FＣＳＶ As Integer = 8
    Private Const C_F実行 As Integer = 12
    Private Const C_F担当 As Integer = 13
    Private Const C_F設定 As Integer = 17

    ''' <summary>
    ''' Radio button k of group g is numbered (g+2)*10+k, so C_RBN2_5 = 45. Each group uses 8 of its
    ''' 10 numbers, which leaves 39-40 and 49-50 unused between groups.
    ''' </summary>
    Private Const C_RBN1_1 As Integer = 31
    Private Const C_RBN1_2 As Integer = 32
    Private Const C_RBN1_3 As Integer = 33
    Private Const C_RBN1_4 As Integer = 34
    Private Const C_RBN1_5 As Integer = 35
    Private Const C_RBN1_6 As Integer = 36
    Private Const C_RBN1_7 As Integer = 37
    Private Const C_RBN1_8 As Integer = 38

    Private Const C_RBN2_1 As Integer = 41
    Private Const C_RBN2_2 As Integer = 42
    Private Const C_RBN2_3 As Integer = 43
    Private Const C_RBN2_4 As Integer = 44
    Private Const C_RBN2_5 As Integer = 45
    Private Const C_RBN2_6 As Integer = 46
    Private Const C_RBN2_7 As Integer = 47
    Private Const C_RBN2_8 As Integer = 48

    Private Const C_RBN3_1 As Integer = 51
    Private Const C_RBN3_2 As Integer = 52
    Private Const C_RBN3_3 As Integer = 53
    Private Const C_RBN3_4 As Integer = 54
    Private Const C_RBN3_5 As Integer = 55
    Private Const C_RBN3_6 As Integer = 56
    Private Const C_RBN3_7 As Integer = 57
    Private Const C_RBN3_8 As Integer = 58


#End Region

End Class
