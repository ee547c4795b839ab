' Stand-ins for the in-house look-up dialogs: the generic master look-up (FrmMaster_Get_Rs), the
' travel and arrangement look-ups (FrmRyokou_Get, FrmTehai_Get) and the status multi-select
' (Frmステータス選択). Each is a small form that lists rows from the database and returns the pick.
Imports System.Text.RegularExpressions
Imports clsCommDB
Imports Oracle.DataAccess.Client

Namespace FrmMaster_Get_Rs
    ''' <summary>
    ''' Lists code and name of master mintInMaster for company mintInKaisya, within the conditions
    ''' whose flags are on (column name, From, To). Enter or a double-click returns the row in
    ''' mblnOutFlag, mlngOutCD and mstrOutNM; Escape returns nothing. The masters: 1 store, 2 staff,
    ''' 3 travel, 4 arrangement, 5 guide, 6 tenjyo, 7 cuisine, 8 hotel, 9 bus, 13 other names of group
    ''' mintInMasterSub.
    ''' </summary>
    Public Class mfrmMASTER_GET_Rs
        Inherits Form

        Public mobjCmn As mclsCommDB
        Public mcnnMate As OracleConnection
        Public mintInMaster As Integer
        Public mintInMasterSub As Integer
        Public mintInKaisya As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String = ""
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String = ""
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""

        Private Shared ReadOnly mstrTable() As String = {"", "tenpo", "tanto", "ryokou", "tehai", "annai", "tenjyo", "ryouri", "hotel", "bus", "", "", "", "sname"}
        Private ReadOnly mdgvList As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Public Sub New()
            Me.New("マスター検索")
        End Sub

        ''' <summary>The look-up on one master, for the company that the settings name.</summary>
        Protected Sub New(ByVal objCommDB As mclsCommDB, ByVal intMaster As Integer, ByVal strTitle As String)
            Me.New(strTitle)
            mobjCmn = objCommDB
            mcnnMate = objCommDB.mcnnMate
            mintInMaster = intMaster
            mintInKaisya = CInt(objCommDB.Xml初期設定.Xml会社)
        End Sub

        Private Sub New(ByVal strTitle As String)
            Text = strTitle
            ClientSize = New Size(420, 360)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            Controls.Add(mdgvList)
            AddHandler mdgvList.CellDoubleClick, Sub(sender, e) If e.RowIndex >= 0 Then subPick()
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then Exit Sub
            mblnOutFlag = False
            mdgvList.DataSource = fncList()
            mdgvList.Focus()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    subPick()
                Case Keys.Escape
                    Close()
            End Select
        End Sub

        Private Sub subPick()
            If mdgvList.CurrentRow Is Nothing Then Exit Sub
            mlngOutCD = CLng(mdgvList.CurrentRow.Cells(0).Value)
            mstrOutNM = CStr(mdgvList.CurrentRow.Cells(1).Value)
            mblnOutFlag = True
            Close()
        End Sub

        ''' <summary>The rows to list: コード and 名称, in code order.</summary>
        Private Function fncList() As DataTable
            Dim dtbList As New DataTable
            dtbList.Columns.Add("コード", GetType(Long))
            dtbList.Columns.Add("名称", GetType(String))
            If mintInMaster < 1 OrElse mintInMaster >= mstrTable.Length OrElse mstrTable(mintInMaster) = "" Then Return dtbList
            Dim strCode As String = If(mintInMaster = 13, "sub", "cd")
            Dim strSQL As String = "SELECT " & strCode & " AS ""コード"", nm AS ""名称"" FROM " & mstrTable(mintInMaster) & " WHERE kaisya = @p0"
            Dim values As New List(Of Object) From {mintInKaisya}
            If mintInMaster = 13 Then
                strSQL &= " AND main = @p1"
                values.Add(mintInMasterSub)
            End If
            For Each cond In {Tuple.Create(mblnInCond1_Flag, mstrInCond1_Name, mlngInCond1_From, mlngInCond1_To),
                              Tuple.Create(mblnInCond2_Flag, mstrInCond2_Name, mlngInCond2_From, mlngInCond2_To)}
                If Not cond.Item1 Then Continue For
                If Not Regex.IsMatch(cond.Item2, "^[A-Za-z_][A-Za-z0-9_]*$") Then Return dtbList
                strSQL &= " AND " & cond.Item2.ToLowerInvariant() & " BETWEEN @p" & values.Count & " AND @p" & (values.Count + 1)
                values.Add(cond.Item3)
                values.Add(cond.Item4)
            Next
            mcnnMate.Fill(dtbList, strSQL & " ORDER BY " & strCode, values.ToArray())
            Return dtbList
        End Function
    End Class
End Namespace

Namespace FrmRyokou_Get
    ''' <summary>The travel look-up: the master look-up on master 3.</summary>
    Public Class mfrmRYOKOU_GET
        Inherits FrmMaster_Get_Rs.mfrmMASTER_GET_Rs

        Public Sub New(ByVal objCommDB As mclsCommDB)
            MyBase.New(objCommDB, 3, "旅行検索")
        End Sub
    End Class
End Namespace

Namespace FrmTehai_Get
    ''' <summary>The arrangement look-up: the master look-up on master 4.</summary>
    Public Class mfrmTEHAI_GET
        Inherits FrmMaster_Get_Rs.mfrmMASTER_GET_Rs

        Public Sub New(ByVal objCommDB As mclsCommDB)
            MyBase.New(objCommDB, 4, "手配検索")
        End Sub
    End Class
End Namespace

Namespace Frmステータス選択
    ''' <summary>One status of the list, ticked or not.</summary>
    Public Structure udtStatus
        Public blnSEL As Boolean
        Public intCd As Integer
        Public strNM As String
    End Structure

    ''' <summary>
    ''' The statuses (other names, group 505) with check boxes, those from mintStatus_S to
    ''' mintStatus_E ticked at first, captioned mstr名称. OK (or Enter) fills mudtStatus_SET,
    ''' mintStatus_Max and mblnOutFlag; cancel (or Escape) leaves mblnOutFlag False.
    ''' </summary>
    Public Class mFrmステータス選択
        Inherits Form

        Public gobjcommDB As mclsCommDB
        Public mcnnMate As OracleConnection
        Public mintステータス選択 As Integer
        Public mstr名称 As String = ""
        Public mintStatus_S As Integer
        Public mintStatus_E As Integer
        Public mblnOutFlag As Boolean
        Public mintStatus_Max As Integer
        Public mudtStatus_SET() As udtStatus = {}

        Private ReadOnly mclbList As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
        Private ReadOnly mbtnOK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom}
        Private ReadOnly mbtnCancel As New Button With {.Text = "キャンセル", .Dock = DockStyle.Bottom}
        Private mdtbStatus As New DataTable

        Public Sub New()
            ClientSize = New Size(300, 360)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            Controls.Add(mclbList)
            Controls.Add(mbtnOK)
            Controls.Add(mbtnCancel)
            AddHandler mbtnOK.Click, AddressOf subOK
            AddHandler mbtnCancel.Click, Sub() Close()
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then Exit Sub
            mblnOutFlag = False
            Text = mstr名称
            mdtbStatus = New DataTable
            mdtbStatus.Columns.Add("SUB", GetType(Integer))
            mdtbStatus.Columns.Add("NM", GetType(String))
            mcnnMate.Fill(mdtbStatus, "SELECT sub AS ""SUB"", nm AS ""NM"" FROM sname WHERE kaisya = @p0 AND main = 505 ORDER BY sub",
                          CInt(gobjcommDB.Xml初期設定.Xml会社))
            mclbList.Items.Clear()
            For Each row As DataRow In mdtbStatus.Rows
                Dim intCd As Integer = CInt(row("SUB"))
                mclbList.Items.Add(intCd & " " & CStr(row("NM")), intCd >= mintStatus_S AndAlso intCd <= mintStatus_E)
            Next
            mclbList.Focus()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    subOK(Me, EventArgs.Empty)
                Case Keys.Escape
                    Close()
            End Select
        End Sub

        Private Sub subOK(ByVal sender As Object, ByVal e As EventArgs)
            mintStatus_Max = mdtbStatus.Rows.Count
            ReDim mudtStatus_SET(mintStatus_Max - 1)
            For i As Integer = 0 To mintStatus_Max - 1
                mudtStatus_SET(i).blnSEL = mclbList.GetItemChecked(i)
                mudtStatus_SET(i).intCd = CInt(mdtbStatus.Rows(i)("SUB"))
                mudtStatus_SET(i).strNM = CStr(mdtbStatus.Rows(i)("NM"))
            Next
            mblnOutFlag = True
            Close()
        End Sub
    End Class
End Namespace
