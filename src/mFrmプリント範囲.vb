' Holds the instance state of a Windows Forms partial class: an Oracle connection, one instance
' each of several shared data-access and helper classes, DataTables that start empty, fixed-size
' arrays of controls and flags, and an XmlSerializer paired with an XmlData object for a screen
' definition. Field initializers run in declaration order before the constructor calls
' InitializeComponent, so all of these objects exist before the designer-built controls are
' created. Dispose releases the designer's component container and then hands off to the base
' form.
Option Explicit On

Imports Microsoft.VisualBasic
Imports cls共通

Imports Oracle.DataAccess.Client

Imports clsCommDB.mclsCommDB
Imports clsTENPO.mclsTENPO
Imports clsTANTO.mclsTANTO
Imports clsSYSTM.mclsSYSTM
Imports clsSNAME.mclsSNAME
Imports clsTehai.mclsTehai

Imports System.Xml.Serialization


Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

#Region "   定義   "
    Public gstrVer As String = ProductVersion

    ''' <summary>
    ''' Created with no connection string and not opened; a connection string must be set before it
    ''' is opened.
    ''' </summary>
    Public mcnnMate As New OracleConnection


    '共通クラス呼出し
    Public gobjCommDB As New clsCommDB.mclsCommDB

    Public gobjTenpo As New clsTenpo.mclsTenpo
    Public gobjTanto As New clsTanto.mclsTanto
    Public gobjSystm As New clsSystm.mclsSystm
    Public gobjSName As New clsSName.mclsSName

    Public gobjRyokou As New clsRyokou.mclsRyokou
    Public gobjTehai As New clsTehai.mclsTehai
    Public gobjAnnai As New clsAnnai.mclsAnnai
    Public gobjTenjyo As New clsTenjyo.mclsTenjyo
    Public gobjRyouri As New clsRyouri.mclsRyouri
    Public gobjHotel As New clsHotel.mclsHotel
    Public gobjBus As New clsBus.mclsBus

    Public gFrmMs_Get As New FrmMaster_Get_Rs.mfrmMASTER_GET_Rs

    Public gobjPassWord As New cls共通.mFrmPassWord

    Public gobj日付管理 As New cls共通.mCls日付管理
    Public gobjJAN管理 As New cls共通.mClsＪＡＮ管理

    Public gFrmステータス選択 As New Frmステータス選択.mFrmステータス選択

    Private gint処理店舗 As Integer = 0
    Public gblnSNAME_Home_get As Boolean = False

    Public gcntFP As New cntFkeyPanel.cntFkeyPanel

    Public gdtbTenpo As New DataTable
    Public gdtbTanto As New DataTable
    Public gdtbKisetu As New DataTable
    Public gdtbSNAME As New DataTable

    Public gdtbRyokou As New DataTable
    Public gdtbTehai As New DataTable
    Public gdtbAnnai As New DataTable
    Public gdtbTenjyo As New DataTable
    Public gdtbRyouri As New DataTable
    Public gdtbHotel As New DataTable
    Public gdtbBus As New DataTable
    Public gdtbPATTERN As New DataTable
    Public gdtbTYPE As New DataTable
    Public gdtbSTATUS As New DataTable
    Public gdtbSyoAdd As New DataTable
    Public gdtbTzAdd As New DataTable
    Public gdtbKenAdd As New DataTable
    Public gdtbTender As New DataTable


    ''' <summary>
    ''' An upper bound of 60 gives 61 flags, indices 0 to 60, all False at first.
    ''' </summary>
    Public mbln有効(60) As Boolean 'カーソル移動制御

    Private mintMax_項目 As Integer = 12
    Public mstr画面定義_File As String = ""
    Private Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
    Public mXml画面定義 As New XmlData
    ''' <summary>
    ''' Built once for the XmlData type and paired with mXml画面定義, which starts as a new, empty
    ''' XmlData.
    ''' </summary>
    Private serializer As New XmlSerializer(GetType(XmlData))

    Public gudtチェックボックス項目Data() As チェックボックス項目 = New チェックボックス項目(2) {}
    Public gudtラジオボックス項目Data() As チェックボックス項目 = New チェックボックス項目(3) {}
    ''' <summary>
    ''' The bound is 12 / 2, and / yields 6.0, which converts to 6, so the array has seven elements.
    ''' This relies on mintMax_項目 being initialized above this line; if it were declared later, it
    ''' would still be 0 here.
    ''' </summary>
    Public gudt項目Data() As 項目 = New 項目(mintMax_項目 / 2) {}

#End Region
    Public g日付管理 As New cls共通.mCls日付管理
    Public gblnTENPO_NOChk As Boolean = False

    ''' <summary>
    ''' An upper bound of 110 gives 111 slots, and each slot is Nothing until assigned.
    ''' </summary>
    Public cntTextBox(110) As TextBox

    Public cntRbn1(8) As RadioButton
    Public cntRbn2(8) As RadioButton
    Public cntRbn3(8) As RadioButton
    Public cntChk1(8) As CheckBox
    Public cntChk2(8) As CheckBox
    Public Fkey(24) As Boolean
    Private mconCONTROL As New Control
    Private mdecRec_Cnt As Decimal = 0
    Private mdecRec_Cnt_M As Decimal = 0
    Private mdecRec_Cnt_T As Decimal = 0
    Private mintHomeFlag As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, and components stays Nothing when
        ' the designer added no components, which is why it is checked.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
