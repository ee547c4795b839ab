Imports Frmプリント範囲予約
Imports Frmプリント範囲予約.mFrmプリント範囲

''' <summary>
''' A short report program: shows the print-range screen for a reservation list and prints the
''' chosen ranges and options to standard output on F5 or F12; F1 ends it.
''' </summary>
Module Program
    ''' <summary>
    ''' WithEvents is needed so that the Handles clause on frm_Out receives the form's events.
    ''' </summary>
    Private WithEvents frm As mFrmプリント範囲

    ''' <summary>
    ''' Each screen row is placed 60 pixels below the previous one, starting at 100: row 1 is at y
    ''' 100 and row 5 at y 340.
    ''' </summary>
    Private Function Item(ByVal name As String, ByVal row As Integer, ByVal from As Long, ByVal [to] As Long,
                          ByVal maxByte As Integer, Optional ByVal home As Integer = 0) As 項目
        Return New 項目 With {.mstrName = name, .mintFlag = 1, .mintPosX = 8, .mintPosY = 100 + 60 * (row - 1), .mintIndex = row,
                              .mintTabStop = 1, .mintHome = home, .mintToTxtFlag = 1, .mlngInitFrom = from, .mlngInitTo = [to],
                              .mintNnsMaxByte = maxByte, .mintCopyFlag = 1, .mstrMemo1 = name & "の範囲を入力してください"}
    End Function

    Sub Main()
        frm = New mFrmプリント範囲
        ' The array is indexed by item number, so slots 1 to 14 match the item constants. Slot 0
        ' carries only the report title. Slots that are never filled keep their default values.
        Dim data(14) As 項目
        data(0).mstrMemo1 = "予約一覧表"
        data(1) = Item("店舗", 1, 1, 3, 5, home:=1)
        data(2) = Item("年月", 2, 0, 999999, 6, home:=900)
        data(3) = Item("日付", 3, 0, 99999999, 8, home:=900)
        data(4) = Item("旅行", 4, 0, 99999, 5, home:=201)
        ' Item 9 is shown on the fifth screen row, so the rows it uses stay contiguous.
        data(9) = Item("ステータス", 5, 1, 9, 5, home:=13505)
        frm.gudt項目Data = data

        ' Only group 1 is filled; its two boxes are read back later as chk1_1 and chk1_2.
        frm.gudtチェックボックス項目Data = New チェックボックス項目(2) {}
        With frm.gudtチェックボックス項目Data(1)
            .mintFlag = 1 : .mstrGbxNm = "出力" : .mintLocationX = 640 : .mintLocationY = 100 : .mintSizeWidth = 300 : .mintSizeHeight = 62
            .mblnchkNm1Flag = True : .mintchkNm1_X = 8 : .mintchkNm1_Y = 26 : .mstrchkNm1 = "取消を含む"
            .mblnchkNm2Flag = True : .mintchkNm2_X = 150 : .mintchkNm2_Y = 26 : .mstrchkNm2 = "小計" : .mblnchkNm2_Chk = True
        End With
        ' Group 2 is read back as rbn2_6 in frm_Out.
        frm.gudtラジオボックス項目Data = New チェックボックス項目(3) {}
        With frm.gudtラジオボックス項目Data(2)
            .mintFlag = 1 : .mstrGbxNm = "日付指定" : .mintLocationX = 640 : .mintLocationY = 180 : .mintSizeWidth = 300 : .mintSizeHeight = 62
            .mblnchkNm1Flag = True : .mintchkNm1_X = 8 : .mintchkNm1_Y = 26 : .mstrchkNm1 = "通常指定" : .mblnchkNm1_Chk = True
            .mblnchkNm6Flag = True : .mintchkNm6_X = 150 : .mintchkNm6_Y = 26 : .mstrchkNm6 = "期間指定"
        End With
        frm.gudtCommandData = New Command項目(1) {}

        frm.CntHP.mcntHP_NAME(1) = "予約一覧表"
        frm.CntHP.mcntHP_NAME(4) = "101"
        frm.CntHP.mcntHP_NAME(6) = "1"
        frm.CntHP.mcntHP_NAME(8) = "1"
        ' F3 is enabled here but frm_Out takes no action for it.
        For Each key In {1, 3, 5, 12}
            frm.Fkey(key) = True
        Next
        ' The call blocks until the form closes, which happens on F1.
        Application.Run(frm)
    End Sub

    Private Sub frm_Out(ByVal e As Integer) Handles frm.Frmプリント範囲_Out
        Select Case e
            Case 1
                frm.Close()
            ' F5 and F12 print the same line and differ only in the leading label.
            Case 5, 12
                With frm
                    ' Any state other than rbn2_6 being checked reports 通常指定.
                    Console.WriteLine("{0}: 店舗 {1}-{2} 年月 {3}-{4} 日付 {5}-{6} 旅行 {7}-{8} ステータス {9}-{10} 取消を含む {11} 小計 {12} {13}",
                                      If(e = 5, "印刷", "実行"), .txt店舗From.Text, .txt店舗To.Text, .txt年月From.Text, .txt年月To.Text,
                                      .txt日付From.Text, .txt日付To.Text, .txt旅行From.Text, .txt旅行To.Text,
                                      .txtステータスFrom.Text, .txtステータスTo.Text, .chk1_1.Checked, .chk1_2.Checked,
                                      If(.rbn2_6.Checked, "期間指定", "通常指定"))
                End With
        End Select
    End Sub
End Module
