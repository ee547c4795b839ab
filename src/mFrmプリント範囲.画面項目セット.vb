Partial Public Class mFrmプリント範囲
    Inherits Form

#Region "Sub画面項目セット処理()"
    ''' <summary>
    ''' Lays out the whole screen from the configuration arrays gudt項目Data, gudtチェックボックス項目Data and
    ''' gudtラジオボックス項目Data. These must be filled before the call. Rows not enabled in configuration are
    ''' left as they were; the group boxes take their configured bounds whether enabled or not.
    ''' </summary>
    Public Sub sub画面項目セット処理()

        '-----------------------------------------------------------------------------------
        'ヘッダータイトルセット
        '------------------------------------------------------------------------------------
        gHeaderTitle = RTrim(gudt項目Data(0).mstrMemo1)

        ' intK serves both as the index into gudt項目Data and as the Select Case key. An element's
        ' position in the array, not any field inside it, therefore decides which row of controls
        ' that element configures.
        Dim intK As Integer
        ' Element 0 is not a field. It only supplies the header title above, so the loop starts at
        ' 1. Elements past 14 match no Case and are ignored, and an array shorter than 14 simply
        ' lays out fewer rows.
        For intK = 1 To UBound(gudt項目Data)
            '定義フラグが0か画面に表示しない場合
            If gudt項目Data(intK).mintFlag = 0 Or gudt項目Data(intK).mintIndex = 0 Then Continue For
            ' Select Case runs only the first Case whose constant equals intK, and each branch
            ' touches only its own named controls, so no row writes to another row's controls.
            ' Moving an element to another position in the configuration array hands its settings
            ' to a different row.
            Select Case intK
                '店舗の場合
                Case C_店舗
                    ' The loop has already skipped every element with mintFlag 0, so any store
                    ' element that reaches this test enters the block. Inside it, a flag of
                    ' exactly 1 is told apart from other nonzero flags further down.
                    If gudt項目Data(intK).mintFlag <> 0 Then
                        ' Unlike the header title, the caption is not passed through RTrim, so any
                        ' trailing spaces in mstrName stay in the label text. An empty name gives
                        ' an empty caption, while the row's boxes are still laid out and shown.
                        lbl店舗.Text = gudt項目Data(intK).mstrName
                        With txt店舗From
                            ' Each row takes two consecutive tab stops, From then To. For example,
                            ' mintIndex 3 gives From 5 and To 6. Index 0 never gets here, so the
                            ' lowest pair is 1 and 2. Two rows with the same mintIndex would end
                            ' up with equal tab indexes.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            ' Both the From and To boxes get the same configured TabStop, so a row
                            ' is in the Tab cycle on both sides or on neither. A value that
                            ' converts to False leaves the box clickable but skipped by the Tab
                            ' key, and its TabIndex is still assigned.
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt店舗To
                            ' The two indexes differ by one, so the To box always follows its own
                            ' From box in Tab order. The index is set even when the row ends up as
                            ' a single From field, so the next row's numbering does not depend on
                            ' whether this one is a range.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        ' Both boxes receive the same NnsMaxByte, so the From and To sides of the
                        ' store row are always configured with identical widths.
                        txt店舗From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt店舗To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        ' MaxLength is given the same number as NnsMaxByte, so the plain character
                        ' limit and the control's own limit agree.
                        txt店舗From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' MaxLength on a text box limits only what the user types. Text assigned
                        ' in code, such as the formatted defaults further down, is not cut to this
                        ' length. A MaxLength of 0 means no typing limit on a standard text box.
                        txt店舗To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' The largest value accepted is all nines for the configured width: a
                        ' width of 3 gives 10 ^ 3 - 1 = 999, and a width of 0 gives 0. The ^
                        ' operator works in Double, so the result is converted when it is stored.
                        txt店舗From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        ' The ^ operator binds tighter than the subtraction, so the expression is
                        ' (10 ^ width) - 1 and not 10 ^ (width - 1). A width of 4 gives 9999, not
                        ' 1000.
                        txt店舗To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        ' All six first-line controls share mintPosY as their Top, so the caption,
                        ' both boxes, both combos and the から label line up along one edge. Only
                        ' their Left values differ.
                        lbl店舗.Top = gudt項目Data(intK).mintPosY
                        txt店舗From.Top = gudt項目Data(intK).mintPosY
                        cbo店舗From.Top = gudt項目Data(intK).mintPosY
                        lbl店舗から.Top = gudt項目Data(intK).mintPosY
                        txt店舗To.Top = gudt項目Data(intK).mintPosY
                        cbo店舗To.Top = gudt項目Data(intK).mintPosY

                        ' The caption label is the only control placed at mintPosX itself.
                        ' Everything else is measured from this point, so changing mintPosX slides
                        ' the whole row sideways without altering the spacing between its
                        ' controls.
                        lbl店舗.Left = gudt項目Data(intK).mintPosX
                        ' Every control in a row is offset from the row's X by fixed columns. The
                        ' From box sits at A, its combo at B, the "から" label at C, the To box at D
                        ' and the To combo at E. The name labels below reuse columns A and D, so
                        ' changing a constant moves both lines.
                        txt店舗From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo店舗From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl店舗から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        ' The To box and To combo are positioned even when the row stays a single
                        ' field and they are not shown. Their position is therefore already
                        ' correct for any later code that makes them visible.
                        txt店舗To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo店舗To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        ' Every row that has a second line places it C_Top_A below mintPosY, so
                        ' the gap between a row's boxes and its name labels is the same across the
                        ' screen. If the next row's mintPosY is closer than that, its controls and
                        ' these labels overlap.
                        lbl店舗NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl店舗NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl店舗Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl店舗NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        ' The To name label sits under the To box at column D, mirroring the From
                        ' name label under column A. Each name therefore appears directly beneath
                        ' the code box it belongs to.
                        lbl店舗NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl店舗Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        ' These are emptied on every pass so a name or note from an earlier layout
                        ' does not linger. Note text is only refilled when mintNoteFlag is 1.
                        lbl店舗NmFrom.Text = ""
                        lbl店舗NmTo.Text = ""
                        lbl店舗Note.Text = ""

                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl店舗.Visible = True
                        ' From-side controls are shown for every defined row. The "から" label and
                        ' the To controls appear only further down, and only when the row is a
                        ' range.
                        txt店舗From.Visible = True
                        ' The From combo becomes visible together with its text box. This method
                        ' assigns no TabIndex or TabStop to any combo, so the combos keep their
                        ' own Tab settings.
                        cbo店舗From.Visible = True
                        ' This label is made visible before the note flag is read. With a note
                        ' flag of 2 the whole note block is skipped, so lbl店舗NmFrom stays visible
                        ' with the empty text set above, and lbl店舗NmTo keeps its previous
                        ' visibility.
                        lbl店舗NmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            ' The note label and the From name label are both placed at column A
                            ' on the second line. Showing the note therefore hides both name
                            ' labels so the texts do not draw over each other.
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                ' An empty mstrNoteContents still produces a visible note label,
                                ' only with no text in it.
                                lbl店舗Note.Visible = True
                                lbl店舗Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl店舗NmFrom.Visible = False
                                lbl店舗NmTo.Visible = False
                            Else
                                ' Every note flag other than 1 and 2, including 0, lands here and
                                ' shows the code-name labels. Those labels start out empty because
                                ' of the clearing above.
                                lbl店舗NmFrom.Visible = True
                                ' The To name label is only wanted when the row has a To box. With
                                ' mintToTxtFlag other than 1 it stays as it was.
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    lbl店舗NmTo.Visible = True
                                End If
                            End If
                        End If

                        ' When gintIni処理店舗 is 99999 the store range is laid out from
                        ' configuration. Any other value is treated as a store handed in from
                        ' outside, and that single store fills both boxes below. This is the only
                        ' place in the method that reads gintIni処理店舗, so the choice is fixed when
                        ' the screen is laid out.
                        If gintIni処理店舗 = 99999 Then
                            ' The To side appears only when mintFlag is exactly 1 and
                            ' mintToTxtFlag is 1. A row flagged with any other nonzero value is
                            ' shown as a single From field. In that case neither default is loaded
                            ' into the text boxes here.
                            If gudt項目Data(intK).mintFlag = 1 And _
                               gudt項目Data(intK).mintToTxtFlag = 1 Then
                                ' The から label is shown only in this branch, so a single-field
                                ' store row shows no connecting label between the From side and
                                ' the hidden To side.
                                lbl店舗から.Visible = True
                                txt店舗To.Visible = True
                                cbo店舗To.Visible = True
                                ' "####0" adds no leading zeros, so a configured default of 7
                                ' shows as "7". A default of 0 still shows "0" rather than an
                                ' empty box.
                                txt店舗From.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                                ' The two defaults are formatted separately and never compared, so
                                ' a configured From of 50 with a To of 10 appears as "50" and
                                ' "10". A negative default keeps its minus sign, so -3 shows as
                                ' "-3".
                                txt店舗To.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                            Else
                                '202312 AVもしくはDVで店舗Fromの半分即を選択(99999)で
                                '集計処理に引渡す値は、店舗From1桁目+1を渡している対応。
                                gudt項目Data(intK).mintToTxtFlag = 0
                                '99999の場合、処理は画面入力後に半分処理へ受け渡すため下記システムの初期設定画面からの情報は不要
                                Call Sub画面項目セット店舗_Sub()
                            End If
                        Else
                            '初期設定画面から来た場合の処理
                            txt店舗From.Text = Format(gintIni処理店舗, "####0")
                            ' From and To get the same store, so the range covers exactly one
                            ' store. "####0" prints no padding, so a store of 42 becomes "42" and
                            ' 0 becomes "0".
                            txt店舗To.Text = Format(gintIni処理店舗, "####0")

                            'タブストップ制御
                            If gintIni処理店舗 <> 99999 Then
                                ' The From box and its combo are disabled so the store carried in
                                ' cannot be changed on this screen. The To name label is hidden,
                                ' which leaves only the From name under the row.
                                With txt店舗From
                                    ' Disabling the box blocks both typing and clicking, which
                                    ' keeps the store number placed above exactly as formatted.
                                    ' The To box is neither disabled nor changed in visibility
                                    ' here, and it keeps the TabStop it was given from
                                    ' configuration.
                                    .Enabled = False
                                End With
                                With cbo店舗From
                                    ' The From combo is disabled together with its text box, so no
                                    ' control on the From side of the store row accepts input on
                                    ' this path.
                                    .Enabled = False
                                End With
                                ' This runs after the note-flag logic, so it overrides a To name
                                ' label made visible there when the note flag is 0 and
                                ' mintToTxtFlag is 1. The From name label keeps the visibility
                                ' decided above.
                                lbl店舗NmTo.Visible = False
                            End If
                        End If
                    End If

                    '年月の場合
                Case C_年月
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        ' The caption text comes from configuration, so the same row can carry a
                        ' different label on each report.
                        lbl年月.Text = gudt項目Data(intK).mstrName

                        With txt年月From
                            ' For this row a mintIndex of 2, for example, gives the From box
                            ' TabIndex 3 and the To box TabIndex 4.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt年月To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        ' A width of 6, for example, gives each box MaxLength 6 and a numeric
                        ' maximum of 999999. The padded year-month default set below is seven
                        ' characters long because of its slash. It is still shown in full, since
                        ' MaxLength only limits typing.
                        txt年月From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt年月From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt年月To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt年月To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt年月From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt年月To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        ' The year-month row lays out the same six first-line controls as the
                        ' store row, each at mintPosY, so rows with the same mintPosX line up
                        ' column by column.
                        lbl年月.Top = gudt項目Data(intK).mintPosY
                        txt年月From.Top = gudt項目Data(intK).mintPosY
                        cbo年月From.Top = gudt項目Data(intK).mintPosY
                        lbl年月から.Top = gudt項目Data(intK).mintPosY
                        txt年月To.Top = gudt項目Data(intK).mintPosY
                        cbo年月To.Top = gudt項目Data(intK).mintPosY


                        lbl年月.Left = gudt項目Data(intK).mintPosX
                        txt年月From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo年月From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl年月から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt年月To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo年月To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        ' This row's three second-line labels share one Top, mintPosY + C_Top_A.
                        ' The note label and the From name label also share column A.
                        lbl年月NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl年月NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl年月Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl年月NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl年月NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl年月Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        ' Unlike in the store row, lbl年月NmFrom is not made visible at this point.
                        ' Only the note-flag logic further down shows it.
                        lbl年月NmFrom.Text = ""
                        lbl年月NmTo.Text = ""
                        lbl年月Note.Text = ""

                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl年月.Visible = True
                        ' From-side controls are shown before the range check below decides on the
                        ' To side.
                        txt年月From.Visible = True
                        ' cbo年月From is shown with the From box even when the row is a single
                        ' field.
                        cbo年月From.Visible = True
                        ' Here the To side depends on mintToTxtFlag alone. Most other rows also
                        ' require mintFlag to be exactly 1. The From default is loaded in both
                        ' branches.
                        If gudt項目Data(intK).mintToTxtFlag = 1 Then
                            ' For a range, the から label and both To controls appear together. For
                            ' a single field none of them is touched, so they keep whatever
                            ' visibility they had before this call.
                            lbl年月から.Visible = True
                            txt年月To.Visible = True
                            cbo年月To.Visible = True
                            ' "0000/00" pads to six digits and puts a slash before the last two. A
                            ' value of 123456 shows as "1234/56", and 5 shows as "0000/05". The
                            ' slash is part of the text, so the displayed string is one character
                            ' longer than the digits.
                            txt年月From.Text = Format(gudt項目Data(intK).mlngInitFrom, "0000/00")
                            ' Padding works on the digits alone, so a configured value of 202
                            ' becomes "000202" and shows as "0002/02".
                            txt年月To.Text = Format(gudt項目Data(intK).mlngInitTo, "0000/00")
                        Else
                            ' The single-field branch loads only the From default, in the same
                            ' padded format. mlngInitTo is not read, and txt年月To keeps its earlier
                            ' text.
                            txt年月From.Text = Format(gudt項目Data(intK).mlngInitFrom, "0000/00")
                        End If

                        If gudt項目Data(intK).mintNoteFlag = 1 Then
                            lbl年月Note.Visible = True
                            lbl年月Note.Text = gudt項目Data(intK).mstrNoteContents
                            lbl年月NmFrom.Visible = False
                        End If

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl年月Note.Visible = True
                                lbl年月Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl年月NmFrom.Visible = False
                                lbl年月NmTo.Visible = False
                            Else
                                ' This is the only place in this row that shows lbl年月NmFrom. A
                                ' note flag of 2 therefore leaves that label with empty text and
                                ' its earlier visibility.
                                lbl年月NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    lbl年月NmTo.Visible = True
                                End If
                            End If
                        End If
                    End If

                    '日付の場合
                Case C_日付
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        ' The date caption is taken from mstrName exactly as stored, with no
                        ' trimming.
                        lbl日付.Text = gudt項目Data(intK).mstrName

                        With txt日付From
                            ' A mintIndex of 4, for example, puts the date From box at TabIndex 7
                            ' and the To box at 8.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt日付To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        ' A width of 8 gives both date boxes MaxLength 8 and a numeric maximum of
                        ' 99999999, the same digit count the date format below pads to.
                        txt日付From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt日付From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt日付To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt日付To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt日付From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt日付To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl日付.Top = gudt項目Data(intK).mintPosY
                        txt日付From.Top = gudt項目Data(intK).mintPosY
                        cbo日付From.Top = gudt項目Data(intK).mintPosY
                        lbl日付から.Top = gudt項目Data(intK).mintPosY
                        txt日付To.Top = gudt項目Data(intK).mintPosY
                        cbo日付To.Top = gudt項目Data(intK).mintPosY


                        lbl日付.Left = gudt項目Data(intK).mintPosX
                        txt日付From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo日付From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl日付から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt日付To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo日付To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lbl日付NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl日付NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl日付Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl日付NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl日付NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl日付Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        ' As in the year-month row, lbl日付NmFrom is not shown here. Its visibility
                        ' is decided only by the note-flag logic below.
                        lbl日付NmFrom.Text = ""
                        lbl日付NmTo.Text = ""
                        lbl日付Note.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------

                        lbl日付.Visible = True
                        ' From-side controls are shown before the range check below decides on the
                        ' To side.
                        txt日付From.Visible = True
                        cbo日付From.Visible = True
                        ' The To side here is not tied to mintFlag, so a row with mintFlag 2 and
                        ' mintToTxtFlag 1 still shows the から label and both To controls.
                        If gudt項目Data(intK).mintToTxtFlag = 1 Then
                            lbl日付から.Visible = True
                            txt日付To.Visible = True
                            cbo日付To.Visible = True
                            ' "0000/00/00" pads to eight digits split four, two and two. A value
                            ' of 12345678 shows as "1234/56/78", and a value of 0 shows as
                            ' "0000/00/00".
                            txt日付From.Text = Format(gudt項目Data(intK).mlngInitFrom, "0000/00/00")
                            ' A To default of 5 shows as "0000/00/05", because padding always
                            ' reaches eight digits before the two slashes are inserted.
                            txt日付To.Text = Format(gudt項目Data(intK).mlngInitTo, "0000/00/00")
                        Else
                            ' Only the From default is loaded for a single date field. txt日付To
                            ' keeps its earlier text and visibility.
                            txt日付From.Text = Format(gudt項目Data(intK).mlngInitFrom, "0000/00/00")
                        End If

                        If gudt項目Data(intK).mintNoteFlag = 1 Then
                            lbl日付Note.Visible = True
                            lbl日付Note.Text = gudt項目Data(intK).mstrNoteContents
                            lbl日付NmFrom.Visible = False
                        End If

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl日付Note.Visible = True
                                lbl日付Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl日付NmFrom.Visible = False
                                lbl日付NmTo.Visible = False
                            Else
                                ' Only this path shows lbl日付NmFrom. With a note flag of 2 it keeps
                                ' its prior visibility while its text stays empty.
                                lbl日付NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    lbl日付NmTo.Visible = True
                                End If
                            End If
                        End If
                    End If

                    '旅行の場合
                Case C_旅行
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        ' The caption text comes from configuration.
                        lbl旅行.Text = gudt項目Data(intK).mstrName

                        With txt旅行From
                            ' A mintIndex of 5, for example, gives this row tab indexes 9 and 10.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt旅行To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txt旅行From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt旅行To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt旅行From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt旅行To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 2 gives both boxes a numeric maximum of 99.
                        txt旅行From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt旅行To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl旅行.Top = gudt項目Data(intK).mintPosY
                        txt旅行From.Top = gudt項目Data(intK).mintPosY
                        cbo旅行From.Top = gudt項目Data(intK).mintPosY
                        lbl旅行から.Top = gudt項目Data(intK).mintPosY
                        txt旅行To.Top = gudt項目Data(intK).mintPosY
                        cbo旅行To.Top = gudt項目Data(intK).mintPosY


                        lbl旅行.Left = gudt項目Data(intK).mintPosX
                        txt旅行From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo旅行From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl旅行から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt旅行To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo旅行To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lbl旅行NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl旅行NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl旅行Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl旅行NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl旅行NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl旅行Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl旅行NmFrom.Text = ""
                        lbl旅行NmTo.Text = ""
                        lbl旅行Note.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl旅行.Visible = True
                        txt旅行From.Visible = True
                        cbo旅行From.Visible = True
                        ' The From name label is shown before the note flag is read. With a note
                        ' flag of 2 it therefore stays visible with the empty text set above.
                        lbl旅行NmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl旅行Note.Visible = True
                                lbl旅行Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl旅行NmFrom.Visible = False
                                lbl旅行NmTo.Visible = False
                            Else
                                lbl旅行NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    ' This path only ever makes lbl旅行NmTo visible and never hides
                                    ' it. A row that was a range in an earlier layout and is now a
                                    ' single field keeps its To name label as it was.
                                    lbl旅行NmTo.Visible = True
                                End If
                            End If
                        End If

                        ' The From default is only loaded when the row is a full range. As a
                        ' single field the From box keeps whatever text it already had.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            ' The range test alone decides here. Unlike the store row, no outside
                            ' value can replace the configured defaults.
                            lbl旅行から.Visible = True
                            txt旅行To.Visible = True
                            cbo旅行To.Visible = True
                            txt旅行From.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txt旅行To.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If
                    End If

                    '数字１の場合
                Case C_数字1
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lbl数字1.Text = gudt項目Data(intK).mstrName

                        With txt数字1From
                            ' A mintIndex of 6, for example, puts the numeric row at tab indexes
                            ' 11 and 12.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt数字1To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txt数字1From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt数字1To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt数字1From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt数字1To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 3 caps both numeric boxes at 999.
                        txt数字1From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt数字1To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        ' This row has no combo boxes and no name or note labels. Only columns A,
                        ' C and D are used, and nothing is placed at B or E.
                        lbl数字1.Top = gudt項目Data(intK).mintPosY
                        txt数字1From.Top = gudt項目Data(intK).mintPosY
                        lbl数字1から.Top = gudt項目Data(intK).mintPosY
                        txt数字1To.Top = gudt項目Data(intK).mintPosY


                        ' The caption starts at mintPosX, and the から label and To box use the same
                        ' C and D offsets as the other rows. Rows sharing a mintPosX therefore
                        ' have their To boxes in one column.
                        lbl数字1.Left = gudt項目Data(intK).mintPosX
                        txt数字1From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl数字1から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt数字1To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl数字1.Visible = True
                        ' The From box is always shown for a defined row. The "から" label and To
                        ' box wait for the range check.
                        txt数字1From.Visible = True
                        ' As for the other rows, defaults are loaded only for a range. A single
                        ' numeric field keeps its previous text.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            ' A configured From of 100 and To of 999 appear as "100" and "999".
                            ' Neither side is padded.
                            lbl数字1から.Visible = True
                            txt数字1To.Visible = True
                            txt数字1From.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txt数字1To.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If

                    End If

                    '文字１の場合
                Case C_文字1
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lbl文字1.Text = gudt項目Data(intK).mstrName

                        With txt文字1From
                            ' A mintIndex of 7, for example, gives the text row tab indexes 13 and
                            ' 14.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt文字1To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        ' The numeric maximum is set on this row too, even though its defaults
                        ' below are loaded from text values.
                        txt文字1From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt文字1To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        ' MaxLength caps only what the user can type. The string defaults assigned
                        ' below are not shortened by it, so a default longer than the configured
                        ' width is still shown in full.
                        txt文字1From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt文字1To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt文字1From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt文字1To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl文字1.Top = gudt項目Data(intK).mintPosY
                        txt文字1From.Top = gudt項目Data(intK).mintPosY
                        lbl文字1から.Top = gudt項目Data(intK).mintPosY
                        txt文字1To.Top = gudt項目Data(intK).mintPosY

                        lbl文字1.Left = gudt項目Data(intK).mintPosX
                        txt文字1From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl文字1から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt文字1To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl文字1.Visible = True
                        ' The From box is always shown for a defined row. The To side waits for
                        ' the range check.
                        txt文字1From.Visible = True

                        ' mintFlag must be exactly 1 for the text defaults to load. With any other
                        ' nonzero flag, both boxes keep their earlier text and the To box is not
                        ' shown.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then

                            lbl文字1から.Visible = True
                            txt文字1To.Visible = True
                            ' Defaults for this row come from the string fields, copied without
                            ' formatting. The numeric mlngInitFrom and mlngInitTo are not used
                            ' here.
                            txt文字1From.Text = gudt項目Data(intK).mstrInitFrom
                            ' mstrInitTo goes into the box exactly as stored, including any
                            ' leading or trailing spaces, since this row applies no trimming or
                            ' formatting.
                            txt文字1To.Text = gudt項目Data(intK).mstrInitTo
                        End If
                    End If

                    'パターンの場合
                Case C_パターン
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lblパターン.Text = gudt項目Data(intK).mstrName

                        With txtパターンFrom
                            ' A mintIndex of 8, for example, gives the pattern boxes tab indexes
                            ' 15 and 16.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txtパターンTo
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txtパターンFrom.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txtパターンTo.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txtパターンFrom.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txtパターンTo.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 1 gives a numeric maximum of 9, so only single-digit values
                        ' fall within it.
                        txtパターンFrom.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txtパターンTo.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lblパターン.Top = gudt項目Data(intK).mintPosY
                        txtパターンFrom.Top = gudt項目Data(intK).mintPosY
                        cboパターンFrom.Top = gudt項目Data(intK).mintPosY
                        lblパターンから.Top = gudt項目Data(intK).mintPosY
                        txtパターンTo.Top = gudt項目Data(intK).mintPosY
                        cboパターンTo.Top = gudt項目Data(intK).mintPosY


                        lblパターン.Left = gudt項目Data(intK).mintPosX
                        txtパターンFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cboパターンFrom.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lblパターンから.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txtパターンTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cboパターンTo.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lblパターンNmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblパターンNmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblパターンNote.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblパターンNmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lblパターンNmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lblパターンNote.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lblパターンNmFrom.Text = ""
                        lblパターンNmTo.Text = ""
                        lblパターンNote.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lblパターン.Visible = True
                        txtパターンFrom.Visible = True
                        cboパターンFrom.Visible = True
                        ' The pattern row shows its From box, combo and From name label before
                        ' reading the note flag. A note flag of 2 therefore leaves all three
                        ' visible, with the name label empty.
                        lblパターンNmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lblパターンNote.Visible = True
                                lblパターンNote.Text = gudt項目Data(intK).mstrNoteContents
                                lblパターンNmFrom.Visible = False
                                lblパターンNmTo.Visible = False
                            Else
                                lblパターンNmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    ' This label depends on mintToTxtFlag alone. When
                                    ' mintToTxtFlag is 1 but mintFlag is some other nonzero value,
                                    ' the To name label is shown while the To box below stays
                                    ' hidden.
                                    lblパターンNmTo.Visible = True
                                End If
                            End If
                        End If

                        ' Defaults and To controls appear only for a full range with mintFlag
                        ' exactly 1.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            lblパターンから.Visible = True
                            txtパターンTo.Visible = True
                            cboパターンTo.Visible = True
                            ' "####0" adds no leading zeros, so a stored pattern of 3 shows as
                            ' "3".
                            txtパターンFrom.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txtパターンTo.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If
                    End If

                    'タイプの場合
                Case C_タイプ
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lblタイプ.Text = gudt項目Data(intK).mstrName

                        With txtタイプFrom
                            ' A mintIndex of 3, for example, gives the type boxes tab indexes 5
                            ' and 6.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txtタイプTo
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txtタイプFrom.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txtタイプTo.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txtタイプFrom.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txtタイプTo.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 5 gives both type boxes a numeric maximum of 99999.
                        txtタイプFrom.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txtタイプTo.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lblタイプ.Top = gudt項目Data(intK).mintPosY
                        txtタイプFrom.Top = gudt項目Data(intK).mintPosY
                        cboタイプFrom.Top = gudt項目Data(intK).mintPosY
                        lblタイプから.Top = gudt項目Data(intK).mintPosY
                        txtタイプTo.Top = gudt項目Data(intK).mintPosY
                        cboタイプTo.Top = gudt項目Data(intK).mintPosY


                        lblタイプ.Left = gudt項目Data(intK).mintPosX
                        txtタイプFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cboタイプFrom.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lblタイプから.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txtタイプTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cboタイプTo.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lblタイプNmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblタイプNmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblタイプNote.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblタイプNmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lblタイプNmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lblタイプNote.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lblタイプNmFrom.Text = ""
                        lblタイプNmTo.Text = ""
                        lblタイプNote.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lblタイプ.Visible = True
                        txtタイプFrom.Visible = True
                        cboタイプFrom.Visible = True
                        lblタイプNmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lblタイプNote.Visible = True
                                lblタイプNote.Text = gudt項目Data(intK).mstrNoteContents
                                lblタイプNmFrom.Visible = False
                                lblタイプNmTo.Visible = False
                            Else
                                lblタイプNmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    ' With mintFlag 2 and mintToTxtFlag 1, this label is shown
                                    ' while the To box stays hidden, because the range test below
                                    ' requires mintFlag to be exactly 1.
                                    lblタイプNmTo.Visible = True
                                End If
                            End If
                        End If

                        ' Defaults and To controls appear only for a full range with mintFlag
                        ' exactly 1.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            ' The から label, the To box and the To combo are shown only together,
                            ' never one without the others.
                            lblタイプから.Visible = True
                            txtタイプTo.Visible = True
                            cboタイプTo.Visible = True
                            txtタイプFrom.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txtタイプTo.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If
                    End If

                    'ステータスの場合
                Case C_ステータス
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lblステータス.Text = gudt項目Data(intK).mstrName

                        With txtステータスFrom
                            ' The From box's tab index is set first. Its TabStop is set separately
                            ' below, after the free box has been given the same index.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                        End With
                        ' txtステータスFree gets the same tab index as txtステータスFrom, and further down
                        ' the same Top and Left, so both controls occupy one slot. Its TabStop and
                        ' Visible are not touched here.
                        With txtステータスFree
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                        End With
                        With txtステータスFrom
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txtステータスTo
                            ' A mintIndex of 9, for example, gives the From and free boxes
                            ' TabIndex 17 and the status To box 18.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txtステータスFrom.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txtステータスTo.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txtステータスFrom.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txtステータスTo.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txtステータスFrom.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txtステータスTo.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lblステータス.Top = gudt項目Data(intK).mintPosY
                        ' The status From box and the free box share this Top, so only one of them
                        ' should be visible at a time.
                        txtステータスFrom.Top = gudt項目Data(intK).mintPosY
                        txtステータスFree.Top = gudt項目Data(intK).mintPosY
                        cboステータスFrom.Top = gudt項目Data(intK).mintPosY
                        lblステータスから.Top = gudt項目Data(intK).mintPosY
                        txtステータスTo.Top = gudt項目Data(intK).mintPosY
                        cboステータスTo.Top = gudt項目Data(intK).mintPosY


                        lblステータス.Left = gudt項目Data(intK).mintPosX
                        txtステータスFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        ' The free box sits at the same column as the From box, on top of it.
                        txtステータスFree.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cboステータスFrom.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lblステータスから.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txtステータスTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cboステータスTo.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lblステータスNmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblステータスNmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblステータスNote.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lblステータスNmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lblステータスNmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lblステータスNote.Left = gudt項目Data(intK).mintPosX + C_Left_A

                        lblステータスNmFrom.Text = ""
                        lblステータスNmTo.Text = ""
                        lblステータスNote.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lblステータス.Visible = True
                        ' Only a flag of exactly 1 shows the normal From and To status controls.
                        ' Any other nonzero value falls to the Else below. The caption label is
                        ' shown in both cases.
                        If gudt項目Data(intK).mintFlag = 1 Then
                            txtステータスFrom.Visible = True
                            cboステータスFrom.Visible = True
                            lblステータスNmFrom.Visible = True

                            '備考フラグが"2"だったら対象を表示しない。
                            '             "1"だったら備考のみ表示。
                            '             それ以外の場合、コード名を表示。
                            If gudt項目Data(intK).mintNoteFlag <> 2 Then
                                If gudt項目Data(intK).mintNoteFlag = 1 Then
                                    lblステータスNote.Visible = True
                                    lblステータスNote.Text = gudt項目Data(intK).mstrNoteContents
                                    lblステータスNmFrom.Visible = False
                                    lblステータスNmTo.Visible = False
                                Else
                                    lblステータスNmFrom.Visible = True
                                    If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                        lblステータスNmTo.Visible = True
                                    End If
                                End If
                            End If

                            ' Inside this branch mintFlag is already 1, so here the To side
                            ' depends on mintToTxtFlag alone.
                            If gudt項目Data(intK).mintFlag = 1 And _
                               gudt項目Data(intK).mintToTxtFlag = 1 Then
                                lblステータスから.Visible = True
                                txtステータスTo.Visible = True
                                cboステータスTo.Visible = True
                                ' The status defaults are formatted without padding, so 1 shows as
                                ' "1".
                                txtステータスFrom.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                                txtステータスTo.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                            End If
                        Else
                            ' A nonzero status flag other than 1 turns the status row into a
                            ' single field. The To flag is cleared in the shared array, as for the
                            ' store, and the rest of the layout is left to Sub画面項目ステータス. The From
                            ' box, combo and name label are not made visible on this path.
                            gudt項目Data(intK).mintToTxtFlag = 0
                            ' The flag is cleared before this call, so any read of this row's
                            ' mintToTxtFlag inside the call, or in later code, sees 0. The caption
                            ' label shown above stays visible on this path.
                            Call Sub画面項目ステータス()
                        End If
                    End If

                    '手配の場合
                Case C_手配
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lbl手配.Text = gudt項目Data(intK).mstrName

                        With txt手配From
                            ' A mintIndex of 10, for example, gives the 手配 boxes tab indexes 19
                            ' and 20.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt手配To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txt手配From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt手配To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt手配From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt手配To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 6 gives both boxes a numeric maximum of 999999.
                        txt手配From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt手配To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl手配.Top = gudt項目Data(intK).mintPosY
                        txt手配From.Top = gudt項目Data(intK).mintPosY
                        cbo手配From.Top = gudt項目Data(intK).mintPosY
                        lbl手配から.Top = gudt項目Data(intK).mintPosY
                        txt手配To.Top = gudt項目Data(intK).mintPosY
                        cbo手配To.Top = gudt項目Data(intK).mintPosY

                        lbl手配.Left = gudt項目Data(intK).mintPosX
                        txt手配From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo手配From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl手配から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt手配To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo手配To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lbl手配NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl手配NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl手配Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl手配NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl手配NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl手配Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl手配NmFrom.Text = ""
                        lbl手配NmTo.Text = ""
                        lbl手配Note.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl手配.Visible = True
                        txt手配From.Visible = True
                        cbo手配From.Visible = True
                        ' The From box, combo and name label are shown first. The note-flag logic
                        ' below can then hide the name label again when a note is configured.
                        lbl手配NmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl手配Note.Visible = True
                                lbl手配Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl手配NmFrom.Visible = False
                                lbl手配NmTo.Visible = False
                            Else
                                lbl手配NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    ' This path only ever makes lbl手配NmTo visible and never hides
                                    ' it. The To name label therefore keeps any visibility it
                                    ' already had when mintToTxtFlag is not 1.
                                    lbl手配NmTo.Visible = True
                                End If
                            End If
                        End If

                        ' Defaults and To controls appear only for a full range with mintFlag
                        ' exactly 1.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            ' The To side appears only as a complete set, so a single-field row
                            ' never shows a partial To side.
                            lbl手配から.Visible = True
                            txt手配To.Visible = True
                            cbo手配To.Visible = True
                            txt手配From.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txt手配To.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If
                    End If

                    '食事場所の場合
                Case C_食事場所
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lbl食事場所.Text = gudt項目Data(intK).mstrName

                        With txt食事場所From
                            ' A mintIndex of 11, for example, gives tab indexes 21 and 22.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt食事場所To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txt食事場所From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt食事場所To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt食事場所From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt食事場所To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 7 gives both boxes a numeric maximum of 9999999.
                        txt食事場所From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt食事場所To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl食事場所.Top = gudt項目Data(intK).mintPosY
                        txt食事場所From.Top = gudt項目Data(intK).mintPosY
                        cbo食事場所From.Top = gudt項目Data(intK).mintPosY
                        lbl食事場所から.Top = gudt項目Data(intK).mintPosY
                        txt食事場所To.Top = gudt項目Data(intK).mintPosY
                        cbo食事場所To.Top = gudt項目Data(intK).mintPosY


                        lbl食事場所.Left = gudt項目Data(intK).mintPosX
                        txt食事場所From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo食事場所From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl食事場所から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt食事場所To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo食事場所To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lbl食事場所NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl食事場所NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl食事場所Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl食事場所NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl食事場所NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl食事場所Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl食事場所NmFrom.Text = ""
                        lbl食事場所NmTo.Text = ""
                        lbl食事場所Note.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl食事場所.Visible = True
                        txt食事場所From.Visible = True
                        cbo食事場所From.Visible = True
                        lbl食事場所NmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl食事場所Note.Visible = True
                                lbl食事場所Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl食事場所NmFrom.Visible = False
                                lbl食事場所NmTo.Visible = False
                            Else
                                lbl食事場所NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    lbl食事場所NmTo.Visible = True
                                End If
                            End If
                        End If

                        ' Defaults and To controls appear only for a full range with mintFlag
                        ' exactly 1.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            lbl食事場所から.Visible = True
                            txt食事場所To.Visible = True
                            cbo食事場所To.Visible = True
                            ' Both defaults come from the same configuration element. A From of 12
                            ' and a To of 34 show as "12" and "34".
                            txt食事場所From.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txt食事場所To.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If
                    End If

                    '時間帯の場合
                Case C_時間帯
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lbl時間帯.Text = gudt項目Data(intK).mstrName

                        With txt時間帯From
                            ' A mintIndex of 12, for example, gives tab indexes 23 and 24.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt時間帯To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txt時間帯From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt時間帯To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt時間帯From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt時間帯To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 4 gives both boxes a numeric maximum of 9999.
                        txt時間帯From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt時間帯To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl時間帯.Top = gudt項目Data(intK).mintPosY
                        txt時間帯From.Top = gudt項目Data(intK).mintPosY
                        cbo時間帯From.Top = gudt項目Data(intK).mintPosY
                        lbl時間帯から.Top = gudt項目Data(intK).mintPosY
                        txt時間帯To.Top = gudt項目Data(intK).mintPosY
                        cbo時間帯To.Top = gudt項目Data(intK).mintPosY


                        lbl時間帯.Left = gudt項目Data(intK).mintPosX
                        txt時間帯From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo時間帯From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl時間帯から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt時間帯To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo時間帯To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lbl時間帯NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl時間帯NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl時間帯Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl時間帯NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl時間帯NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl時間帯Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl時間帯NmFrom.Text = ""
                        lbl時間帯NmTo.Text = ""
                        lbl時間帯Note.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl時間帯.Visible = True
                        txt時間帯From.Visible = True
                        cbo時間帯From.Visible = True
                        lbl時間帯NmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl時間帯Note.Visible = True
                                lbl時間帯Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl時間帯NmFrom.Visible = False
                                lbl時間帯NmTo.Visible = False
                            Else
                                lbl時間帯NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    lbl時間帯NmTo.Visible = True
                                End If
                            End If
                        End If

                        ' Defaults and To controls appear only for a full range with mintFlag
                        ' exactly 1.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            lbl時間帯から.Visible = True
                            txt時間帯To.Visible = True
                            cbo時間帯To.Visible = True
                            ' Defaults of 1 and 24 appear as "1" and "24", with no leading zero on
                            ' either.
                            txt時間帯From.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txt時間帯To.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If
                    End If

                    '地区の場合
                Case C_地区
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lbl地区.Text = gudt項目Data(intK).mstrName

                        With txt地区From
                            ' A mintIndex of 13, for example, gives tab indexes 25 and 26.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt地区To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txt地区From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt地区To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt地区From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt地区To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 3 gives both boxes a numeric maximum of 999.
                        txt地区From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt地区To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl地区.Top = gudt項目Data(intK).mintPosY
                        txt地区From.Top = gudt項目Data(intK).mintPosY
                        cbo地区From.Top = gudt項目Data(intK).mintPosY
                        lbl地区から.Top = gudt項目Data(intK).mintPosY
                        txt地区To.Top = gudt項目Data(intK).mintPosY
                        cbo地区To.Top = gudt項目Data(intK).mintPosY


                        lbl地区.Left = gudt項目Data(intK).mintPosX
                        txt地区From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo地区From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl地区から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt地区To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo地区To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lbl地区NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl地区NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl地区Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl地区NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl地区NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl地区Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl地区NmFrom.Text = ""
                        lbl地区NmTo.Text = ""
                        lbl地区Note.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl地区.Visible = True
                        txt地区From.Visible = True
                        cbo地区From.Visible = True
                        lbl地区NmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl地区Note.Visible = True
                                lbl地区Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl地区NmFrom.Visible = False
                                lbl地区NmTo.Visible = False
                            Else
                                lbl地区NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    lbl地区NmTo.Visible = True
                                End If
                            End If
                        End If

                        ' Defaults and To controls appear only for a full range with mintFlag
                        ' exactly 1.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            lbl地区から.Visible = True
                            txt地区To.Visible = True
                            cbo地区To.Visible = True
                            txt地区From.Text = Format(gudt項目Data(intK).mlngInitFrom, "####0")
                            txt地区To.Text = Format(gudt項目Data(intK).mlngInitTo, "####0")
                        End If
                    End If

                    '料理の場合
                Case C_料理
                    If gudt項目Data(intK).mintFlag <> 0 Then

                        lbl料理.Text = gudt項目Data(intK).mstrName

                        With txt料理From
                            ' A mintIndex of 14, for example, gives tab indexes 27 and 28.
                            .TabIndex = gudt項目Data(intK).mintIndex * 2 - 1
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With
                        With txt料理To
                            .TabIndex = gudt項目Data(intK).mintIndex * 2
                            .TabStop = gudt項目Data(intK).mintTabStop
                        End With

                        txt料理From.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt料理To.NnsMaxByte = gudt項目Data(intK).mintNnsMaxByte
                        txt料理From.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        txt料理To.MaxLength = gudt項目Data(intK).mintNnsMaxByte
                        ' A width of 5 gives both boxes a numeric maximum of 99999.
                        txt料理From.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1
                        txt料理To.NnsMaxValue = 10 ^ gudt項目Data(intK).mintNnsMaxByte - 1

                        lbl料理.Top = gudt項目Data(intK).mintPosY
                        txt料理From.Top = gudt項目Data(intK).mintPosY
                        cbo料理From.Top = gudt項目Data(intK).mintPosY
                        lbl料理から.Top = gudt項目Data(intK).mintPosY
                        txt料理To.Top = gudt項目Data(intK).mintPosY
                        cbo料理To.Top = gudt項目Data(intK).mintPosY


                        lbl料理.Left = gudt項目Data(intK).mintPosX
                        txt料理From.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        cbo料理From.Left = gudt項目Data(intK).mintPosX + C_Left_B
                        lbl料理から.Left = gudt項目Data(intK).mintPosX + C_Left_C
                        txt料理To.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        cbo料理To.Left = gudt項目Data(intK).mintPosX + C_Left_E

                        lbl料理NmFrom.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl料理NmTo.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl料理Note.Top = gudt項目Data(intK).mintPosY + C_Top_A
                        lbl料理NmFrom.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl料理NmTo.Left = gudt項目Data(intK).mintPosX + C_Left_D
                        lbl料理Note.Left = gudt項目Data(intK).mintPosX + C_Left_A
                        lbl料理NmFrom.Text = ""
                        lbl料理NmTo.Text = ""
                        lbl料理Note.Text = ""
                        '-----------------------------------------------------------------------------------
                        'コントロールを画面表示
                        '------------------------------------------------------------------------------------
                        lbl料理.Visible = True
                        txt料理From.Visible = True
                        cbo料理From.Visible = True
                        lbl料理NmFrom.Visible = True

                        '備考フラグが"2"だったら対象を表示しない。
                        '             "1"だったら備考のみ表示。
                        '             それ以外の場合、コード名を表示。
                        If gudt項目Data(intK).mintNoteFlag <> 2 Then
                            If gudt項目Data(intK).mintNoteFlag = 1 Then
                                lbl料理Note.Visible = True
                                lbl料理Note.Text = gudt項目Data(intK).mstrNoteContents
                                lbl料理NmFrom.Visible = False
                                lbl料理NmTo.Visible = False
                            Else
                                lbl料理NmFrom.Visible = True
                                If gudt項目Data(intK).mintToTxtFlag = 1 Then
                                    ' The To name label is decided by mintToTxtFlag alone. The To
                                    ' box itself also needs mintFlag to be exactly 1 in the test
                                    ' below.
                                    lbl料理NmTo.Visible = True
                                End If
                            End If
                        End If

                        ' Defaults and To controls appear only for a full range with mintFlag
                        ' exactly 1.
                        If gudt項目Data(intK).mintFlag = 1 And _
                           gudt項目Data(intK).mintToTxtFlag = 1 Then
                            lbl料理から.Visible = True
                            txt料理To.Visible = True
                            cbo料理To.Visible = True
                            ' "###0" gives the same result as "####0" used elsewhere for whole
                            ' numbers: no padding, at least one digit. For example, 12 shows as
                            ' "12".
                            txt料理From.Text = Format(gudt項目Data(intK).mlngInitFrom, "###0")
                            ' The To default uses the same format, so 7 shows as "7".
                            txt料理To.Text = Format(gudt項目Data(intK).mlngInitTo, "###0")
                        End If
                    End If


            End Select
        Next intK

        'チェックボックス項目
        'チェックボックス項目１の処理
        If gudtチェックボックス項目Data(1).mintFlag = 1 Then
            ' The group is shown and enabled only for a flag of exactly 1. A disabled GroupBox
            ' also disables every control inside it, so without Enabled the check boxes placed
            ' below would not respond.
            gbox_chk_1.Visible = True
            gbox_chk_1.Enabled = True
            ' The group caption comes from mstrGbxNm as stored, with no trimming.
            gbox_chk_1.Text = gudtチェックボックス項目Data(1).mstrGbxNm

            ' Each of the eight boxes is switched on separately by its own flag, so a group can
            ' show any subset. Top and Left are relative to the box's parent. BringToFront puts
            ' the box above any sibling it overlaps.
            If gudtチェックボックス項目Data(1).mblnchkNm1Flag Then
                ' In these blocks Visible is only ever set to True. A check box whose flag is
                ' False keeps whatever state it already had, and this method never sets Checked on
                ' any box.
                chk1_1.Visible = True
                chk1_1.Text = gudtチェックボックス項目Data(1).mstrchkNm1
                chk1_1.Top = gudtチェックボックス項目Data(1).mintchkNm1_Y
                ' The coordinates are relative to the group box, so X 10 and Y 20 put the box 10
                ' pixels from the group's left edge and 20 from its top. The SetBounds call after
                ' this block moves the group without changing these offsets.
                chk1_1.Left = gudtチェックボックス項目Data(1).mintchkNm1_X
                ' Raising each box keeps it clickable where the group's bounds overlap other
                ' controls.
                chk1_1.BringToFront()
            End If

            If gudtチェックボックス項目Data(1).mblnchkNm2Flag Then
                ' The second box follows the same steps as the first, using its own flag, text and
                ' coordinates from the same configuration element.
                chk1_2.Visible = True
                chk1_2.Text = gudtチェックボックス項目Data(1).mstrchkNm2
                chk1_2.Top = gudtチェックボックス項目Data(1).mintchkNm2_Y
                chk1_2.Left = gudtチェックボックス項目Data(1).mintchkNm2_X
                chk1_2.BringToFront()
            End If

            If gudtチェックボックス項目Data(1).mblnchkNm3Flag Then
                chk1_3.Visible = True
                chk1_3.Text = gudtチェックボックス項目Data(1).mstrchkNm3
                chk1_3.Top = gudtチェックボックス項目Data(1).mintchkNm3_Y
                chk1_3.Left = gudtチェックボックス項目Data(1).mintchkNm3_X
                chk1_3.BringToFront()
            End If

            If gudtチェックボックス項目Data(1).mblnchkNm4Flag Then
                chk1_4.Visible = True
                chk1_4.Text = gudtチェックボックス項目Data(1).mstrchkNm4
                chk1_4.Top = gudtチェックボックス項目Data(1).mintchkNm4_Y
                chk1_4.Left = gudtチェックボックス項目Data(1).mintchkNm4_X
                chk1_4.BringToFront()
            End If

            If gudtチェックボックス項目Data(1).mblnchkNm5Flag Then
                chk1_5.Visible = True
                chk1_5.Text = gudtチェックボックス項目Data(1).mstrchkNm5
                chk1_5.Top = gudtチェックボックス項目Data(1).mintchkNm5_Y
                chk1_5.Left = gudtチェックボックス項目Data(1).mintchkNm5_X
                chk1_5.BringToFront()
            End If

            ' The flags are independent and no position is computed. Enabling box 6 without boxes
            ' 1 to 5 shows box 6 alone at its configured place, and nothing shifts to fill the
            ' gaps.
            If gudtチェックボックス項目Data(1).mblnchkNm6Flag Then
                chk1_6.Visible = True
                chk1_6.Text = gudtチェックボックス項目Data(1).mstrchkNm6
                chk1_6.Top = gudtチェックボックス項目Data(1).mintchkNm6_Y
                chk1_6.Left = gudtチェックボックス項目Data(1).mintchkNm6_X
                chk1_6.BringToFront()
            End If

            If gudtチェックボックス項目Data(1).mblnchkNm7Flag Then
                chk1_7.Visible = True
                chk1_7.Text = gudtチェックボックス項目Data(1).mstrchkNm7
                chk1_7.Top = gudtチェックボックス項目Data(1).mintchkNm7_Y
                chk1_7.Left = gudtチェックボックス項目Data(1).mintchkNm7_X
                chk1_7.BringToFront()
            End If

            If gudtチェックボックス項目Data(1).mblnchkNm8Flag Then
                chk1_8.Visible = True
                chk1_8.Text = gudtチェックボックス項目Data(1).mstrchkNm8
                chk1_8.Top = gudtチェックボックス項目Data(1).mintchkNm8_Y
                chk1_8.Left = gudtチェックボックス項目Data(1).mintchkNm8_X
                ' Boxes are raised in order from 1 to 8, so where boxes in this group overlap, the
                ' higher-numbered box ends up on top.
                chk1_8.BringToFront()
            End If
        End If

        ' Bounds are applied outside the flag check, so the group box is moved and sized from
        ' configuration even when it stays hidden. The configuration must therefore carry usable
        ' bounds for every group, shown or not.
        gbox_chk_1.SetBounds(gudtチェックボックス項目Data(1).mintLocationX, gudtチェックボックス項目Data(1).mintLocationY, gudtチェックボックス項目Data(1).mintSizeWidth, gudtチェックボックス項目Data(1).mintSizeHeight)


        'チェックボックス項目２の処理
        If gudtチェックボックス項目Data(2).mintFlag = 1 Then
            ' Element 2 of the check box array is read here, and also by the SetBounds call after
            ' this block regardless of its flag. The array therefore needs an upper bound of at
            ' least 2. This method never reads element 0 of this array.
            gbox_chk_2.Visible = True
            gbox_chk_2.Enabled = True
            gbox_chk_2.Text = gudtチェックボックス項目Data(2).mstrGbxNm

            If gudtチェックボックス項目Data(2).mblnchkNm1Flag Then
                chk2_1.Visible = True
                chk2_1.Text = gudtチェックボックス項目Data(2).mstrchkNm1
                chk2_1.Top = gudtチェックボックス項目Data(2).mintchkNm1_Y
                chk2_1.Left = gudtチェックボックス項目Data(2).mintchkNm1_X
                chk2_1.BringToFront()
            End If

            If gudtチェックボックス項目Data(2).mblnchkNm2Flag Then
                chk2_2.Visible = True
                chk2_2.Text = gudtチェックボックス項目Data(2).mstrchkNm2
                chk2_2.Top = gudtチェックボックス項目Data(2).mintchkNm2_Y
                chk2_2.Left = gudtチェックボックス項目Data(2).mintchkNm2_X
                chk2_2.BringToFront()
            End If

            If gudtチェックボックス項目Data(2).mblnchkNm3Flag Then
                chk2_3.Visible = True
                chk2_3.Text = gudtチェックボックス項目Data(2).mstrchkNm3
                chk2_3.Top = gudtチェックボックス項目Data(2).mintchkNm3_Y
                chk2_3.Left = gudtチェックボックス項目Data(2).mintchkNm3_X
                chk2_3.BringToFront()
            End If

            If gudtチェックボックス項目Data(2).mblnchkNm4Flag Then
                chk2_4.Visible = True
                chk2_4.Text = gudtチェックボックス項目Data(2).mstrchkNm4
                chk2_4.Top = gudtチェックボックス項目Data(2).mintchkNm4_Y
                chk2_4.Left = gudtチェックボックス項目Data(2).mintchkNm4_X
                chk2_4.BringToFront()
            End If

            If gudtチェックボックス項目Data(2).mblnchkNm5Flag Then
                chk2_5.Visible = True
                chk2_5.Text = gudtチェックボックス項目Data(2).mstrchkNm5
                chk2_5.Top = gudtチェックボックス項目Data(2).mintchkNm5_Y
                chk2_5.Left = gudtチェックボックス項目Data(2).mintchkNm5_X
                chk2_5.BringToFront()
            End If

            If gudtチェックボックス項目Data(2).mblnchkNm6Flag Then
                chk2_6.Visible = True
                chk2_6.Text = gudtチェックボックス項目Data(2).mstrchkNm6
                chk2_6.Top = gudtチェックボックス項目Data(2).mintchkNm6_Y
                chk2_6.Left = gudtチェックボックス項目Data(2).mintchkNm6_X
                chk2_6.BringToFront()
            End If

            If gudtチェックボックス項目Data(2).mblnchkNm7Flag Then
                chk2_7.Visible = True
                chk2_7.Text = gudtチェックボックス項目Data(2).mstrchkNm7
                chk2_7.Top = gudtチェックボックス項目Data(2).mintchkNm7_Y
                chk2_7.Left = gudtチェックボックス項目Data(2).mintchkNm7_X
                chk2_7.BringToFront()
            End If

            If gudtチェックボックス項目Data(2).mblnchkNm8Flag Then
                chk2_8.Visible = True
                chk2_8.Text = gudtチェックボックス項目Data(2).mstrchkNm8
                chk2_8.Top = gudtチェックボックス項目Data(2).mintchkNm8_Y
                chk2_8.Left = gudtチェックボックス項目Data(2).mintchkNm8_X
                ' Group 2 raises its boxes in the same order, box 1 first and box 8 last.
                chk2_8.BringToFront()
            End If
        End If

        ' As for group 1, bounds apply whether or not the group is shown.
        gbox_chk_2.SetBounds(gudtチェックボックス項目Data(2).mintLocationX, gudtチェックボックス項目Data(2).mintLocationY, gudtチェックボックス項目Data(2).mintSizeWidth, gudtチェックボックス項目Data(2).mintSizeHeight)

        'ラジオボックス項目
        'ラジオボックス項目１の処理
        If gudtラジオボックス項目Data(1).mintFlag = 1 Then
            ' Elements 1 and 2 of the radio array are read whatever their flags are, through the
            ' SetBounds calls, so the array needs at least three elements. Only the group 3 block
            ' depends on its exact length.
            gbox_rbn_1.Visible = True
            gbox_rbn_1.Enabled = True
            gbox_rbn_1.Text = gudtラジオボックス項目Data(1).mstrGbxNm

            If gudtラジオボックス項目Data(1).mblnchkNm1Flag Then
                ' No radio button's Checked is set in this method, so whichever button is selected
                ' stays as it was.
                rbn1_1.Visible = True
                rbn1_1.Text = gudtラジオボックス項目Data(1).mstrchkNm1
                rbn1_1.Top = gudtラジオボックス項目Data(1).mintchkNm1_Y
                rbn1_1.Left = gudtラジオボックス項目Data(1).mintchkNm1_X
                rbn1_1.BringToFront()
            End If

            If gudtラジオボックス項目Data(1).mblnchkNm2Flag Then
                rbn1_2.Visible = True
                rbn1_2.Text = gudtラジオボックス項目Data(1).mstrchkNm2
                rbn1_2.Top = gudtラジオボックス項目Data(1).mintchkNm2_Y
                rbn1_2.Left = gudtラジオボックス項目Data(1).mintchkNm2_X
                rbn1_2.BringToFront()
            End If

            If gudtラジオボックス項目Data(1).mblnchkNm3Flag Then
                rbn1_3.Visible = True
                rbn1_3.Text = gudtラジオボックス項目Data(1).mstrchkNm3
                rbn1_3.Top = gudtラジオボックス項目Data(1).mintchkNm3_Y
                rbn1_3.Left = gudtラジオボックス項目Data(1).mintchkNm3_X
                rbn1_3.BringToFront()
            End If

            If gudtラジオボックス項目Data(1).mblnchkNm4Flag Then
                rbn1_4.Visible = True
                rbn1_4.Text = gudtラジオボックス項目Data(1).mstrchkNm4
                rbn1_4.Top = gudtラジオボックス項目Data(1).mintchkNm4_Y
                rbn1_4.Left = gudtラジオボックス項目Data(1).mintchkNm4_X
                rbn1_4.BringToFront()
            End If

            ' As with the check boxes, each radio flag stands alone and no position is computed,
            ' so each visible button sits exactly at its configured X and Y.
            If gudtラジオボックス項目Data(1).mblnchkNm5Flag Then
                rbn1_5.Visible = True
                rbn1_5.Text = gudtラジオボックス項目Data(1).mstrchkNm5
                rbn1_5.Top = gudtラジオボックス項目Data(1).mintchkNm5_Y
                rbn1_5.Left = gudtラジオボックス項目Data(1).mintchkNm5_X
                rbn1_5.BringToFront()
            End If

            If gudtラジオボックス項目Data(1).mblnchkNm6Flag Then
                rbn1_6.Visible = True
                rbn1_6.Text = gudtラジオボックス項目Data(1).mstrchkNm6
                rbn1_6.Top = gudtラジオボックス項目Data(1).mintchkNm6_Y
                rbn1_6.Left = gudtラジオボックス項目Data(1).mintchkNm6_X
                rbn1_6.BringToFront()
            End If

            If gudtラジオボックス項目Data(1).mblnchkNm7Flag Then
                rbn1_7.Visible = True
                rbn1_7.Text = gudtラジオボックス項目Data(1).mstrchkNm7
                rbn1_7.Top = gudtラジオボックス項目Data(1).mintchkNm7_Y
                rbn1_7.Left = gudtラジオボックス項目Data(1).mintchkNm7_X
                rbn1_7.BringToFront()
            End If

            If gudtラジオボックス項目Data(1).mblnchkNm8Flag Then
                rbn1_8.Visible = True
                rbn1_8.Text = gudtラジオボックス項目Data(1).mstrchkNm8
                rbn1_8.Top = gudtラジオボックス項目Data(1).mintchkNm8_Y
                rbn1_8.Left = gudtラジオボックス項目Data(1).mintchkNm8_X
                ' The eighth button is raised last, so it draws over any earlier button of this
                ' group that overlaps it.
                rbn1_8.BringToFront()
            End If
        End If

        ' Bounds are applied whether or not radio group 1 is shown.
        gbox_rbn_1.SetBounds(gudtラジオボックス項目Data(1).mintLocationX, gudtラジオボックス項目Data(1).mintLocationY, gudtラジオボックス項目Data(1).mintSizeWidth, gudtラジオボックス項目Data(1).mintSizeHeight)

        'ラジオボックス項目２の処理
        If gudtラジオボックス項目Data(2).mintFlag = 1 Then
            ' Group 2 reads element 2 of the radio array and follows the same rule as group 1:
            ' shown and enabled only for a flag of exactly 1.
            gbox_rbn_2.Visible = True
            gbox_rbn_2.Enabled = True
            gbox_rbn_2.Text = gudtラジオボックス項目Data(2).mstrGbxNm

            If gudtラジオボックス項目Data(2).mblnchkNm1Flag Then
                ' Radio buttons exclude each other only among siblings in the same container. If
                ' these buttons are children of gbox_rbn_2, they form a choice set separate from
                ' group 1.
                rbn2_1.Visible = True
                rbn2_1.Text = gudtラジオボックス項目Data(2).mstrchkNm1
                rbn2_1.Top = gudtラジオボックス項目Data(2).mintchkNm1_Y
                rbn2_1.Left = gudtラジオボックス項目Data(2).mintchkNm1_X
                rbn2_1.BringToFront()
            End If

            If gudtラジオボックス項目Data(2).mblnchkNm2Flag Then
                rbn2_2.Visible = True
                rbn2_2.Text = gudtラジオボックス項目Data(2).mstrchkNm2
                rbn2_2.Top = gudtラジオボックス項目Data(2).mintchkNm2_Y
                rbn2_2.Left = gudtラジオボックス項目Data(2).mintchkNm2_X
                rbn2_2.BringToFront()
            End If

            If gudtラジオボックス項目Data(2).mblnchkNm3Flag Then
                rbn2_3.Visible = True
                rbn2_3.Text = gudtラジオボックス項目Data(2).mstrchkNm3
                rbn2_3.Top = gudtラジオボックス項目Data(2).mintchkNm3_Y
                rbn2_3.Left = gudtラジオボックス項目Data(2).mintchkNm3_X
                rbn2_3.BringToFront()
            End If

            If gudtラジオボックス項目Data(2).mblnchkNm4Flag Then
                rbn2_4.Visible = True
                rbn2_4.Text = gudtラジオボックス項目Data(2).mstrchkNm4
                rbn2_4.Top = gudtラジオボックス項目Data(2).mintchkNm4_Y
                rbn2_4.Left = gudtラジオボックス項目Data(2).mintchkNm4_X
                rbn2_4.BringToFront()
            End If

            If gudtラジオボックス項目Data(2).mblnchkNm5Flag Then
                rbn2_5.Visible = True
                rbn2_5.Text = gudtラジオボックス項目Data(2).mstrchkNm5
                rbn2_5.Top = gudtラジオボックス項目Data(2).mintchkNm5_Y
                rbn2_5.Left = gudtラジオボックス項目Data(2).mintchkNm5_X
                rbn2_5.BringToFront()
            End If

            If gudtラジオボックス項目Data(2).mblnchkNm6Flag Then
                rbn2_6.Visible = True
                rbn2_6.Text = gudtラジオボックス項目Data(2).mstrchkNm6
                rbn2_6.Top = gudtラジオボックス項目Data(2).mintchkNm6_Y
                rbn2_6.Left = gudtラジオボックス項目Data(2).mintchkNm6_X
                rbn2_6.BringToFront()
            End If

            If gudtラジオボックス項目Data(2).mblnchkNm7Flag Then
                rbn2_7.Visible = True
                rbn2_7.Text = gudtラジオボックス項目Data(2).mstrchkNm7
                rbn2_7.Top = gudtラジオボックス項目Data(2).mintchkNm7_Y
                rbn2_7.Left = gudtラジオボックス項目Data(2).mintchkNm7_X
                rbn2_7.BringToFront()
            End If

            If gudtラジオボックス項目Data(2).mblnchkNm8Flag Then
                rbn2_8.Visible = True
                rbn2_8.Text = gudtラジオボックス項目Data(2).mstrchkNm8
                rbn2_8.Top = gudtラジオボックス項目Data(2).mintchkNm8_Y
                rbn2_8.Left = gudtラジオボックス項目Data(2).mintchkNm8_X
                ' Raising the buttons happens before the group box itself is raised below. This
                ' ordering among the buttons affects only how they overlap each other.
                rbn2_8.BringToFront()
            End If

        End If

        ' Bounds are applied even when the group stays hidden.
        gbox_rbn_2.SetBounds(gudtラジオボックス項目Data(2).mintLocationX, gudtラジオボックス項目Data(2).mintLocationY, gudtラジオボックス項目Data(2).mintSizeWidth, gudtラジオボックス項目Data(2).mintSizeHeight)
        ' Of the first four groups, only this one is raised above overlapping siblings, so it
        ' draws over the others wherever their bounds meet.
        gbox_rbn_2.BringToFront()

        'ラジオボックス項目3 (タスク72) 2014/08/11 追加

        If gudtラジオボックス項目Data.Length = 4 Then

            ' The same rules as the other radio groups apply: the group is shown only for a flag
            ' of exactly 1, and each button has its own flag.
            If gudtラジオボックス項目Data(3).mintFlag = 1 Then
                ' This line is reached only when the radio array has a Length of exactly 4,
                ' meaning indexes 0 to 3, and element 3 has a flag of exactly 1.
                gbox_rbn_3.Visible = True
                gbox_rbn_3.Enabled = True
                gbox_rbn_3.Text = gudtラジオボックス項目Data(3).mstrGbxNm

                If gudtラジオボックス項目Data(3).mblnchkNm1Flag Then
                    rbn3_1.Visible = True
                    rbn3_1.Text = gudtラジオボックス項目Data(3).mstrchkNm1
                    rbn3_1.Top = gudtラジオボックス項目Data(3).mintchkNm1_Y
                    rbn3_1.Left = gudtラジオボックス項目Data(3).mintchkNm1_X
                    rbn3_1.BringToFront()
                End If

                If gudtラジオボックス項目Data(3).mblnchkNm2Flag Then
                    rbn3_2.Visible = True
                    rbn3_2.Text = gudtラジオボックス項目Data(3).mstrchkNm2
                    rbn3_2.Top = gudtラジオボックス項目Data(3).mintchkNm2_Y
                    rbn3_2.Left = gudtラジオボックス項目Data(3).mintchkNm2_X
                    rbn3_2.BringToFront()
                End If

                If gudtラジオボックス項目Data(3).mblnchkNm3Flag Then
                    rbn3_3.Visible = True
                    rbn3_3.Text = gudtラジオボックス項目Data(3).mstrchkNm3
                    rbn3_3.Top = gudtラジオボックス項目Data(3).mintchkNm3_Y
                    rbn3_3.Left = gudtラジオボックス項目Data(3).mintchkNm3_X
                    rbn3_3.BringToFront()
                End If

                If gudtラジオボックス項目Data(3).mblnchkNm4Flag Then
                    rbn3_4.Visible = True
                    rbn3_4.Text = gudtラジオボックス項目Data(3).mstrchkNm4
                    rbn3_4.Top = gudtラジオボックス項目Data(3).mintchkNm4_Y
                    rbn3_4.Left = gudtラジオボックス項目Data(3).mintchkNm4_X
                    rbn3_4.BringToFront()
                End If

                If gudtラジオボックス項目Data(3).mblnchkNm5Flag Then
                    rbn3_5.Visible = True
                    rbn3_5.Text = gudtラジオボックス項目Data(3).mstrchkNm5
                    rbn3_5.Top = gudtラジオボックス項目Data(3).mintchkNm5_Y
                    rbn3_5.Left = gudtラジオボックス項目Data(3).mintchkNm5_X
                    rbn3_5.BringToFront()
                End If

                If gudtラジオボックス項目Data(3).mblnchkNm6Flag Then
                    rbn3_6.Visible = True
                    rbn3_6.Text = gudtラジオボックス項目Data(3).mstrchkNm6
                    rbn3_6.Top = gudtラジオボックス項目Data(3).mintchkNm6_Y
                    rbn3_6.Left = gudtラジオボックス項目Data(3).mintchkNm6_X
                    rbn3_6.BringToFront()
                End If

                If gudtラジオボックス項目Data(3).mblnchkNm7Flag Then
                    rbn3_7.Visible = True
                    rbn3_7.Text = gudtラジオボックス項目Data(3).mstrchkNm7
                    rbn3_7.Top = gudtラジオボックス項目Data(3).mintchkNm7_Y
                    rbn3_7.Left = gudtラジオボックス項目Data(3).mintchkNm7_X
                    rbn3_7.BringToFront()
                End If

                If gudtラジオボックス項目Data(3).mblnchkNm8Flag Then
                    rbn3_8.Visible = True
                    rbn3_8.Text = gudtラジオボックス項目Data(3).mstrchkNm8
                    rbn3_8.Top = gudtラジオボックス項目Data(3).mintchkNm8_Y
                    rbn3_8.Left = gudtラジオボックス項目Data(3).mintchkNm8_X
                    ' The buttons are raised from 1 to 8 here as well, so the eighth draws over
                    ' any earlier button of group 3 that it overlaps.
                    rbn3_8.BringToFront()
                End If
            End If

            ' Here bounds and z-order are set only inside the length check. When the array has any
            ' other length, gbox_rbn_3 keeps its designer position.
            gbox_rbn_3.SetBounds(gudtラジオボックス項目Data(3).mintLocationX, gudtラジオボックス項目Data(3).mintLocationY, gudtラジオボックス項目Data(3).mintSizeWidth, gudtラジオボックス項目Data(3).mintSizeHeight)
            ' This BringToFront runs after the one for gbox_rbn_2, so wherever the two group boxes
            ' overlap, group 3 ends up on top.
            gbox_rbn_3.BringToFront()

        End If

    End Sub
#End Region

End Class
