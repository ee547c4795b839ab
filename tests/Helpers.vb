' Test helpers: the one UI thread the forms run on, the test's own rows in the database stand-in,
' and a host that configures, shows and listens to the print-range form as a report program does.
Imports System.Threading
Imports Npgsql
Imports Frmプリント範囲予約.mFrmプリント範囲

''' <summary>The UI thread, with its message loop, that every test drives its forms on.</summary>
Public NotInheritable Class Ui
    Private Shared ReadOnly marshalControl As New Lazy(Of Control)(AddressOf Start)

    ''' <summary>Starts the UI thread; its control marshals the calls onto it.</summary>
    Private Shared Function Start() As Control
        Dim marshal As Control = Nothing
        Dim ready As New ManualResetEventSlim
        Dim uiThread As New Thread(Sub()
                                       marshal = New Control
                                       marshal.CreateControl()
                                       Dim handle = marshal.Handle
                                       ready.Set()
                                       Application.Run()
                                   End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        ready.Wait()
        Return marshal
    End Function

    Private Shared ReadOnly Property marshal As Control
        Get
            Return marshalControl.Value
        End Get
    End Property

    Public Shared Sub Run(ByVal action As Action)
        marshal.Invoke(action)
    End Sub

    Public Shared Function Run(Of T)(ByVal func As Func(Of T)) As T
        Return CType(marshal.Invoke(func), T)
    End Function

    ''' <summary>Queues the action, for one that opens a modal dialog.</summary>
    Public Shared Sub Post(ByVal action As Action)
        marshal.BeginInvoke(action)
    End Sub

    ''' <summary>
    ''' Presses keys (xdotool names: "7", "Tab", "Return", "F5", "shift+F1", ...) on the X server, so they
    ''' reach the active window as a user's would; then lets them be handled.
    ''' </summary>
    Public Shared Sub Keys(ByVal ParamArray names() As String)
        Xdotool("key --delay 30 " & String.Join(" ", names))
    End Sub

    ''' <summary>Types text on the X server, as Keys does.</summary>
    Public Shared Sub Type(ByVal text As String)
        Xdotool("type --delay 30 '" & text & "'")
    End Sub

    Private Shared Sub Xdotool(ByVal arguments As String, Optional ByVal settle As Boolean = True)
        If settle Then Ui.Settle()
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        If settle Then Ui.Settle()
    End Sub

    ''' <summary>Clicks the middle of the control with the mouse (twice for a double click), on the X server.</summary>
    Public Shared Sub Click(ByVal target As Control, Optional ByVal settle As Boolean = True, Optional ByVal times As Integer = 1)
        Click(Run(Function() target.PointToScreen(New Point(target.Width \ 2, target.Height \ 2))), settle, times)
    End Sub

    ''' <summary>Clicks the point on the screen.</summary>
    Public Shared Sub Click(ByVal p As Point, Optional ByVal settle As Boolean = True, Optional ByVal times As Integer = 1)
        Xdotool("mousemove " & p.X & " " & p.Y & " click --repeat " & times & " 1", settle)
    End Sub

    ''' <summary>Lets the UI thread handle what is queued.</summary>
    Public Shared Sub Settle()
        For i As Integer = 1 To 3
            Thread.Sleep(150)
            Run(Sub() Application.DoEvents())
        Next
    End Sub

    ''' <summary>Waits until the condition holds on the UI thread; fails after ten seconds.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal what As String = "condition")
        Dim limit As Date = Now.AddSeconds(10)
        Do Until Run(condition)
            If Now > limit Then Throw New TimeoutException("waited for " & what)
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The open form of the given type, once it is shown.</summary>
    Public Shared Function WaitForForm(Of T As Form)() As T
        Dim found As T = Nothing
        WaitFor(Function()
                    found = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                    Return found IsNot Nothing
                End Function, GetType(T).Name)
        Return found
    End Function
End Class

''' <summary>The test's own rows in the database stand-in.</summary>
Public NotInheritable Class Db
    Public Const Connection As String = "Host=127.0.0.1;Port=5432;Database=frm;Username=frm;Password=frm"

    Public Shared Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using cnn As New NpgsqlConnection(Connection)
            cnn.Open()
            Using cmd As New NpgsqlCommand(sql, cnn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Empties every table, then puts in company 1's system row and the order message.</summary>
    Public Shared Sub Reset(Optional ByVal closingDay As Integer = 0)
        Exec("TRUNCATE tenpo, tanto, sname, systm, ryokou, tehai, annai, tenjyo, ryouri, hotel, bus, msg")
        Exec("INSERT INTO systm VALUES (1, 4, @p0)", closingDay)
        Exec("INSERT INTO msg VALUES (16, 16, '開始が終了より後です')")
    End Sub
End Class

''' <summary>A report program's part: configures the form, shows it and records its events.</summary>
Public Class Host
    Public Form As Frmプリント範囲予約.mFrmプリント範囲
    Public Shown As Boolean
    Public ReadOnly Outs As New List(Of Integer)
    Public ReadOnly Events As New List(Of String)

    ''' <summary>Item k of the configuration (C_店舗 = 1 .. C_料理 = 14) as a range copying From to To.</summary>
    Public Shared Function Item(ByVal k As Integer, ByVal name As String, Optional ByVal home As Integer = 0,
                                Optional ByVal maxByte As Integer = 5, Optional ByVal from As Long = 0,
                                Optional ByVal [to] As Long = 99999) As Tuple(Of Integer, 項目)
        Return Tuple.Create(k, New 項目 With {.mstrName = name, .mintFlag = 1, .mintPosX = 8, .mintTabStop = 1, .mintHome = home,
                                             .mintToTxtFlag = 1, .mlngInitFrom = from, .mlngInitTo = [to], .mintNnsMaxByte = maxByte,
                                             .mintCopyFlag = 1, .mstrMemo1 = name & "のメモ", .mstrInitFrom = "", .mstrInitTo = ""})
    End Function

    ''' <summary>The 15 entries of gudt項目Data: the title, then the given items one row each.</summary>
    Public Shared Function Items(ByVal ParamArray list() As Tuple(Of Integer, 項目)) As 項目()
        Dim data(14) As 項目
        data(0).mstrMemo1 = "テスト帳票"
        For row As Integer = 0 To list.Length - 1
            Dim it As 項目 = list(row).Item2
            it.mintPosY = 100 + 56 * row
            it.mintIndex = row + 1
            data(list(row).Item1) = it
        Next
        Return data
    End Function

    ''' <summary>A check-box or radio group at (x, y) with the given buttons in a row, the first checked.</summary>
    Public Shared Function Group(ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal ParamArray buttons() As String) As チェックボックス項目
        Dim g As New チェックボックス項目 With {.mintFlag = 1, .mstrGbxNm = name, .mintLocationX = x, .mintLocationY = y,
                                               .mintSizeWidth = 16 + 130 * buttons.Length, .mintSizeHeight = 62}
        Dim boxed As ValueType = g
        For i As Integer = 1 To buttons.Length
            For Each field In {"mblnchkNm{0}Flag", "mintchkNm{0}_X", "mintchkNm{0}_Y", "mstrchkNm{0}", "mblnchkNm{0}_Chk"}
                Dim value As Object = Nothing
                Select Case field.Substring(0, 4)
                    Case "mbln" : value = field.EndsWith("Flag") OrElse i = 1
                    Case "mint" : value = If(field.EndsWith("_X"), 8 + 130 * (i - 1), 26)
                    Case "mstr" : value = buttons(i - 1)
                End Select
                GetType(チェックボックス項目).GetField(String.Format(field, i)).SetValue(boxed, value)
            Next
        Next
        Return CType(boxed, チェックボックス項目)
    End Function

    ''' <summary>
    ''' Opens the form with the given items, usable keys F1, F3, F5 and F12, and what
    ''' configure changes before Show; returns once the form says it is shown, or at once when
    ''' waitShown is False.
    ''' </summary>
    Public Shared Function Open(ByVal items() As 項目, Optional ByVal configure As Action(Of Frmプリント範囲予約.mFrmプリント範囲) = Nothing,
                                Optional ByVal waitShown As Boolean = True) As Host
        Dim h As New Host
        PlaceSettings()
        Dim show As Action = Sub()
                   Dim f As New Frmプリント範囲予約.mFrmプリント範囲
                   h.Form = f
                   f.gudt項目Data = items
                   f.gudtチェックボックス項目Data = New チェックボックス項目(2) {}
                   f.gudtラジオボックス項目Data = New チェックボックス項目(3) {}
                   f.gudtCommandData = New Command項目(1) {}
                   f.CntHP.mcntHP_NAME(4) = "100"
                   f.CntHP.mcntHP_NAME(6) = "1"
                   f.CntHP.mcntHP_NAME(8) = "1"
                   For Each n In {1, 3, 5, 12}
                       f.Fkey(n) = True
                   Next
                   If configure IsNot Nothing Then configure(f)
                   AddHandler f.Frmプリント範囲_ShownGo, Sub() h.Shown = True
                   AddHandler f.Frmプリント範囲_Out, Sub(e) h.Outs.Add(e)
                   AddHandler f.Frmプリント範囲_Got, Sub(e) h.Events.Add("Got" & e)
                   AddHandler f.Frmプリント範囲_Lost, Sub(e) h.Events.Add("Lost" & e)
                   AddHandler f.Frmプリント範囲_Txtchg, Sub(e) h.Events.Add("Txtchg" & e)
                   AddHandler f.Frmプリント範囲_Rbn1Chg, Sub(e) h.Events.Add("Rbn1Chg" & e)
                   AddHandler f.Frmプリント範囲_Rbn2Chg, Sub(e) h.Events.Add("Rbn2Chg" & e)
                   AddHandler f.Frmプリント範囲_Chk1Chg, Sub(e) h.Events.Add("Chk1Chg" & e)
                   f.Show()
               End Sub
        If Not waitShown Then
            Ui.Post(show)
            Return h
        End If
        Ui.Run(show)
        Ui.WaitFor(Function() h.Shown, "Frmプリント範囲_ShownGo")
        Ui.WaitFor(Function() System.Windows.Forms.Form.ActiveForm Is h.Form, "the form to be active")
        Ui.Settle()
        Return h
    End Function

    ''' <summary>
    ''' The form reads Setting.xml from the program's folder, and the program that runs the tests is
    ''' the test host, which does not live in the test output: the sample is copied next to it.
    ''' </summary>
    Public Shared Sub PlaceSettings()
        Dim source As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Setting.xml")
        Dim target As String = IO.Path.Combine(Application.StartupPath, "Setting.xml")
        If IO.Path.GetFullPath(source) <> IO.Path.GetFullPath(target) Then IO.File.Copy(source, target, True)
    End Sub

    ''' <summary>Closes the form as a host does on F1, with the pending field checks cancelled.</summary>
    Public Sub Close()
        Ui.Run(Sub()
                   Form.mblnChk_Cancel = True
                   Form.Close()
                   Form.Dispose()
               End Sub)
    End Sub
End Class
