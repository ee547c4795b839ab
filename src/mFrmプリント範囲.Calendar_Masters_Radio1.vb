' Partial form code that opens a calendar dialog for one of four range boxes, fills lookup
' DataTables, and handles a group of radio buttons. subCalender_Syori seeds the dialog from the
' box chosen by mintTag and passes a picked date to mclMCalender_Get, which reads the same
' mintTag. So mintTag must not change while the dialog is open. Each lookup routine first adds key
' and name columns to a shared DataTable and then asks a shared object, tagged with gintIni会社, to
' fill it. subGetSnameNM fills gdtbSNAME and then splits it into six smaller tables. Each radio
' handler colours the buttons, reports its code through CntFP_cntFkey_Down, and moves focus around
' txt店舗From.
Partial Public Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a fresh calendar dialog for each call and shows it modally. The dialog is configured
    ''' from the box selected by mintTag, and its result is handed to mclMCalender_Get on the same
    ''' form.
    ''' </summary>
    Private Sub subCalender_Syori()
        Dim objMCal As New mFrmMCalender

        With objMCal
            ' Maps the setting 1 to Sunday through 7 to Saturday. Any other value matches no case
            ' and leaves the control's own first day in place.
            Select Case gintIni週開始曜日
                Case 1 : .mclMCalender1.FirstDayOfWeek = Day.Sunday
                Case 2 : .mclMCalender1.FirstDayOfWeek = Day.Monday
                Case 3 : .mclMCalender1.FirstDayOfWeek = Day.Tuesday
                Case 4 : .mclMCalender1.FirstDayOfWeek = Day.Wednesday
                Case 5 : .mclMCalender1.FirstDayOfWeek = Day.Thursday
                Case 6 : .mclMCalender1.FirstDayOfWeek = Day.Friday
                Case 7 : .mclMCalender1.FirstDayOfWeek = Day.Saturday
            End Select
            ' mintTag picks the seed box, the dialog position and the title. A tag outside the
            ' four constants leaves the selection and the title unchanged but still opens the
            ' dialog.
            Select Case mintTag
                Case C_年月F
                    ' From boxes sit at C_Left_B plus 2. To boxes use C_Left_E plus 10 and a
                    ' larger top offset of 5, so each dialog is placed near its own half of the
                    ' range.
                    .Top = gudt項目Data(C_年月).mintPosY + C_Top_A + 2
                    .Left = gudt項目Data(C_年月).mintPosX + C_Left_B + 2
                    ' The month field holds yyyy/MM. Stripping the slash and appending day 01
                    ' builds a yyyyMMdd number: 2023/04 gives 202304 * 100 + 1 = 20230401, and the
                    ' mask turns that into 2023/04/01. CInt runs only when the field holds a number
                    ' once the slash is gone, so an empty or partly typed field takes the fallback.
                    ' IsDate then rejects impossible values such as month 13.
                    If IsNumeric(Replace(txt年月From.Text, "/", "")) AndAlso IsDate(Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd = Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")
                    Else
                        ' gintSTART_Date is treated as a yyyyMMdd integer, so the same mask gives
                        ' a slashed date. Every box falls back to this value when its text is not
                        ' a valid date.
                        .mclMCalender1.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月の選択"
                Case C_年月T
                    .Top = gudt項目Data(C_年月).mintPosY + C_Top_A + 5
                    .Left = gudt項目Data(C_年月).mintPosX + C_Left_E + 10
                    ' Same seeding as the From month box, read from txt年月To, with day 01 appended
                    ' to the yyyyMM number.
                    If IsNumeric(Replace(txt年月To.Text, "/", "")) AndAlso IsDate(Format(CInt(Replace(txt年月To.Text, "/", "")) * 100 + 1, "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd = Format(CInt(Replace(txt年月To.Text, "/", "")) * 100 + 1, "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月の選択"
                Case C_日付F
                    .Top = gudt項目Data(C_日付).mintPosY + C_Top_A + 2
                    .Left = gudt項目Data(C_日付).mintPosX + C_Left_B + 2
                    ' Date fields already hold yyyy/MM/dd, so no day is appended: 2023/04/15
                    ' becomes 20230415 and then 2023/04/15 again. The same number check comes
                    ' before CInt and IsDate.
                    If IsNumeric(Replace(txt日付From.Text, "/", "")) AndAlso IsDate(Format(CInt(Replace(txt日付From.Text, "/", "")), "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd = Format(CInt(Replace(txt日付From.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月日の選択"
                Case C_日付T
                    .Top = gudt項目Data(C_日付).mintPosY + C_Top_A + 5
                    .Left = gudt項目Data(C_日付).mintPosX + C_Left_E + 10
                    ' Same whole-date check as the From date box, applied to txt日付To.
                    If IsNumeric(Replace(txt日付To.Text, "/", "")) AndAlso IsDate(Format(CInt(Replace(txt日付To.Text, "/", "")), "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd = Format(CInt(Replace(txt日付To.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月日の選択"
            End Select
            .StartPosition = FormStartPosition.CenterScreen
            ' ShowDialog blocks until the dialog closes, so mblnOutFlag and mdtmOutDate are read
            ' only after the user has finished.
            .ShowDialog()
            ' A True flag means a date was chosen, and that date is forwarded unchanged. Otherwise
            ' the branch below only restores focus, and no box text changes.
            If objMCal.mblnOutFlag = True Then

                Call mclMCalender_Get(objMCal.mdtmOutDate)
            Else
                ' Selecting forward from the box and then backward from the newly active control
                ' lands back on the box itself when it is a tab stop. Focus therefore returns to
                ' the field that opened the calendar.
                Select Case mintTag
                    Case C_年月F
                        Me.SelectNextControl(txt年月From, True, True, True, True)
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    Case C_年月T
                        Me.SelectNextControl(txt年月To, True, True, True, True)
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    Case C_日付F
                        Me.SelectNextControl(txt日付From, True, True, True, True)
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    Case C_日付T
                        ' Only the To date box is focused explicitly before the forward and back
                        ' moves. The other three rely on the two moves alone.
                        txt日付To.Focus()
                        Me.SelectNextControl(txt日付To, True, True, True, True)
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                End Select
            End If
        End With

        ' Disposal comes after the flag and the date have been read, so the results are taken from
        ' a live form.
        objMCal.Dispose()
        objMCal = Nothing
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Writes the chosen date into the box named by mintTag, copies it to the partner box where a
    ''' flag asks for that, and moves focus past the box. The caller must not have changed mintTag
    ''' since it opened the dialog.
    ''' </summary>
    Private Sub mclMCalender_Get(ByVal dtmOutdate As Date)
        Dim lngYear_Month As Integer
        Select Case mintTag
            Case C_年月F
                ' Format returns text such as "202304" for 15 April 2023, which converts to the
                ' integer 202304. The numeric mask below then produces "2023/04", and the day is
                ' dropped.
                lngYear_Month = Format(dtmOutdate, "yyyyMM")
                txt年月From.Text = Format(lngYear_Month, "0000/00")
                ' Runs only after the box holds the new month, so it works from the picked value.
                Call subSYyyyMm_To_SDate()
                ' A flag of 0 mirrors the From month into the To box and runs the To conversion as
                ' well. One pick therefore gives a one-month range, for example 2023/04 to
                ' 2023/04.
                If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                    txt年月To.Text = txt年月From.Text
                    Call subEYyyyMm_To_EDate()
                End If
                txt年月From.Focus()
                ' Focusing the box and then selecting forward leaves focus on the next control, so
                ' the user moves on after a pick.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Case C_年月T
                lngYear_Month = Format(dtmOutdate, "yyyyMM")
                txt年月To.Text = Format(lngYear_Month, "0000/00")
                Call subEYyyyMm_To_EDate()
                txt年月To.Focus()
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Case C_日付F
                txt日付From.Text = Format(dtmOutdate, "yyyy/MM/dd")
                ' Here the copy is made when the flag equals 1, while the month copy above is made
                ' when its flag equals 0. Only the text is copied, and no conversion routine is
                ' called.
                If gudt項目Data(C_日付).mintCopyFlag = 1 Then
                    txt日付To.Text = txt日付From.Text
                End If
                txt日付From.Focus()
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Case C_日付T
                txt日付To.Text = Format(dtmOutdate, "yyyy/MM/dd")
                txt日付To.Focus()
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End Select

    End Sub

    ''' <summary>
    ''' Adds columns to gdtbTenpo before filling it, with CD as an Integer primary key and NM.
    ''' Columns.Add throws when a name already exists, so each table can be set up only once.
    ''' </summary>
    Private Sub subGetTenpoNM()
        Dim keys(0) As DataColumn

        keys(0) = gdtbTenpo.Columns.Add("CD", GetType(Integer))
        gdtbTenpo.PrimaryKey = keys
        gdtbTenpo.Columns.Add("NM", GetType(String))

        With gobjTenpo
            ' The company number is stored on the object before the fill call, which receives the
            ' table prepared above.
            .mintKAISYA = gintIni会社
            Call .fncSQL_DataTable_Index_Get(gdtbTenpo)
        End With

    End Sub

    Private Sub subGetTantoNM()
        Dim keys(0) As DataColumn
        ' The CD key here is Int64, while gdtbTenpo uses Integer. Values put into CD must fit the
        ' column type, or the DataTable rejects them.
        keys(0) = gdtbTanto.Columns.Add("CD", GetType(Int64))
        gdtbTanto.PrimaryKey = keys
        gdtbTanto.Columns.Add("NM", GetType(String))

        With gobjTanto
            .mintKAISYA = gintIni会社
            Call .fncSQL_DataTable_Index_Get(gdtbTanto)
        End With
    End Sub

    ''' <summary>
    ''' gdtbSNAME is keyed on the pair MAIN and SUB, so the same SUB may appear under different MAIN
    ''' groups. It also carries NM2 and the Long columns VALUE1 and VALUE2.
    ''' </summary>
    Private Sub subGetSnameNM()
        Dim keys(1) As DataColumn

        keys(0) = gdtbSNAME.Columns.Add("MAIN", GetType(Integer))
        keys(1) = gdtbSNAME.Columns.Add("SUB", GetType(Integer))
        gdtbSNAME.PrimaryKey = keys
        gdtbSNAME.Columns.Add("NM", GetType(String))
        gdtbSNAME.Columns.Add("NM2", GetType(String))
        gdtbSNAME.Columns.Add("VALUE1", GetType(Long))
        gdtbSNAME.Columns.Add("VALUE2", GetType(Long))

        With gobjSName
            .mintKaisya = gintIni会社
            Call .fncSQL_DataTable_Index_Get(gdtbSNAME)
        End With
        ' The splits must run after the fill, because each one reads gdtbSNAME row by row. Each
        ' split copies one MAIN group into a table keyed by SUB alone.
        Call subPatternNM_Get()
        Call subTypeNM_Get()
        Call subStatusNM_Get() 'Add 2011/09/26
        Call subSyoAddNM_Get() 'Add 2011/09/26
        Call subTzAddNM_Get()
        Call subKenAddNM_Get()

    End Sub

    ''' <summary>
    ''' Copies rows whose MAIN is 502 into gdtbPATTERN, keeping SUB and NM only. For example, rows
    ''' 502/0, 502/3 and 501/3 give a single row with SUB 3.
    ''' </summary>
    Private Sub subPatternNM_Get()
        Dim row As DataRow
        Dim i As Integer
        Dim keys(0) As DataColumn

        keys(0) = gdtbPATTERN.Columns.Add("SUB", GetType(Integer))
        gdtbPATTERN.PrimaryKey = keys
        gdtbPATTERN.Columns.Add("NM", GetType(String))


        ' An empty gdtbSNAME skips the loop and leaves the table with columns but no rows.
        For i = 0 To gdtbSNAME.Rows.Count - 1
            Dim objRow As DataRow
            objRow = gdtbSNAME.Rows(i)
            ' MAIN and SUB belong to the primary key, so they cannot hold DBNull, and CInt always
            ' has a value to convert.
            If CInt(objRow("MAIN")) = 502 Then
                ' SUB 0 rows are skipped for every group.
                If CInt(objRow("SUB")) <> 0 Then
                    ' Within one MAIN group, SUB values are unique because of the composite key.
                    ' Adding them to a SUB-keyed table therefore raises no duplicate-key error
                    ' while the target starts empty.
                    row = gdtbPATTERN.NewRow
                    row("SUB") = CInt(objRow("SUB"))
                    row("NM") = CStr(objRow("NM"))
                    gdtbPATTERN.Rows.Add(row)
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Same split as subPatternNM_Get for MAIN 501, giving gdtbTYPE.
    ''' </summary>
    Private Sub subTypeNM_Get()
        Dim rowtype As DataRow
        Dim i As Integer
        Dim keyst(0) As DataColumn

        keyst(0) = gdtbTYPE.Columns.Add("SUB", GetType(Integer))
        gdtbTYPE.PrimaryKey = keyst
        gdtbTYPE.Columns.Add("NM", GetType(String))


        For i = 0 To gdtbSNAME.Rows.Count - 1
            Dim objRowtype As DataRow
            objRowtype = gdtbSNAME.Rows(i)
            If CInt(objRowtype("MAIN")) = 501 Then
                If CInt(objRowtype("SUB")) <> 0 Then
                    rowtype = gdtbTYPE.NewRow
                    rowtype("SUB") = CInt(objRowtype("SUB"))
                    rowtype("NM") = CStr(objRowtype("NM"))
                    gdtbTYPE.Rows.Add(rowtype)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same split for MAIN 505, giving gdtbSTATUS.
    ''' </summary>
    Private Sub subStatusNM_Get() 'Add 2011/09/26
        Dim rowtype As DataRow
        Dim i As Integer
        Dim keyst(0) As DataColumn

        keyst(0) = gdtbSTATUS.Columns.Add("SUB", GetType(Integer))
        gdtbSTATUS.PrimaryKey = keyst
        gdtbSTATUS.Columns.Add("NM", GetType(String))

        For i = 0 To gdtbSNAME.Rows.Count - 1
            Dim objRowtype As DataRow
            objRowtype = gdtbSNAME.Rows(i)
            If CInt(objRowtype("MAIN")) = 505 Then
                If CInt(objRowtype("SUB")) <> 0 Then
                    rowtype = gdtbSTATUS.NewRow
                    rowtype("SUB") = CInt(objRowtype("SUB"))
                    rowtype("NM") = CStr(objRowtype("NM"))
                    gdtbSTATUS.Rows.Add(rowtype)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Same split for MAIN 504, giving gdtbSyoAdd.
    ''' </summary>
    Private Sub subSyoAddNM_Get() 'Add 2011/09/26
        Dim rowtype As DataRow
        Dim i As Integer
        Dim keyst(0) As DataColumn

        keyst(0) = gdtbSyoAdd.Columns.Add("SUB", GetType(Integer))
        gdtbSyoAdd.PrimaryKey = keyst
        gdtbSyoAdd.Columns.Add("NM", GetType(String))

        For i = 0 To gdtbSNAME.Rows.Count - 1
            Dim objRowtype As DataRow
            objRowtype = gdtbSNAME.Rows(i)
            If CInt(objRowtype("MAIN")) = 504 Then
                If CInt(objRowtype("SUB")) <> 0 Then
                    rowtype = gdtbSyoAdd.NewRow
                    rowtype("SUB") = CInt(objRowtype("SUB"))
                    rowtype("NM") = CStr(objRowtype("NM"))
                    gdtbSyoAdd.Rows.Add(rowtype)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same split for MAIN 5, giving gdtbTzAdd.
    ''' </summary>
    Private Sub subTzAddNM_Get()
        Dim rowtype As DataRow
        Dim i As Integer
        Dim keyst(0) As DataColumn

        keyst(0) = gdtbTzAdd.Columns.Add("SUB", GetType(Integer))
        gdtbTzAdd.PrimaryKey = keyst
        gdtbTzAdd.Columns.Add("NM", GetType(String))


        For i = 0 To gdtbSNAME.Rows.Count - 1
            Dim objRowtype As DataRow
            objRowtype = gdtbSNAME.Rows(i)
            If CInt(objRowtype("MAIN")) = 5 Then
                If CInt(objRowtype("SUB")) <> 0 Then
                    rowtype = gdtbTzAdd.NewRow
                    rowtype("SUB") = CInt(objRowtype("SUB"))
                    rowtype("NM") = CStr(objRowtype("NM"))
                    gdtbTzAdd.Rows.Add(rowtype)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same split for MAIN 503, giving gdtbKenAdd.
    ''' </summary>
    Private Sub subKenAddNM_Get()
        Dim rowtype As DataRow
        Dim i As Integer
        Dim keyst(0) As DataColumn

        keyst(0) = gdtbKenAdd.Columns.Add("SUB", GetType(Integer))
        gdtbKenAdd.PrimaryKey = keyst
        gdtbKenAdd.Columns.Add("NM", GetType(String))


        For i = 0 To gdtbSNAME.Rows.Count - 1
            Dim objRowtype As DataRow
            objRowtype = gdtbSNAME.Rows(i)
            If CInt(objRowtype("MAIN")) = 503 Then
                If CInt(objRowtype("SUB")) <> 0 Then
                    rowtype = gdtbKenAdd.NewRow
                    rowtype("SUB") = CInt(objRowtype("SUB"))
                    rowtype("NM") = CStr(objRowtype("NM"))
                    gdtbKenAdd.Rows.Add(rowtype)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Defines CD as an Int64 key plus NM, SITEN and TEL, then fills the table. These objects take
    ''' the company through gintKAISYA and fill through FncRaed_DataTable1, unlike the mintKAISYA
    ''' and fncSQL_DataTable_Index_Get pair used above.
    ''' </summary>
    Private Sub subGetRyokouNM()
        Dim keys(0) As DataColumn
        keys(0) = gdtbRyokou.Columns.Add("CD", GetType(Int64))
        gdtbRyokou.PrimaryKey = keys
        gdtbRyokou.Columns.Add("NM", GetType(String))
        gdtbRyokou.Columns.Add("SITEN", GetType(String))
        gdtbRyokou.Columns.Add("TEL", GetType(String))


        With gobjRyokou
            .gintKAISYA = gintIni会社
            Call .FncRaed_DataTable1(gdtbRyokou)
        End With


    End Sub

    ''' <summary>
    ''' Same four-column layout and fill as gdtbRyokou, with an Int64 key, for gdtbTehai.
    ''' </summary>
    Private Sub subGetTehaiNM()
        Dim keys(0) As DataColumn
        keys(0) = gdtbTehai.Columns.Add("CD", GetType(Int64))
        gdtbTehai.PrimaryKey = keys
        gdtbTehai.Columns.Add("NM", GetType(String))
        gdtbTehai.Columns.Add("SITEN", GetType(String))
        gdtbTehai.Columns.Add("TEL", GetType(String))

        With gobjTehai
            .gintKAISYA = gintIni会社
            Call .FncRaed_DataTable1(gdtbTehai)
        End With
    End Sub

    ''' <summary>
    ''' Same layout as gdtbRyokou, but the CD key is Integer rather than Int64.
    ''' </summary>
    Private Sub subGetAnnaiNM()
        Dim keys(0) As DataColumn
        keys(0) = gdtbAnnai.Columns.Add("CD", GetType(Integer))
        gdtbAnnai.PrimaryKey = keys
        gdtbAnnai.Columns.Add("NM", GetType(String))
        gdtbAnnai.Columns.Add("SITEN", GetType(String))
        gdtbAnnai.Columns.Add("TEL", GetType(String))

        With gobjAnnai
            .gintKAISYA = gintIni会社
            Call .FncRaed_DataTable1(gdtbAnnai)
        End With

    End Sub

    ''' <summary>
    ''' Two columns only, CD as Int64 and NM, filled through FncRaed_DataTable1.
    ''' </summary>
    Private Sub subGetTenjyoNM()
        Dim keys(0) As DataColumn
        keys(0) = gdtbTenjyo.Columns.Add("CD", GetType(Int64))
        gdtbTenjyo.PrimaryKey = keys
        gdtbTenjyo.Columns.Add("NM", GetType(String))

        With gobjTenjyo
            .gintKAISYA = gintIni会社
            Call .FncRaed_DataTable1(gdtbTenjyo)
        End With

    End Sub

    ''' <summary>
    ''' CD as Integer and NM, filled through FncRaed_DataTable1.
    ''' </summary>
    Private Sub subGetRyouriNM()
        Dim keys(0) As DataColumn
        keys(0) = gdtbRyouri.Columns.Add("CD", GetType(Integer))
        gdtbRyouri.PrimaryKey = keys
        gdtbRyouri.Columns.Add("NM", GetType(String))

        With gobjRyouri
            .gintKAISYA = gintIni会社
            Call .FncRaed_DataTable1(gdtbRyouri)
        End With

    End Sub

    ''' <summary>
    ''' CD as Integer and NM, filled through FncRaed_DataTable1.
    ''' </summary>
    Private Sub subGetHotelNM()
        Dim keys(0) As DataColumn
        keys(0) = gdtbHotel.Columns.Add("CD", GetType(Integer))
        gdtbHotel.PrimaryKey = keys
        gdtbHotel.Columns.Add("NM", GetType(String))

        With gobjHotel
            .gintKAISYA = gintIni会社
            Call .FncRaed_DataTable1(gdtbHotel)
        End With

    End Sub

    ''' <summary>
    ''' CD as Integer and NM, filled through FncRaed_DataTable1.
    ''' </summary>
    Private Sub subGetBusNM()
        Dim keys(0) As DataColumn
        keys(0) = gdtbBus.Columns.Add("CD", GetType(Integer))
        gdtbBus.PrimaryKey = keys
        gdtbBus.Columns.Add("NM", GetType(String))
        With gobjBus
            .gintKAISYA = gintIni会社
            Call .FncRaed_DataTable1(gdtbBus)
        End With

    End Sub


    ''' <summary>
    ''' Resets all eight buttons to black and then marks this one red.
    ''' </summary>
    Private Sub rbn1_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_1.CheckedChanged
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black
        rbn1_1.ForeColor = Color.Red

        ' CheckedChanged also fires on the button losing its check, so the code is passed on only
        ' when this button is now checked.
        If rbn1_1.Checked = True Then Call CntFP_cntFkey_Down(C_RBN1_1)
        ' With txt店舗From disabled, focus goes to the control after it. Otherwise the forward and
        ' back moves put focus on txt店舗From itself.
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If

    End Sub

    ''' <summary>
    ''' Same colouring and focus handling as rbn1_1, passing C_RBN1_2 when checked.
    ''' </summary>
    Private Sub rbn1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_2.CheckedChanged
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Red
        If rbn1_2.Checked = True Then Call CntFP_cntFkey_Down(C_RBN1_2)
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If
    End Sub

    ''' <summary>
    ''' Same colouring and focus handling as rbn1_1, passing C_RBN1_3 when checked.
    ''' </summary>
    Private Sub rbn1_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_3.CheckedChanged
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Red
        If rbn1_3.Checked = True Then Call CntFP_cntFkey_Down(C_RBN1_3)
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If
    End Sub

    ''' <summary>
    ''' Same colouring and focus handling as rbn1_1, passing C_RBN1_4 when checked.
    ''' </summary>
    Private Sub rbn1_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_4.CheckedChanged
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Red
        If rbn1_4.Checked = True Then Call CntFP_cntFkey_Down(C_RBN1_4)
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If
    End Sub

    ''' <summary>
    ''' Same colouring and focus handling as rbn1_1, passing C_RBN1_5 when checked.
    ''' </summary>
    Private Sub rbn1_5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_5.CheckedChanged
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Red
        If rbn1_5.Checked = True Then Call CntFP_cntFkey_Down(C_RBN1_5)
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If
    End Sub

    ''' <summary>
    ''' Same colouring and focus handling as rbn1_1, passing C_RBN1_6 when checked.
    ''' </summary>
    Private Sub rbn1_6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_6.CheckedChanged
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Red
        If rbn1_6.Checked = True Then Call CntFP_cntFkey_Down(C_RBN1_6)
        If txt店舗From.Enabled = False Then
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        End If
    End Sub

End Class
