Partial Class mFrmプリント範囲
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl店舗 = New System.Windows.Forms.Label()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.txt店舗From = New NnsTextBox.NnsTextBox()
        Me.txt日付From = New NnsTextBox.NnsTextBox()
        Me.lbl日付 = New System.Windows.Forms.Label()
        Me.txt店舗To = New NnsTextBox.NnsTextBox()
        Me.lbl店舗から = New System.Windows.Forms.Label()
        Me.lbl日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl店舗NmFrom = New System.Windows.Forms.Label()
        Me.lbl店舗NmTo = New System.Windows.Forms.Label()
        Me.gbox_chk_1 = New System.Windows.Forms.GroupBox()
        Me.chk1_8 = New System.Windows.Forms.CheckBox()
        Me.chk1_7 = New System.Windows.Forms.CheckBox()
        Me.chk1_6 = New System.Windows.Forms.CheckBox()
        Me.chk1_5 = New System.Windows.Forms.CheckBox()
        Me.chk1_4 = New System.Windows.Forms.CheckBox()
        Me.chk1_3 = New System.Windows.Forms.CheckBox()
        Me.chk1_2 = New System.Windows.Forms.CheckBox()
        Me.chk1_1 = New System.Windows.Forms.CheckBox()
        Me.cbo店舗From = New System.Windows.Forms.ComboBox()
        Me.cbo店舗To = New System.Windows.Forms.ComboBox()
        Me.cbo日付From = New System.Windows.Forms.ComboBox()
        Me.lbl店舗Note = New System.Windows.Forms.Label()
        Me.lbl日付Note = New System.Windows.Forms.Label()
        Me.txt日付To = New NnsTextBox.NnsTextBox()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.gbox_rbn_1 = New System.Windows.Forms.GroupBox()
        Me.rbn1_8 = New System.Windows.Forms.RadioButton()
        Me.rbn1_7 = New System.Windows.Forms.RadioButton()
        Me.rbn1_6 = New System.Windows.Forms.RadioButton()
        Me.rbn1_5 = New System.Windows.Forms.RadioButton()
        Me.rbn1_4 = New System.Windows.Forms.RadioButton()
        Me.rbn1_3 = New System.Windows.Forms.RadioButton()
        Me.rbn1_2 = New System.Windows.Forms.RadioButton()
        Me.rbn1_1 = New System.Windows.Forms.RadioButton()
        Me.lbl時間帯から = New System.Windows.Forms.Label()
        Me.cbo時間帯To = New System.Windows.Forms.ComboBox()
        Me.cbo時間帯From = New System.Windows.Forms.ComboBox()
        Me.lbl時間帯Note = New System.Windows.Forms.Label()
        Me.lbl時間帯NmTo = New System.Windows.Forms.Label()
        Me.lbl時間帯NmFrom = New System.Windows.Forms.Label()
        Me.txt時間帯To = New NnsTextBox.NnsTextBox()
        Me.txt時間帯From = New NnsTextBox.NnsTextBox()
        Me.lbl時間帯 = New System.Windows.Forms.Label()
        Me.lbl食事場所Note = New System.Windows.Forms.Label()
        Me.lbl食事場所NmFrom = New System.Windows.Forms.Label()
        Me.lbl食事場所NmTo = New System.Windows.Forms.Label()
        Me.lbl手配 = New System.Windows.Forms.Label()
        Me.lbl手配Note = New System.Windows.Forms.Label()
        Me.txt手配From = New NnsTextBox.NnsTextBox()
        Me.txt手配To = New NnsTextBox.NnsTextBox()
        Me.lbl手配NmTo = New System.Windows.Forms.Label()
        Me.lbl手配NmFrom = New System.Windows.Forms.Label()
        Me.cbo手配From = New System.Windows.Forms.ComboBox()
        Me.cbo手配To = New System.Windows.Forms.ComboBox()
        Me.lbl手配から = New System.Windows.Forms.Label()
        Me.lbl食事場所から = New System.Windows.Forms.Label()
        Me.txt食事場所From = New NnsTextBox.NnsTextBox()
        Me.lbl食事場所 = New System.Windows.Forms.Label()
        Me.cbo食事場所From = New System.Windows.Forms.ComboBox()
        Me.txt食事場所To = New NnsTextBox.NnsTextBox()
        Me.lbl日付から = New System.Windows.Forms.Label()
        Me.cbo日付To = New System.Windows.Forms.ComboBox()
        Me.lbl日付NmTo = New System.Windows.Forms.Label()
        Me.lbl年月NmFrom = New System.Windows.Forms.Label()
        Me.lbl年月 = New System.Windows.Forms.Label()
        Me.txt年月From = New NnsTextBox.NnsTextBox()
        Me.lbl年月Note = New System.Windows.Forms.Label()
        Me.cbo年月From = New System.Windows.Forms.ComboBox()
        Me.lbl年月から = New System.Windows.Forms.Label()
        Me.cbo年月To = New System.Windows.Forms.ComboBox()
        Me.txt年月To = New NnsTextBox.NnsTextBox()
        Me.lbl年月NmTo = New System.Windows.Forms.Label()
        Me.gbox_chk_2 = New System.Windows.Forms.GroupBox()
        Me.chk2_8 = New System.Windows.Forms.CheckBox()
        Me.chk2_7 = New System.Windows.Forms.CheckBox()
        Me.chk2_6 = New System.Windows.Forms.CheckBox()
        Me.chk2_5 = New System.Windows.Forms.CheckBox()
        Me.chk2_4 = New System.Windows.Forms.CheckBox()
        Me.chk2_3 = New System.Windows.Forms.CheckBox()
        Me.chk2_2 = New System.Windows.Forms.CheckBox()
        Me.chk2_1 = New System.Windows.Forms.CheckBox()
        Me.gbox_rbn_2 = New System.Windows.Forms.GroupBox()
        Me.rbn2_8 = New System.Windows.Forms.RadioButton()
        Me.rbn2_7 = New System.Windows.Forms.RadioButton()
        Me.rbn2_6 = New System.Windows.Forms.RadioButton()
        Me.rbn2_5 = New System.Windows.Forms.RadioButton()
        Me.rbn2_4 = New System.Windows.Forms.RadioButton()
        Me.rbn2_3 = New System.Windows.Forms.RadioButton()
        Me.rbn2_2 = New System.Windows.Forms.RadioButton()
        Me.rbn2_1 = New System.Windows.Forms.RadioButton()
        Me.lbl商品NmFrom = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblレポートNote = New System.Windows.Forms.Label()
        Me.rbn3_3 = New System.Windows.Forms.RadioButton()
        Me.rbn3_2 = New System.Windows.Forms.RadioButton()
        Me.rbn3_1 = New System.Windows.Forms.RadioButton()
        Me.rbn3_4 = New System.Windows.Forms.RadioButton()
        Me.rbn3_6 = New System.Windows.Forms.RadioButton()
        Me.gbox_rbn_3 = New System.Windows.Forms.GroupBox()
        Me.rbn3_8 = New System.Windows.Forms.RadioButton()
        Me.rbn3_7 = New System.Windows.Forms.RadioButton()
        Me.rbn3_5 = New System.Windows.Forms.RadioButton()
        Me.txt店舗Free = New NnsTextBox.NnsTextBox()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.mcl_NotUse = New System.Windows.Forms.MonthCalendar()
        Me.lbl旅行NmTo = New System.Windows.Forms.Label()
        Me.lbl旅行NmFrom = New System.Windows.Forms.Label()
        Me.txt旅行To = New NnsTextBox.NnsTextBox()
        Me.lbl旅行 = New System.Windows.Forms.Label()
        Me.txt旅行From = New NnsTextBox.NnsTextBox()
        Me.lbl旅行Note = New System.Windows.Forms.Label()
        Me.cbo旅行To = New System.Windows.Forms.ComboBox()
        Me.cbo旅行From = New System.Windows.Forms.ComboBox()
        Me.lbl旅行から = New System.Windows.Forms.Label()
        Me.lbl数字1から = New System.Windows.Forms.Label()
        Me.txt数字1To = New NnsTextBox.NnsTextBox()
        Me.lbl数字1 = New System.Windows.Forms.Label()
        Me.txt数字1From = New NnsTextBox.NnsTextBox()
        Me.lbl文字1から = New System.Windows.Forms.Label()
        Me.txt文字1To = New NnsTextBox.NnsTextBox()
        Me.lbl文字1 = New System.Windows.Forms.Label()
        Me.txt文字1From = New NnsTextBox.NnsTextBox()
        Me.dgvTest = New System.Windows.Forms.DataGridView()
        Me.cboパターンTo = New System.Windows.Forms.ComboBox()
        Me.lblパターンNmTo = New System.Windows.Forms.Label()
        Me.lblパターンNmFrom = New System.Windows.Forms.Label()
        Me.lblパターンから = New System.Windows.Forms.Label()
        Me.txtパターンTo = New NnsTextBox.NnsTextBox()
        Me.lblパターン = New System.Windows.Forms.Label()
        Me.txtパターンFrom = New NnsTextBox.NnsTextBox()
        Me.cboパターンFrom = New System.Windows.Forms.ComboBox()
        Me.lblパターンNote = New System.Windows.Forms.Label()
        Me.cboタイプTo = New System.Windows.Forms.ComboBox()
        Me.lblタイプNmFrom = New System.Windows.Forms.Label()
        Me.lblタイプNmTo = New System.Windows.Forms.Label()
        Me.lblタイプから = New System.Windows.Forms.Label()
        Me.txtタイプTo = New NnsTextBox.NnsTextBox()
        Me.lblタイプ = New System.Windows.Forms.Label()
        Me.txtタイプFrom = New NnsTextBox.NnsTextBox()
        Me.cboタイプFrom = New System.Windows.Forms.ComboBox()
        Me.lblタイプNote = New System.Windows.Forms.Label()
        Me.cboステータスTo = New System.Windows.Forms.ComboBox()
        Me.lblステータスNmTo = New System.Windows.Forms.Label()
        Me.lblステータスNmFrom = New System.Windows.Forms.Label()
        Me.lblステータスから = New System.Windows.Forms.Label()
        Me.txtステータスTo = New NnsTextBox.NnsTextBox()
        Me.lblステータス = New System.Windows.Forms.Label()
        Me.txtステータスFrom = New NnsTextBox.NnsTextBox()
        Me.cboステータスFrom = New System.Windows.Forms.ComboBox()
        Me.lblステータスNote = New System.Windows.Forms.Label()
        Me.txtステータスFree = New NnsTextBox.NnsTextBox()
        Me.cbo食事場所To = New System.Windows.Forms.ComboBox()
        Me.lbl地区から = New System.Windows.Forms.Label()
        Me.cbo地区To = New System.Windows.Forms.ComboBox()
        Me.cbo地区From = New System.Windows.Forms.ComboBox()
        Me.lbl地区Note = New System.Windows.Forms.Label()
        Me.lbl地区NmTo = New System.Windows.Forms.Label()
        Me.lbl地区NmFrom = New System.Windows.Forms.Label()
        Me.txt地区To = New NnsTextBox.NnsTextBox()
        Me.txt地区From = New NnsTextBox.NnsTextBox()
        Me.lbl地区 = New System.Windows.Forms.Label()
        Me.lbl料理から = New System.Windows.Forms.Label()
        Me.cbo料理To = New System.Windows.Forms.ComboBox()
        Me.cbo料理From = New System.Windows.Forms.ComboBox()
        Me.lbl料理Note = New System.Windows.Forms.Label()
        Me.lbl料理NmTo = New System.Windows.Forms.Label()
        Me.lbl料理NmFrom = New System.Windows.Forms.Label()
        Me.txt料理To = New NnsTextBox.NnsTextBox()
        Me.txt料理From = New NnsTextBox.NnsTextBox()
        Me.lbl料理 = New System.Windows.Forms.Label()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.gbox_chk_1.SuspendLayout()
        Me.gbox_rbn_1.SuspendLayout()
        Me.gbox_chk_2.SuspendLayout()
        Me.gbox_rbn_2.SuspendLayout()
        Me.gbox_rbn_3.SuspendLayout()
        CType(Me.dgvTest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl店舗
        '
        Me.lbl店舗.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗.Location = New System.Drawing.Point(36, 96)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(150, 28)
        Me.lbl店舗.TabIndex = 0
        Me.lbl店舗.Text = "店舗:"
        Me.lbl店舗.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl店舗.Visible = False
        '
        'CntFP
        '
        Me.CntFP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CntFP.Location = New System.Drawing.Point(0, 612)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 104)
        Me.CntFP.TabIndex = 0
        Me.CntFP.TabStop = False
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.LightGreen
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(4, 60)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(253, 28)
        Me.lbl処理区分.TabIndex = 0
        Me.lbl処理区分.Text = " "
        Me.lbl処理区分.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt店舗From
        '
        Me.txt店舗From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt店舗From.Location = New System.Drawing.Point(184, 96)
        Me.txt店舗From.MaxLength = 5
        Me.txt店舗From.Name = "txt店舗From"
        Me.txt店舗From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt店舗From.NnsDecimal = 0
        Me.txt店舗From.NnsDefault = ""
        Me.txt店舗From.NnsErrValue = False
        Me.txt店舗From.NnsExitCheck = True
        Me.txt店舗From.NnsFormat = "####0"
        Me.txt店舗From.NnsMaxByte = 5
        Me.txt店舗From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt店舗From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt店舗From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt店舗From.NnsMsg = "入力は 0-99999 です。"
        Me.txt店舗From.NnsNextFocus = True
        Me.txt店舗From.NnsOnlyChar = ""
        Me.txt店舗From.NnsSelAll = True
        Me.txt店舗From.Nnsﾏｲﾅｽ = False
        Me.txt店舗From.Size = New System.Drawing.Size(183, 28)
        Me.txt店舗From.TabIndex = 1
        Me.txt店舗From.Tag = "1"
        Me.txt店舗From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗From.Visible = False
        '
        'txt日付From
        '
        Me.txt日付From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt日付From.Location = New System.Drawing.Point(236, 168)
        Me.txt日付From.MaxLength = 8
        Me.txt日付From.Name = "txt日付From"
        Me.txt日付From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt日付From.NnsDecimal = 0
        Me.txt日付From.NnsDefault = ""
        Me.txt日付From.NnsErrValue = False
        Me.txt日付From.NnsExitCheck = True
        Me.txt日付From.NnsFormat = "0000/00/00"
        Me.txt日付From.NnsMaxByte = 8
        Me.txt日付From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt日付From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt日付From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt日付From.NnsMsg = "入力は 日付 です。"
        Me.txt日付From.NnsNextFocus = True
        Me.txt日付From.NnsOnlyChar = ""
        Me.txt日付From.NnsSelAll = True
        Me.txt日付From.Nnsﾏｲﾅｽ = False
        Me.txt日付From.Size = New System.Drawing.Size(183, 28)
        Me.txt日付From.TabIndex = 5
        Me.txt日付From.Tag = "5"
        Me.txt日付From.Text = "12345678901234"
        Me.txt日付From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt日付From.Visible = False
        '
        'lbl日付
        '
        Me.lbl日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付.Location = New System.Drawing.Point(36, 144)
        Me.lbl日付.Name = "lbl日付"
        Me.lbl日付.Size = New System.Drawing.Size(150, 28)
        Me.lbl日付.TabIndex = 56
        Me.lbl日付.Tag = "3"
        Me.lbl日付.Text = "日付:"
        Me.lbl日付.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl日付.Visible = False
        '
        'txt店舗To
        '
        Me.txt店舗To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt店舗To.Location = New System.Drawing.Point(208, 104)
        Me.txt店舗To.MaxLength = 5
        Me.txt店舗To.Name = "txt店舗To"
        Me.txt店舗To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt店舗To.NnsDecimal = 0
        Me.txt店舗To.NnsDefault = ""
        Me.txt店舗To.NnsErrValue = False
        Me.txt店舗To.NnsExitCheck = True
        Me.txt店舗To.NnsFormat = "####0"
        Me.txt店舗To.NnsMaxByte = 5
        Me.txt店舗To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt店舗To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt店舗To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt店舗To.NnsMsg = "入力は 0-99999 です。"
        Me.txt店舗To.NnsNextFocus = True
        Me.txt店舗To.NnsOnlyChar = ""
        Me.txt店舗To.NnsSelAll = True
        Me.txt店舗To.Nnsﾏｲﾅｽ = False
        Me.txt店舗To.Size = New System.Drawing.Size(183, 28)
        Me.txt店舗To.TabIndex = 2
        Me.txt店舗To.Tag = "2"
        Me.txt店舗To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗To.Visible = False
        '
        'lbl店舗から
        '
        Me.lbl店舗から.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗から.Enabled = False
        Me.lbl店舗から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗から.Location = New System.Drawing.Point(388, 96)
        Me.lbl店舗から.Name = "lbl店舗から"
        Me.lbl店舗から.Size = New System.Drawing.Size(30, 28)
        Me.lbl店舗から.TabIndex = 87
        Me.lbl店舗から.Text = "～～"
        Me.lbl店舗から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl店舗から.Visible = False
        '
        'lbl日付NmFrom
        '
        Me.lbl日付NmFrom.AutoEllipsis = True
        Me.lbl日付NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付NmFrom.Location = New System.Drawing.Point(184, 144)
        Me.lbl日付NmFrom.Name = "lbl日付NmFrom"
        Me.lbl日付NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl日付NmFrom.TabIndex = 148
        Me.lbl日付NmFrom.Text = "　"
        Me.lbl日付NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付NmFrom.Visible = False
        '
        'lbl店舗NmFrom
        '
        Me.lbl店舗NmFrom.AutoEllipsis = True
        Me.lbl店舗NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl店舗NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl店舗NmFrom.Location = New System.Drawing.Point(192, 116)
        Me.lbl店舗NmFrom.Name = "lbl店舗NmFrom"
        Me.lbl店舗NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl店舗NmFrom.TabIndex = 150
        Me.lbl店舗NmFrom.Text = "　"
        Me.lbl店舗NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl店舗NmFrom.Visible = False
        '
        'lbl店舗NmTo
        '
        Me.lbl店舗NmTo.AutoEllipsis = True
        Me.lbl店舗NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl店舗NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl店舗NmTo.Location = New System.Drawing.Point(224, 108)
        Me.lbl店舗NmTo.Name = "lbl店舗NmTo"
        Me.lbl店舗NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl店舗NmTo.TabIndex = 160
        Me.lbl店舗NmTo.Text = "　"
        Me.lbl店舗NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl店舗NmTo.Visible = False
        '
        'gbox_chk_1
        '
        Me.gbox_chk_1.Controls.Add(Me.chk1_8)
        Me.gbox_chk_1.Controls.Add(Me.chk1_7)
        Me.gbox_chk_1.Controls.Add(Me.chk1_6)
        Me.gbox_chk_1.Controls.Add(Me.chk1_5)
        Me.gbox_chk_1.Controls.Add(Me.chk1_4)
        Me.gbox_chk_1.Controls.Add(Me.chk1_3)
        Me.gbox_chk_1.Controls.Add(Me.chk1_2)
        Me.gbox_chk_1.Controls.Add(Me.chk1_1)
        Me.gbox_chk_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_chk_1.Location = New System.Drawing.Point(448, 96)
        Me.gbox_chk_1.Name = "gbox_chk_1"
        Me.gbox_chk_1.Size = New System.Drawing.Size(344, 62)
        Me.gbox_chk_1.TabIndex = 31
        Me.gbox_chk_1.TabStop = False
        Me.gbox_chk_1.Tag = "0"
        Me.gbox_chk_1.Text = "GroupBox_CHK1"
        Me.gbox_chk_1.Visible = False
        '
        'chk1_8
        '
        Me.chk1_8.AutoSize = True
        Me.chk1_8.Location = New System.Drawing.Point(268, 20)
        Me.chk1_8.Name = "chk1_8"
        Me.chk1_8.Size = New System.Drawing.Size(137, 25)
        Me.chk1_8.TabIndex = 8
        Me.chk1_8.Tag = "0"
        Me.chk1_8.Text = "CheckBox5"
        Me.chk1_8.UseVisualStyleBackColor = True
        Me.chk1_8.Visible = False
        '
        'chk1_7
        '
        Me.chk1_7.AutoSize = True
        Me.chk1_7.Location = New System.Drawing.Point(244, 20)
        Me.chk1_7.Name = "chk1_7"
        Me.chk1_7.Size = New System.Drawing.Size(137, 25)
        Me.chk1_7.TabIndex = 7
        Me.chk1_7.Tag = "0"
        Me.chk1_7.Text = "CheckBox5"
        Me.chk1_7.UseVisualStyleBackColor = True
        Me.chk1_7.Visible = False
        '
        'chk1_6
        '
        Me.chk1_6.AutoSize = True
        Me.chk1_6.Location = New System.Drawing.Point(224, 20)
        Me.chk1_6.Name = "chk1_6"
        Me.chk1_6.Size = New System.Drawing.Size(137, 25)
        Me.chk1_6.TabIndex = 6
        Me.chk1_6.Tag = "0"
        Me.chk1_6.Text = "CheckBox5"
        Me.chk1_6.UseVisualStyleBackColor = True
        Me.chk1_6.Visible = False
        '
        'chk1_5
        '
        Me.chk1_5.AutoSize = True
        Me.chk1_5.Location = New System.Drawing.Point(192, 20)
        Me.chk1_5.Name = "chk1_5"
        Me.chk1_5.Size = New System.Drawing.Size(137, 25)
        Me.chk1_5.TabIndex = 5
        Me.chk1_5.Tag = "0"
        Me.chk1_5.Text = "CheckBox5"
        Me.chk1_5.UseVisualStyleBackColor = True
        Me.chk1_5.Visible = False
        '
        'chk1_4
        '
        Me.chk1_4.AutoSize = True
        Me.chk1_4.Location = New System.Drawing.Point(156, 20)
        Me.chk1_4.Name = "chk1_4"
        Me.chk1_4.Size = New System.Drawing.Size(137, 25)
        Me.chk1_4.TabIndex = 4
        Me.chk1_4.Tag = "0"
        Me.chk1_4.Text = "CheckBox4"
        Me.chk1_4.UseVisualStyleBackColor = True
        Me.chk1_4.Visible = False
        '
        'chk1_3
        '
        Me.chk1_3.AutoSize = True
        Me.chk1_3.Location = New System.Drawing.Point(96, 20)
        Me.chk1_3.Name = "chk1_3"
        Me.chk1_3.Size = New System.Drawing.Size(137, 25)
        Me.chk1_3.TabIndex = 3
        Me.chk1_3.Tag = "0"
        Me.chk1_3.Text = "CheckBox3"
        Me.chk1_3.UseVisualStyleBackColor = True
        Me.chk1_3.Visible = False
        '
        'chk1_2
        '
        Me.chk1_2.AutoSize = True
        Me.chk1_2.Location = New System.Drawing.Point(44, 20)
        Me.chk1_2.Name = "chk1_2"
        Me.chk1_2.Size = New System.Drawing.Size(137, 25)
        Me.chk1_2.TabIndex = 2
        Me.chk1_2.Tag = "0"
        Me.chk1_2.Text = "CheckBox2"
        Me.chk1_2.UseVisualStyleBackColor = True
        Me.chk1_2.Visible = False
        '
        'chk1_1
        '
        Me.chk1_1.AutoSize = True
        Me.chk1_1.Location = New System.Drawing.Point(12, 20)
        Me.chk1_1.Name = "chk1_1"
        Me.chk1_1.Size = New System.Drawing.Size(137, 25)
        Me.chk1_1.TabIndex = 1
        Me.chk1_1.Tag = "0"
        Me.chk1_1.Text = "CheckBox1"
        Me.chk1_1.UseVisualStyleBackColor = True
        Me.chk1_1.Visible = False
        '
        'cbo店舗From
        '
        Me.cbo店舗From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo店舗From.FormattingEnabled = True
        Me.cbo店舗From.IntegralHeight = False
        Me.cbo店舗From.Location = New System.Drawing.Point(368, 96)
        Me.cbo店舗From.Name = "cbo店舗From"
        Me.cbo店舗From.Size = New System.Drawing.Size(20, 28)
        Me.cbo店舗From.TabIndex = 270
        Me.cbo店舗From.TabStop = False
        Me.cbo店舗From.Visible = False
        '
        'cbo店舗To
        '
        Me.cbo店舗To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo店舗To.FormattingEnabled = True
        Me.cbo店舗To.IntegralHeight = False
        Me.cbo店舗To.Location = New System.Drawing.Point(420, 96)
        Me.cbo店舗To.Name = "cbo店舗To"
        Me.cbo店舗To.Size = New System.Drawing.Size(20, 28)
        Me.cbo店舗To.TabIndex = 283
        Me.cbo店舗To.TabStop = False
        Me.cbo店舗To.Visible = False
        '
        'cbo日付From
        '
        Me.cbo日付From.DropDownWidth = 19
        Me.cbo日付From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo日付From.FormattingEnabled = True
        Me.cbo日付From.IntegralHeight = False
        Me.cbo日付From.Location = New System.Drawing.Point(0, 141)
        Me.cbo日付From.Name = "cbo日付From"
        Me.cbo日付From.Size = New System.Drawing.Size(20, 28)
        Me.cbo日付From.TabIndex = 296
        Me.cbo日付From.TabStop = False
        Me.cbo日付From.Tag = "5"
        Me.cbo日付From.Visible = False
        '
        'lbl店舗Note
        '
        Me.lbl店舗Note.AutoEllipsis = True
        Me.lbl店舗Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl店舗Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl店舗Note.Location = New System.Drawing.Point(32, 116)
        Me.lbl店舗Note.Name = "lbl店舗Note"
        Me.lbl店舗Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl店舗Note.TabIndex = 297
        Me.lbl店舗Note.Text = "　"
        Me.lbl店舗Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl店舗Note.Visible = False
        '
        'lbl日付Note
        '
        Me.lbl日付Note.AutoEllipsis = True
        Me.lbl日付Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付Note.Location = New System.Drawing.Point(200, 160)
        Me.lbl日付Note.Name = "lbl日付Note"
        Me.lbl日付Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl日付Note.TabIndex = 298
        Me.lbl日付Note.Text = "　"
        Me.lbl日付Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付Note.Visible = False
        '
        'txt日付To
        '
        Me.txt日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt日付To.Location = New System.Drawing.Point(228, 156)
        Me.txt日付To.MaxLength = 8
        Me.txt日付To.Name = "txt日付To"
        Me.txt日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt日付To.NnsDecimal = 0
        Me.txt日付To.NnsDefault = ""
        Me.txt日付To.NnsErrValue = False
        Me.txt日付To.NnsExitCheck = True
        Me.txt日付To.NnsFormat = "0000/00/00"
        Me.txt日付To.NnsMaxByte = 8
        Me.txt日付To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt日付To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt日付To.NnsMsg = "入力は 日付 です。"
        Me.txt日付To.NnsNextFocus = True
        Me.txt日付To.NnsOnlyChar = ""
        Me.txt日付To.NnsSelAll = True
        Me.txt日付To.Nnsﾏｲﾅｽ = False
        Me.txt日付To.Size = New System.Drawing.Size(183, 28)
        Me.txt日付To.TabIndex = 6
        Me.txt日付To.Tag = "6"
        Me.txt日付To.Text = "12345678901234"
        Me.txt日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt日付To.Visible = False
        '
        'CntHP
        '
        Me.CntHP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'gbox_rbn_1
        '
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_8)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_7)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_6)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_5)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_4)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_3)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_2)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_1)
        Me.Controls.Add(Me.lbl時間帯から)
        Me.Controls.Add(Me.cbo時間帯To)
        Me.Controls.Add(Me.cbo時間帯From)
        Me.Controls.Add(Me.lbl時間帯Note)
        Me.Controls.Add(Me.lbl時間帯NmTo)
        Me.Controls.Add(Me.lbl時間帯NmFrom)
        Me.Controls.Add(Me.txt時間帯To)
        Me.Controls.Add(Me.txt時間帯From)
        Me.Controls.Add(Me.lbl時間帯)
        Me.Controls.Add(Me.lbl食事場所Note)
        Me.Controls.Add(Me.lbl食事場所NmFrom)
        Me.Controls.Add(Me.lbl食事場所NmTo)
        Me.gbox_rbn_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_1.Location = New System.Drawing.Point(464, 288)
        Me.gbox_rbn_1.Name = "gbox_rbn_1"
        Me.gbox_rbn_1.Size = New System.Drawing.Size(384, 62)
        Me.gbox_rbn_1.TabIndex = 33
        Me.gbox_rbn_1.TabStop = False
        Me.gbox_rbn_1.Tag = "0"
        Me.gbox_rbn_1.Text = "GroupBox_rbn1"
        Me.gbox_rbn_1.Visible = False
        '
        'rbn1_8
        '
        Me.rbn1_8.Location = New System.Drawing.Point(136, 28)
        Me.rbn1_8.Name = "rbn1_8"
        Me.rbn1_8.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_8.TabIndex = 8
        Me.rbn1_8.TabStop = True
        Me.rbn1_8.Tag = "0"
        Me.rbn1_8.Text = "RadioButton4"
        Me.rbn1_8.UseVisualStyleBackColor = True
        Me.rbn1_8.Visible = False
        '
        'rbn1_7
        '
        Me.rbn1_7.Location = New System.Drawing.Point(220, 28)
        Me.rbn1_7.Name = "rbn1_7"
        Me.rbn1_7.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_7.TabIndex = 7
        Me.rbn1_7.TabStop = True
        Me.rbn1_7.Tag = "0"
        Me.rbn1_7.Text = "RadioButton4"
        Me.rbn1_7.UseVisualStyleBackColor = True
        Me.rbn1_7.Visible = False
        '
        'rbn1_6
        '
        Me.rbn1_6.Location = New System.Drawing.Point(244, 24)
        Me.rbn1_6.Name = "rbn1_6"
        Me.rbn1_6.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_6.TabIndex = 6
        Me.rbn1_6.TabStop = True
        Me.rbn1_6.Tag = "0"
        Me.rbn1_6.Text = "RadioButton4"
        Me.rbn1_6.UseVisualStyleBackColor = True
        Me.rbn1_6.Visible = False
        '
        'rbn1_5
        '
        Me.rbn1_5.Location = New System.Drawing.Point(68, 24)
        Me.rbn1_5.Name = "rbn1_5"
        Me.rbn1_5.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_5.TabIndex = 5
        Me.rbn1_5.TabStop = True
        Me.rbn1_5.Tag = "0"
        Me.rbn1_5.Text = "RadioButton4"
        Me.rbn1_5.UseVisualStyleBackColor = True
        Me.rbn1_5.Visible = False
        '
        'rbn1_4
        '
        Me.rbn1_4.Location = New System.Drawing.Point(228, 16)
        Me.rbn1_4.Name = "rbn1_4"
        Me.rbn1_4.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_4.TabIndex = 4
        Me.rbn1_4.TabStop = True
        Me.rbn1_4.Tag = "0"
        Me.rbn1_4.Text = "RadioButton4"
        Me.rbn1_4.UseVisualStyleBackColor = True
        Me.rbn1_4.Visible = False
        '
        'rbn1_3
        '
        Me.rbn1_3.Location = New System.Drawing.Point(92, 24)
        Me.rbn1_3.Name = "rbn1_3"
        Me.rbn1_3.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_3.TabIndex = 3
        Me.rbn1_3.TabStop = True
        Me.rbn1_3.Tag = "0"
        Me.rbn1_3.Text = "RadioButton3"
        Me.rbn1_3.UseVisualStyleBackColor = True
        Me.rbn1_3.Visible = False
        '
        'rbn1_2
        '
        Me.rbn1_2.Location = New System.Drawing.Point(52, 24)
        Me.rbn1_2.Name = "rbn1_2"
        Me.rbn1_2.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_2.TabIndex = 2
        Me.rbn1_2.TabStop = True
        Me.rbn1_2.Tag = "0"
        Me.rbn1_2.Text = "RadioButton2"
        Me.rbn1_2.UseVisualStyleBackColor = True
        Me.rbn1_2.Visible = False
        '
        'rbn1_1
        '
        Me.rbn1_1.Location = New System.Drawing.Point(12, 24)
        Me.rbn1_1.Name = "rbn1_1"
        Me.rbn1_1.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_1.TabIndex = 1
        Me.rbn1_1.TabStop = True
        Me.rbn1_1.Tag = "0"
        Me.rbn1_1.Text = "RadioButton1"
        Me.rbn1_1.UseVisualStyleBackColor = True
        Me.rbn1_1.Visible = False
        '
        'lbl時間帯から
        '
        Me.lbl時間帯から.BackColor = System.Drawing.Color.Transparent
        Me.lbl時間帯から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl時間帯から.Enabled = False
        Me.lbl時間帯から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl時間帯から.Location = New System.Drawing.Point(404, 100)
        Me.lbl時間帯から.Name = "lbl時間帯から"
        Me.lbl時間帯から.Size = New System.Drawing.Size(30, 28)
        Me.lbl時間帯から.TabIndex = 575
        Me.lbl時間帯から.Text = "～～"
        Me.lbl時間帯から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl時間帯から.Visible = False
        '
        'cbo時間帯To
        '
        Me.cbo時間帯To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo時間帯To.FormattingEnabled = True
        Me.cbo時間帯To.IntegralHeight = False
        Me.cbo時間帯To.Location = New System.Drawing.Point(436, 100)
        Me.cbo時間帯To.Name = "cbo時間帯To"
        Me.cbo時間帯To.Size = New System.Drawing.Size(20, 28)
        Me.cbo時間帯To.TabIndex = 574
        Me.cbo時間帯To.TabStop = False
        Me.cbo時間帯To.Visible = False
        '
        'cbo時間帯From
        '
        Me.cbo時間帯From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo時間帯From.FormattingEnabled = True
        Me.cbo時間帯From.IntegralHeight = False
        Me.cbo時間帯From.Location = New System.Drawing.Point(384, 100)
        Me.cbo時間帯From.Name = "cbo時間帯From"
        Me.cbo時間帯From.Size = New System.Drawing.Size(20, 28)
        Me.cbo時間帯From.TabIndex = 573
        Me.cbo時間帯From.TabStop = False
        Me.cbo時間帯From.Visible = False
        '
        'lbl時間帯Note
        '
        Me.lbl時間帯Note.AutoEllipsis = True
        Me.lbl時間帯Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl時間帯Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl時間帯Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl時間帯Note.Location = New System.Drawing.Point(36, 120)
        Me.lbl時間帯Note.Name = "lbl時間帯Note"
        Me.lbl時間帯Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl時間帯Note.TabIndex = 572
        Me.lbl時間帯Note.Text = "　"
        Me.lbl時間帯Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl時間帯Note.Visible = False
        '
        'lbl時間帯NmTo
        '
        Me.lbl時間帯NmTo.AutoEllipsis = True
        Me.lbl時間帯NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl時間帯NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl時間帯NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl時間帯NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl時間帯NmTo.Location = New System.Drawing.Point(204, 112)
        Me.lbl時間帯NmTo.Name = "lbl時間帯NmTo"
        Me.lbl時間帯NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl時間帯NmTo.TabIndex = 571
        Me.lbl時間帯NmTo.Text = "　"
        Me.lbl時間帯NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl時間帯NmTo.Visible = False
        '
        'lbl時間帯NmFrom
        '
        Me.lbl時間帯NmFrom.AutoEllipsis = True
        Me.lbl時間帯NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl時間帯NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl時間帯NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl時間帯NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl時間帯NmFrom.Location = New System.Drawing.Point(196, 104)
        Me.lbl時間帯NmFrom.Name = "lbl時間帯NmFrom"
        Me.lbl時間帯NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl時間帯NmFrom.TabIndex = 570
        Me.lbl時間帯NmFrom.Text = "　"
        Me.lbl時間帯NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl時間帯NmFrom.Visible = False
        '
        'txt時間帯To
        '
        Me.txt時間帯To.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt時間帯To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt時間帯To.Location = New System.Drawing.Point(176, 100)
        Me.txt時間帯To.MaxLength = 5
        Me.txt時間帯To.Name = "txt時間帯To"
        Me.txt時間帯To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt時間帯To.NnsDecimal = 0
        Me.txt時間帯To.NnsDefault = ""
        Me.txt時間帯To.NnsErrValue = False
        Me.txt時間帯To.NnsExitCheck = True
        Me.txt時間帯To.NnsFormat = "####0"
        Me.txt時間帯To.NnsMaxByte = 5
        Me.txt時間帯To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt時間帯To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt時間帯To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt時間帯To.NnsMsg = "入力は 0-99999 です。"
        Me.txt時間帯To.NnsNextFocus = True
        Me.txt時間帯To.NnsOnlyChar = ""
        Me.txt時間帯To.NnsSelAll = True
        Me.txt時間帯To.Nnsﾏｲﾅｽ = False
        Me.txt時間帯To.Size = New System.Drawing.Size(183, 26)
        Me.txt時間帯To.TabIndex = 569
        Me.txt時間帯To.Tag = "24"
        Me.txt時間帯To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt時間帯To.Visible = False
        '
        'txt時間帯From
        '
        Me.txt時間帯From.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt時間帯From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt時間帯From.Location = New System.Drawing.Point(156, 96)
        Me.txt時間帯From.MaxLength = 5
        Me.txt時間帯From.Name = "txt時間帯From"
        Me.txt時間帯From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt時間帯From.NnsDecimal = 0
        Me.txt時間帯From.NnsDefault = ""
        Me.txt時間帯From.NnsErrValue = False
        Me.txt時間帯From.NnsExitCheck = True
        Me.txt時間帯From.NnsFormat = "####0"
        Me.txt時間帯From.NnsMaxByte = 5
        Me.txt時間帯From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt時間帯From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt時間帯From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt時間帯From.NnsMsg = "入力は 0-99999 です。"
        Me.txt時間帯From.NnsNextFocus = True
        Me.txt時間帯From.NnsOnlyChar = ""
        Me.txt時間帯From.NnsSelAll = True
        Me.txt時間帯From.Nnsﾏｲﾅｽ = False
        Me.txt時間帯From.Size = New System.Drawing.Size(183, 26)
        Me.txt時間帯From.TabIndex = 568
        Me.txt時間帯From.Tag = "23"
        Me.txt時間帯From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt時間帯From.Visible = False
        '
        'lbl時間帯
        '
        Me.lbl時間帯.BackColor = System.Drawing.Color.Transparent
        Me.lbl時間帯.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl時間帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl時間帯.Location = New System.Drawing.Point(8, 92)
        Me.lbl時間帯.Name = "lbl時間帯"
        Me.lbl時間帯.Size = New System.Drawing.Size(150, 28)
        Me.lbl時間帯.TabIndex = 567
        Me.lbl時間帯.Text = "時間帯:"
        Me.lbl時間帯.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl時間帯.Visible = False
        '
        'lbl食事場所Note
        '
        Me.lbl食事場所Note.AutoEllipsis = True
        Me.lbl食事場所Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl食事場所Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl食事場所Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl食事場所Note.Location = New System.Drawing.Point(20, 76)
        Me.lbl食事場所Note.Name = "lbl食事場所Note"
        Me.lbl食事場所Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl食事場所Note.TabIndex = 563
        Me.lbl食事場所Note.Text = "　"
        Me.lbl食事場所Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl食事場所Note.Visible = False
        '
        'lbl食事場所NmFrom
        '
        Me.lbl食事場所NmFrom.AutoEllipsis = True
        Me.lbl食事場所NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl食事場所NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl食事場所NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl食事場所NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl食事場所NmFrom.Location = New System.Drawing.Point(212, 68)
        Me.lbl食事場所NmFrom.Name = "lbl食事場所NmFrom"
        Me.lbl食事場所NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl食事場所NmFrom.TabIndex = 562
        Me.lbl食事場所NmFrom.Text = "　"
        Me.lbl食事場所NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl食事場所NmFrom.Visible = False
        '
        'lbl食事場所NmTo
        '
        Me.lbl食事場所NmTo.AutoEllipsis = True
        Me.lbl食事場所NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl食事場所NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl食事場所NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl食事場所NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl食事場所NmTo.Location = New System.Drawing.Point(180, 76)
        Me.lbl食事場所NmTo.Name = "lbl食事場所NmTo"
        Me.lbl食事場所NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl食事場所NmTo.TabIndex = 561
        Me.lbl食事場所NmTo.Text = "　"
        Me.lbl食事場所NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl食事場所NmTo.Visible = False
        '
        'lbl手配
        '
        Me.lbl手配.BackColor = System.Drawing.Color.Transparent
        Me.lbl手配.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl手配.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl手配.Location = New System.Drawing.Point(456, 436)
        Me.lbl手配.Name = "lbl手配"
        Me.lbl手配.Size = New System.Drawing.Size(150, 28)
        Me.lbl手配.TabIndex = 549
        Me.lbl手配.Text = "手配会社:"
        Me.lbl手配.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl手配.Visible = False
        '
        'lbl手配Note
        '
        Me.lbl手配Note.AutoEllipsis = True
        Me.lbl手配Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl手配Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl手配Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl手配Note.Location = New System.Drawing.Point(520, 452)
        Me.lbl手配Note.Name = "lbl手配Note"
        Me.lbl手配Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl手配Note.TabIndex = 554
        Me.lbl手配Note.Text = "　"
        Me.lbl手配Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl手配Note.Visible = False
        '
        'txt手配From
        '
        Me.txt手配From.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt手配From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt手配From.Location = New System.Drawing.Point(628, 436)
        Me.txt手配From.MaxLength = 5
        Me.txt手配From.Name = "txt手配From"
        Me.txt手配From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt手配From.NnsDecimal = 0
        Me.txt手配From.NnsDefault = ""
        Me.txt手配From.NnsErrValue = False
        Me.txt手配From.NnsExitCheck = True
        Me.txt手配From.NnsFormat = "####0"
        Me.txt手配From.NnsMaxByte = 5
        Me.txt手配From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt手配From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt手配From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt手配From.NnsMsg = "入力は 0-99999 です。"
        Me.txt手配From.NnsNextFocus = True
        Me.txt手配From.NnsOnlyChar = ""
        Me.txt手配From.NnsSelAll = True
        Me.txt手配From.Nnsﾏｲﾅｽ = False
        Me.txt手配From.Size = New System.Drawing.Size(183, 26)
        Me.txt手配From.TabIndex = 550
        Me.txt手配From.Tag = "19"
        Me.txt手配From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt手配From.Visible = False
        '
        'txt手配To
        '
        Me.txt手配To.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt手配To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt手配To.Location = New System.Drawing.Point(636, 440)
        Me.txt手配To.MaxLength = 5
        Me.txt手配To.Name = "txt手配To"
        Me.txt手配To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt手配To.NnsDecimal = 0
        Me.txt手配To.NnsDefault = ""
        Me.txt手配To.NnsErrValue = False
        Me.txt手配To.NnsExitCheck = True
        Me.txt手配To.NnsFormat = "####0"
        Me.txt手配To.NnsMaxByte = 5
        Me.txt手配To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt手配To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt手配To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt手配To.NnsMsg = "入力は 0-99999 です。"
        Me.txt手配To.NnsNextFocus = True
        Me.txt手配To.NnsOnlyChar = ""
        Me.txt手配To.NnsSelAll = True
        Me.txt手配To.Nnsﾏｲﾅｽ = False
        Me.txt手配To.Size = New System.Drawing.Size(183, 26)
        Me.txt手配To.TabIndex = 551
        Me.txt手配To.Tag = "20"
        Me.txt手配To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt手配To.Visible = False
        '
        'lbl手配NmTo
        '
        Me.lbl手配NmTo.AutoEllipsis = True
        Me.lbl手配NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl手配NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl手配NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl手配NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl手配NmTo.Location = New System.Drawing.Point(636, 444)
        Me.lbl手配NmTo.Name = "lbl手配NmTo"
        Me.lbl手配NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl手配NmTo.TabIndex = 552
        Me.lbl手配NmTo.Text = "　"
        Me.lbl手配NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl手配NmTo.Visible = False
        '
        'lbl手配NmFrom
        '
        Me.lbl手配NmFrom.AutoEllipsis = True
        Me.lbl手配NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl手配NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl手配NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl手配NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl手配NmFrom.Location = New System.Drawing.Point(632, 448)
        Me.lbl手配NmFrom.Name = "lbl手配NmFrom"
        Me.lbl手配NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl手配NmFrom.TabIndex = 553
        Me.lbl手配NmFrom.Text = "　"
        Me.lbl手配NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl手配NmFrom.Visible = False
        '
        'cbo手配From
        '
        Me.cbo手配From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo手配From.FormattingEnabled = True
        Me.cbo手配From.IntegralHeight = False
        Me.cbo手配From.Location = New System.Drawing.Point(840, 432)
        Me.cbo手配From.Name = "cbo手配From"
        Me.cbo手配From.Size = New System.Drawing.Size(20, 28)
        Me.cbo手配From.TabIndex = 555
        Me.cbo手配From.TabStop = False
        Me.cbo手配From.Visible = False
        '
        'cbo手配To
        '
        Me.cbo手配To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo手配To.FormattingEnabled = True
        Me.cbo手配To.IntegralHeight = False
        Me.cbo手配To.Location = New System.Drawing.Point(884, 432)
        Me.cbo手配To.Name = "cbo手配To"
        Me.cbo手配To.Size = New System.Drawing.Size(20, 28)
        Me.cbo手配To.TabIndex = 556
        Me.cbo手配To.TabStop = False
        Me.cbo手配To.Visible = False
        '
        'lbl手配から
        '
        Me.lbl手配から.BackColor = System.Drawing.Color.Transparent
        Me.lbl手配から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl手配から.Enabled = False
        Me.lbl手配から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl手配から.Location = New System.Drawing.Point(856, 428)
        Me.lbl手配から.Name = "lbl手配から"
        Me.lbl手配から.Size = New System.Drawing.Size(30, 28)
        Me.lbl手配から.TabIndex = 557
        Me.lbl手配から.Text = "～～"
        Me.lbl手配から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl手配から.Visible = False
        '
        'lbl食事場所から
        '
        Me.lbl食事場所から.BackColor = System.Drawing.Color.Transparent
        Me.lbl食事場所から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl食事場所から.Enabled = False
        Me.lbl食事場所から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl食事場所から.Location = New System.Drawing.Point(852, 468)
        Me.lbl食事場所から.Name = "lbl食事場所から"
        Me.lbl食事場所から.Size = New System.Drawing.Size(30, 28)
        Me.lbl食事場所から.TabIndex = 566
        Me.lbl食事場所から.Text = "～～"
        Me.lbl食事場所から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl食事場所から.Visible = False
        '
        'txt食事場所From
        '
        Me.txt食事場所From.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt食事場所From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt食事場所From.Location = New System.Drawing.Point(628, 464)
        Me.txt食事場所From.MaxLength = 5
        Me.txt食事場所From.Name = "txt食事場所From"
        Me.txt食事場所From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt食事場所From.NnsDecimal = 0
        Me.txt食事場所From.NnsDefault = ""
        Me.txt食事場所From.NnsErrValue = False
        Me.txt食事場所From.NnsExitCheck = True
        Me.txt食事場所From.NnsFormat = "####0"
        Me.txt食事場所From.NnsMaxByte = 5
        Me.txt食事場所From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt食事場所From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt食事場所From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt食事場所From.NnsMsg = "入力は 0-99999 です。"
        Me.txt食事場所From.NnsNextFocus = True
        Me.txt食事場所From.NnsOnlyChar = ""
        Me.txt食事場所From.NnsSelAll = True
        Me.txt食事場所From.Nnsﾏｲﾅｽ = False
        Me.txt食事場所From.Size = New System.Drawing.Size(183, 26)
        Me.txt食事場所From.TabIndex = 559
        Me.txt食事場所From.Tag = "21"
        Me.txt食事場所From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt食事場所From.Visible = False
        '
        'lbl食事場所
        '
        Me.lbl食事場所.BackColor = System.Drawing.Color.Transparent
        Me.lbl食事場所.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl食事場所.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl食事場所.Location = New System.Drawing.Point(464, 464)
        Me.lbl食事場所.Name = "lbl食事場所"
        Me.lbl食事場所.Size = New System.Drawing.Size(150, 28)
        Me.lbl食事場所.TabIndex = 558
        Me.lbl食事場所.Text = "食事場所:"
        Me.lbl食事場所.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl食事場所.Visible = False
        '
        'cbo食事場所From
        '
        Me.cbo食事場所From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo食事場所From.FormattingEnabled = True
        Me.cbo食事場所From.IntegralHeight = False
        Me.cbo食事場所From.Location = New System.Drawing.Point(832, 472)
        Me.cbo食事場所From.Name = "cbo食事場所From"
        Me.cbo食事場所From.Size = New System.Drawing.Size(20, 28)
        Me.cbo食事場所From.TabIndex = 564
        Me.cbo食事場所From.TabStop = False
        Me.cbo食事場所From.Visible = False
        '
        'txt食事場所To
        '
        Me.txt食事場所To.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt食事場所To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt食事場所To.Location = New System.Drawing.Point(644, 476)
        Me.txt食事場所To.MaxLength = 5
        Me.txt食事場所To.Name = "txt食事場所To"
        Me.txt食事場所To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt食事場所To.NnsDecimal = 0
        Me.txt食事場所To.NnsDefault = ""
        Me.txt食事場所To.NnsErrValue = False
        Me.txt食事場所To.NnsExitCheck = True
        Me.txt食事場所To.NnsFormat = "####0"
        Me.txt食事場所To.NnsMaxByte = 5
        Me.txt食事場所To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt食事場所To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt食事場所To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt食事場所To.NnsMsg = "入力は 0-99999 です。"
        Me.txt食事場所To.NnsNextFocus = True
        Me.txt食事場所To.NnsOnlyChar = ""
        Me.txt食事場所To.NnsSelAll = True
        Me.txt食事場所To.Nnsﾏｲﾅｽ = False
        Me.txt食事場所To.Size = New System.Drawing.Size(183, 26)
        Me.txt食事場所To.TabIndex = 560
        Me.txt食事場所To.Tag = "22"
        Me.txt食事場所To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt食事場所To.Visible = False
        '
        'lbl日付から
        '
        Me.lbl日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付から.Enabled = False
        Me.lbl日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付から.Location = New System.Drawing.Point(20, 140)
        Me.lbl日付から.Name = "lbl日付から"
        Me.lbl日付から.Size = New System.Drawing.Size(30, 28)
        Me.lbl日付から.TabIndex = 324
        Me.lbl日付から.Text = "～～"
        Me.lbl日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl日付から.Visible = False
        '
        'cbo日付To
        '
        Me.cbo日付To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo日付To.FormattingEnabled = True
        Me.cbo日付To.IntegralHeight = False
        Me.cbo日付To.Location = New System.Drawing.Point(52, 140)
        Me.cbo日付To.Name = "cbo日付To"
        Me.cbo日付To.Size = New System.Drawing.Size(20, 28)
        Me.cbo日付To.TabIndex = 325
        Me.cbo日付To.TabStop = False
        Me.cbo日付To.Tag = "6"
        Me.cbo日付To.Visible = False
        '
        'lbl日付NmTo
        '
        Me.lbl日付NmTo.AutoEllipsis = True
        Me.lbl日付NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付NmTo.Location = New System.Drawing.Point(204, 148)
        Me.lbl日付NmTo.Name = "lbl日付NmTo"
        Me.lbl日付NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl日付NmTo.TabIndex = 326
        Me.lbl日付NmTo.Text = "　"
        Me.lbl日付NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付NmTo.Visible = False
        '
        'lbl年月NmFrom
        '
        Me.lbl年月NmFrom.AutoEllipsis = True
        Me.lbl年月NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmFrom.Location = New System.Drawing.Point(132, 204)
        Me.lbl年月NmFrom.Name = "lbl年月NmFrom"
        Me.lbl年月NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl年月NmFrom.TabIndex = 329
        Me.lbl年月NmFrom.Text = "　"
        Me.lbl年月NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月NmFrom.Visible = False
        '
        'lbl年月
        '
        Me.lbl年月.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月.Location = New System.Drawing.Point(20, 180)
        Me.lbl年月.Name = "lbl年月"
        Me.lbl年月.Size = New System.Drawing.Size(150, 28)
        Me.lbl年月.TabIndex = 328
        Me.lbl年月.Tag = "3"
        Me.lbl年月.Text = "年月:"
        Me.lbl年月.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl年月.Visible = False
        '
        'txt年月From
        '
        Me.txt年月From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月From.Location = New System.Drawing.Point(112, 204)
        Me.txt年月From.MaxLength = 8
        Me.txt年月From.Name = "txt年月From"
        Me.txt年月From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt年月From.NnsDecimal = 0
        Me.txt年月From.NnsDefault = ""
        Me.txt年月From.NnsErrValue = False
        Me.txt年月From.NnsExitCheck = True
        Me.txt年月From.NnsFormat = "0000/00"
        Me.txt年月From.NnsMaxByte = 8
        Me.txt年月From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月From.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt年月From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.年月
        Me.txt年月From.NnsMsg = "入力は 年月 です。"
        Me.txt年月From.NnsNextFocus = True
        Me.txt年月From.NnsOnlyChar = ""
        Me.txt年月From.NnsSelAll = True
        Me.txt年月From.Nnsﾏｲﾅｽ = False
        Me.txt年月From.Size = New System.Drawing.Size(183, 28)
        Me.txt年月From.TabIndex = 3
        Me.txt年月From.Tag = "3"
        Me.txt年月From.Text = "12345678901234"
        Me.txt年月From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月From.Visible = False
        '
        'lbl年月Note
        '
        Me.lbl年月Note.AutoEllipsis = True
        Me.lbl年月Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl年月Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月Note.Location = New System.Drawing.Point(104, 224)
        Me.lbl年月Note.Name = "lbl年月Note"
        Me.lbl年月Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl年月Note.TabIndex = 330
        Me.lbl年月Note.Text = "　"
        Me.lbl年月Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月Note.Visible = False
        '
        'cbo年月From
        '
        Me.cbo年月From.DropDownWidth = 19
        Me.cbo年月From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月From.FormattingEnabled = True
        Me.cbo年月From.IntegralHeight = False
        Me.cbo年月From.Location = New System.Drawing.Point(72, 212)
        Me.cbo年月From.Name = "cbo年月From"
        Me.cbo年月From.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月From.TabIndex = 0
        Me.cbo年月From.TabStop = False
        Me.cbo年月From.Tag = "3"
        Me.cbo年月From.Visible = False
        '
        'lbl年月から
        '
        Me.lbl年月から.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月から.Enabled = False
        Me.lbl年月から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月から.Location = New System.Drawing.Point(184, 188)
        Me.lbl年月から.Name = "lbl年月から"
        Me.lbl年月から.Size = New System.Drawing.Size(30, 28)
        Me.lbl年月から.TabIndex = 332
        Me.lbl年月から.Text = "～～"
        Me.lbl年月から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月から.Visible = False
        '
        'cbo年月To
        '
        Me.cbo年月To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月To.FormattingEnabled = True
        Me.cbo年月To.IntegralHeight = False
        Me.cbo年月To.Location = New System.Drawing.Point(52, 212)
        Me.cbo年月To.Name = "cbo年月To"
        Me.cbo年月To.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月To.TabIndex = 0
        Me.cbo年月To.TabStop = False
        Me.cbo年月To.Tag = "4"
        Me.cbo年月To.Visible = False
        '
        'txt年月To
        '
        Me.txt年月To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月To.Location = New System.Drawing.Point(116, 216)
        Me.txt年月To.MaxLength = 8
        Me.txt年月To.Name = "txt年月To"
        Me.txt年月To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt年月To.NnsDecimal = 0
        Me.txt年月To.NnsDefault = ""
        Me.txt年月To.NnsErrValue = False
        Me.txt年月To.NnsExitCheck = True
        Me.txt年月To.NnsFormat = "0000/00"
        Me.txt年月To.NnsMaxByte = 8
        Me.txt年月To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月To.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt年月To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.年月
        Me.txt年月To.NnsMsg = "入力は 年月 です。"
        Me.txt年月To.NnsNextFocus = True
        Me.txt年月To.NnsOnlyChar = ""
        Me.txt年月To.NnsSelAll = True
        Me.txt年月To.Nnsﾏｲﾅｽ = False
        Me.txt年月To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月To.TabIndex = 4
        Me.txt年月To.Tag = "4"
        Me.txt年月To.Text = "12345678901234"
        Me.txt年月To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月To.Visible = False
        '
        'lbl年月NmTo
        '
        Me.lbl年月NmTo.AutoEllipsis = True
        Me.lbl年月NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmTo.Location = New System.Drawing.Point(80, 228)
        Me.lbl年月NmTo.Name = "lbl年月NmTo"
        Me.lbl年月NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl年月NmTo.TabIndex = 335
        Me.lbl年月NmTo.Text = "　"
        Me.lbl年月NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月NmTo.Visible = False
        '
        'gbox_chk_2
        '
        Me.gbox_chk_2.Controls.Add(Me.chk2_8)
        Me.gbox_chk_2.Controls.Add(Me.chk2_7)
        Me.gbox_chk_2.Controls.Add(Me.chk2_6)
        Me.gbox_chk_2.Controls.Add(Me.chk2_5)
        Me.gbox_chk_2.Controls.Add(Me.chk2_4)
        Me.gbox_chk_2.Controls.Add(Me.chk2_3)
        Me.gbox_chk_2.Controls.Add(Me.chk2_2)
        Me.gbox_chk_2.Controls.Add(Me.chk2_1)
        Me.gbox_chk_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_chk_2.Location = New System.Drawing.Point(448, 160)
        Me.gbox_chk_2.Name = "gbox_chk_2"
        Me.gbox_chk_2.Size = New System.Drawing.Size(380, 62)
        Me.gbox_chk_2.TabIndex = 32
        Me.gbox_chk_2.TabStop = False
        Me.gbox_chk_2.Tag = "0"
        Me.gbox_chk_2.Text = "GroupBox_CHK2"
        Me.gbox_chk_2.Visible = False
        '
        'chk2_8
        '
        Me.chk2_8.AutoSize = True
        Me.chk2_8.Location = New System.Drawing.Point(268, 20)
        Me.chk2_8.Name = "chk2_8"
        Me.chk2_8.Size = New System.Drawing.Size(137, 25)
        Me.chk2_8.TabIndex = 8
        Me.chk2_8.Tag = "0"
        Me.chk2_8.Text = "CheckBox5"
        Me.chk2_8.UseVisualStyleBackColor = True
        Me.chk2_8.Visible = False
        '
        'chk2_7
        '
        Me.chk2_7.AutoSize = True
        Me.chk2_7.Location = New System.Drawing.Point(244, 20)
        Me.chk2_7.Name = "chk2_7"
        Me.chk2_7.Size = New System.Drawing.Size(137, 25)
        Me.chk2_7.TabIndex = 7
        Me.chk2_7.Tag = "0"
        Me.chk2_7.Text = "CheckBox5"
        Me.chk2_7.UseVisualStyleBackColor = True
        Me.chk2_7.Visible = False
        '
        'chk2_6
        '
        Me.chk2_6.AutoSize = True
        Me.chk2_6.Location = New System.Drawing.Point(220, 20)
        Me.chk2_6.Name = "chk2_6"
        Me.chk2_6.Size = New System.Drawing.Size(137, 25)
        Me.chk2_6.TabIndex = 6
        Me.chk2_6.Tag = "0"
        Me.chk2_6.Text = "CheckBox5"
        Me.chk2_6.UseVisualStyleBackColor = True
        Me.chk2_6.Visible = False
        '
        'chk2_5
        '
        Me.chk2_5.AutoSize = True
        Me.chk2_5.Location = New System.Drawing.Point(192, 20)
        Me.chk2_5.Name = "chk2_5"
        Me.chk2_5.Size = New System.Drawing.Size(137, 25)
        Me.chk2_5.TabIndex = 5
        Me.chk2_5.Tag = "0"
        Me.chk2_5.Text = "CheckBox5"
        Me.chk2_5.UseVisualStyleBackColor = True
        Me.chk2_5.Visible = False
        '
        'chk2_4
        '
        Me.chk2_4.AutoSize = True
        Me.chk2_4.Location = New System.Drawing.Point(156, 20)
        Me.chk2_4.Name = "chk2_4"
        Me.chk2_4.Size = New System.Drawing.Size(137, 25)
        Me.chk2_4.TabIndex = 4
        Me.chk2_4.Tag = "0"
        Me.chk2_4.Text = "CheckBox4"
        Me.chk2_4.UseVisualStyleBackColor = True
        Me.chk2_4.Visible = False
        '
        'chk2_3
        '
        Me.chk2_3.AutoSize = True
        Me.chk2_3.Location = New System.Drawing.Point(96, 20)
        Me.chk2_3.Name = "chk2_3"
        Me.chk2_3.Size = New System.Drawing.Size(137, 25)
        Me.chk2_3.TabIndex = 3
        Me.chk2_3.Tag = "0"
        Me.chk2_3.Text = "CheckBox3"
        Me.chk2_3.UseVisualStyleBackColor = True
        Me.chk2_3.Visible = False
        '
        'chk2_2
        '
        Me.chk2_2.AutoSize = True
        Me.chk2_2.Location = New System.Drawing.Point(44, 20)
        Me.chk2_2.Name = "chk2_2"
        Me.chk2_2.Size = New System.Drawing.Size(137, 25)
        Me.chk2_2.TabIndex = 2
        Me.chk2_2.Tag = "0"
        Me.chk2_2.Text = "CheckBox2"
        Me.chk2_2.UseVisualStyleBackColor = True
        Me.chk2_2.Visible = False
        '
        'chk2_1
        '
        Me.chk2_1.AutoSize = True
        Me.chk2_1.Location = New System.Drawing.Point(20, 20)
        Me.chk2_1.Name = "chk2_1"
        Me.chk2_1.Size = New System.Drawing.Size(137, 25)
        Me.chk2_1.TabIndex = 1
        Me.chk2_1.Tag = "0"
        Me.chk2_1.Text = "CheckBox1"
        Me.chk2_1.UseVisualStyleBackColor = True
        Me.chk2_1.Visible = False
        '
        'gbox_rbn_2
        '
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_8)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_7)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_6)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_5)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_4)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_3)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_2)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_1)
        Me.gbox_rbn_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_2.Location = New System.Drawing.Point(448, 356)
        Me.gbox_rbn_2.Name = "gbox_rbn_2"
        Me.gbox_rbn_2.Size = New System.Drawing.Size(396, 62)
        Me.gbox_rbn_2.TabIndex = 34
        Me.gbox_rbn_2.TabStop = False
        Me.gbox_rbn_2.Tag = "0"
        Me.gbox_rbn_2.Text = "GroupBox_rbn2"
        Me.gbox_rbn_2.Visible = False
        '
        'rbn2_8
        '
        Me.rbn2_8.Location = New System.Drawing.Point(284, 20)
        Me.rbn2_8.Name = "rbn2_8"
        Me.rbn2_8.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_8.TabIndex = 8
        Me.rbn2_8.TabStop = True
        Me.rbn2_8.Tag = "0"
        Me.rbn2_8.Text = "RadioButton4"
        Me.rbn2_8.UseVisualStyleBackColor = True
        Me.rbn2_8.Visible = False
        '
        'rbn2_7
        '
        Me.rbn2_7.Location = New System.Drawing.Point(236, 44)
        Me.rbn2_7.Name = "rbn2_7"
        Me.rbn2_7.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_7.TabIndex = 7
        Me.rbn2_7.TabStop = True
        Me.rbn2_7.Tag = "0"
        Me.rbn2_7.Text = "RadioButton4"
        Me.rbn2_7.UseVisualStyleBackColor = True
        Me.rbn2_7.Visible = False
        '
        'rbn2_6
        '
        Me.rbn2_6.Location = New System.Drawing.Point(208, 44)
        Me.rbn2_6.Name = "rbn2_6"
        Me.rbn2_6.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_6.TabIndex = 6
        Me.rbn2_6.TabStop = True
        Me.rbn2_6.Tag = "0"
        Me.rbn2_6.Text = "RadioButton4"
        Me.rbn2_6.UseVisualStyleBackColor = True
        Me.rbn2_6.Visible = False
        '
        'rbn2_5
        '
        Me.rbn2_5.Location = New System.Drawing.Point(152, 36)
        Me.rbn2_5.Name = "rbn2_5"
        Me.rbn2_5.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_5.TabIndex = 5
        Me.rbn2_5.TabStop = True
        Me.rbn2_5.Tag = "0"
        Me.rbn2_5.Text = "RadioButton4"
        Me.rbn2_5.UseVisualStyleBackColor = True
        Me.rbn2_5.Visible = False
        '
        'rbn2_4
        '
        Me.rbn2_4.Location = New System.Drawing.Point(136, 28)
        Me.rbn2_4.Name = "rbn2_4"
        Me.rbn2_4.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_4.TabIndex = 4
        Me.rbn2_4.TabStop = True
        Me.rbn2_4.Tag = "0"
        Me.rbn2_4.Text = "RadioButton4"
        Me.rbn2_4.UseVisualStyleBackColor = True
        Me.rbn2_4.Visible = False
        '
        'rbn2_3
        '
        Me.rbn2_3.Location = New System.Drawing.Point(92, 24)
        Me.rbn2_3.Name = "rbn2_3"
        Me.rbn2_3.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_3.TabIndex = 3
        Me.rbn2_3.TabStop = True
        Me.rbn2_3.Tag = "0"
        Me.rbn2_3.Text = "RadioButton3"
        Me.rbn2_3.UseVisualStyleBackColor = True
        Me.rbn2_3.Visible = False
        '
        'rbn2_2
        '
        Me.rbn2_2.Location = New System.Drawing.Point(44, 28)
        Me.rbn2_2.Name = "rbn2_2"
        Me.rbn2_2.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_2.TabIndex = 2
        Me.rbn2_2.TabStop = True
        Me.rbn2_2.Tag = "0"
        Me.rbn2_2.Text = "RadioButton2"
        Me.rbn2_2.UseVisualStyleBackColor = True
        Me.rbn2_2.Visible = False
        '
        'rbn2_1
        '
        Me.rbn2_1.Location = New System.Drawing.Point(8, 28)
        Me.rbn2_1.Name = "rbn2_1"
        Me.rbn2_1.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_1.TabIndex = 1
        Me.rbn2_1.TabStop = True
        Me.rbn2_1.Tag = "0"
        Me.rbn2_1.Text = "RadioButton1"
        Me.rbn2_1.UseVisualStyleBackColor = True
        Me.rbn2_1.Visible = False
        '
        'lbl商品NmFrom
        '
        Me.lbl商品NmFrom.AutoEllipsis = True
        Me.lbl商品NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl商品NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl商品NmFrom.Location = New System.Drawing.Point(120, 240)
        Me.lbl商品NmFrom.Name = "lbl商品NmFrom"
        Me.lbl商品NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl商品NmFrom.TabIndex = 342
        Me.lbl商品NmFrom.Text = "　"
        Me.lbl商品NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl商品NmFrom.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(784, 376)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(436, 28)
        Me.Label5.TabIndex = 370
        Me.Label5.Text = "　"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label5.Visible = False
        '
        'lblレポートNote
        '
        Me.lblレポートNote.AutoEllipsis = True
        Me.lblレポートNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblレポートNote.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレポートNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblレポートNote.Location = New System.Drawing.Point(780, 396)
        Me.lblレポートNote.Name = "lblレポートNote"
        Me.lblレポートNote.Size = New System.Drawing.Size(436, 20)
        Me.lblレポートNote.TabIndex = 385
        Me.lblレポートNote.Text = "　"
        Me.lblレポートNote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblレポートNote.Visible = False
        '
        'rbn3_3
        '
        Me.rbn3_3.Location = New System.Drawing.Point(92, 24)
        Me.rbn3_3.Name = "rbn3_3"
        Me.rbn3_3.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_3.TabIndex = 3
        Me.rbn3_3.TabStop = True
        Me.rbn3_3.Tag = "0"
        Me.rbn3_3.Text = "RadioButton3"
        Me.rbn3_3.UseVisualStyleBackColor = True
        Me.rbn3_3.Visible = False
        '
        'rbn3_2
        '
        Me.rbn3_2.Location = New System.Drawing.Point(52, 24)
        Me.rbn3_2.Name = "rbn3_2"
        Me.rbn3_2.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_2.TabIndex = 2
        Me.rbn3_2.TabStop = True
        Me.rbn3_2.Tag = "0"
        Me.rbn3_2.Text = "RadioButton2"
        Me.rbn3_2.UseVisualStyleBackColor = True
        Me.rbn3_2.Visible = False
        '
        'rbn3_1
        '
        Me.rbn3_1.Location = New System.Drawing.Point(12, 24)
        Me.rbn3_1.Name = "rbn3_1"
        Me.rbn3_1.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_1.TabIndex = 1
        Me.rbn3_1.TabStop = True
        Me.rbn3_1.Tag = "0"
        Me.rbn3_1.Text = "RadioButton1"
        Me.rbn3_1.UseVisualStyleBackColor = True
        Me.rbn3_1.Visible = False
        '
        'rbn3_4
        '
        Me.rbn3_4.Location = New System.Drawing.Point(144, 24)
        Me.rbn3_4.Name = "rbn3_4"
        Me.rbn3_4.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_4.TabIndex = 4
        Me.rbn3_4.TabStop = True
        Me.rbn3_4.Tag = "0"
        Me.rbn3_4.Text = "RadioButton4"
        Me.rbn3_4.UseVisualStyleBackColor = True
        Me.rbn3_4.Visible = False
        '
        'rbn3_6
        '
        Me.rbn3_6.Location = New System.Drawing.Point(216, 20)
        Me.rbn3_6.Name = "rbn3_6"
        Me.rbn3_6.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_6.TabIndex = 6
        Me.rbn3_6.TabStop = True
        Me.rbn3_6.Tag = "0"
        Me.rbn3_6.Text = "RadioButton4"
        Me.rbn3_6.UseVisualStyleBackColor = True
        Me.rbn3_6.Visible = False
        '
        'gbox_rbn_3
        '
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_8)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_7)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_6)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_5)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_4)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_3)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_2)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_1)
        Me.gbox_rbn_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_3.Location = New System.Drawing.Point(448, 224)
        Me.gbox_rbn_3.Name = "gbox_rbn_3"
        Me.gbox_rbn_3.Size = New System.Drawing.Size(316, 62)
        Me.gbox_rbn_3.TabIndex = 35
        Me.gbox_rbn_3.TabStop = False
        Me.gbox_rbn_3.Tag = "0"
        Me.gbox_rbn_3.Text = "GroupBox_rbn2"
        Me.gbox_rbn_3.Visible = False
        '
        'rbn3_8
        '
        Me.rbn3_8.Location = New System.Drawing.Point(276, 20)
        Me.rbn3_8.Name = "rbn3_8"
        Me.rbn3_8.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_8.TabIndex = 8
        Me.rbn3_8.TabStop = True
        Me.rbn3_8.Tag = "0"
        Me.rbn3_8.Text = "RadioButton4"
        Me.rbn3_8.UseVisualStyleBackColor = True
        Me.rbn3_8.Visible = False
        '
        'rbn3_7
        '
        Me.rbn3_7.Location = New System.Drawing.Point(248, 20)
        Me.rbn3_7.Name = "rbn3_7"
        Me.rbn3_7.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_7.TabIndex = 7
        Me.rbn3_7.TabStop = True
        Me.rbn3_7.Tag = "0"
        Me.rbn3_7.Text = "RadioButton4"
        Me.rbn3_7.UseVisualStyleBackColor = True
        Me.rbn3_7.Visible = False
        '
        'rbn3_5
        '
        Me.rbn3_5.Location = New System.Drawing.Point(180, 20)
        Me.rbn3_5.Name = "rbn3_5"
        Me.rbn3_5.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_5.TabIndex = 5
        Me.rbn3_5.TabStop = True
        Me.rbn3_5.Tag = "0"
        Me.rbn3_5.Text = "RadioButton4"
        Me.rbn3_5.UseVisualStyleBackColor = True
        Me.rbn3_5.Visible = False
        '
        'txt店舗Free
        '
        Me.txt店舗Free.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt店舗Free.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗Free.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt店舗Free.Location = New System.Drawing.Point(0, 66)
        Me.txt店舗Free.MaxLength = 9
        Me.txt店舗Free.Name = "txt店舗Free"
        Me.txt店舗Free.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt店舗Free.NnsDecimal = 0
        Me.txt店舗Free.NnsDefault = ""
        Me.txt店舗Free.NnsErrValue = False
        Me.txt店舗Free.NnsExitCheck = True
        Me.txt店舗Free.NnsFormat = "###0"
        Me.txt店舗Free.NnsMaxByte = 1
        Me.txt店舗Free.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt店舗Free.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt店舗Free.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt店舗Free.NnsMsg = "入力は 0-9 です。"
        Me.txt店舗Free.NnsNextFocus = True
        Me.txt店舗Free.NnsOnlyChar = ""
        Me.txt店舗Free.NnsSelAll = True
        Me.txt店舗Free.Nnsﾏｲﾅｽ = False
        Me.txt店舗Free.Size = New System.Drawing.Size(25, 28)
        Me.txt店舗Free.TabIndex = 489
        Me.txt店舗Free.TabStop = False
        Me.txt店舗Free.Tag = "36"
        Me.txt店舗Free.Text = "1"
        Me.txt店舗Free.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗Free.Visible = False
        '
        'lblMemo1
        '
        Me.lblMemo1.AutoEllipsis = True
        Me.lblMemo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMemo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(4, 592)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(1004, 20)
        Me.lblMemo1.TabIndex = 498
        Me.lblMemo1.Text = "　"
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mcl_NotUse
        '
        Me.mcl_NotUse.BackColor = System.Drawing.Color.White
        Me.mcl_NotUse.Enabled = False
        Me.mcl_NotUse.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mcl_NotUse.Location = New System.Drawing.Point(816, 96)
        Me.mcl_NotUse.MaxSelectionCount = 1
        Me.mcl_NotUse.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.mcl_NotUse.Name = "mcl_NotUse"
        Me.mcl_NotUse.TabIndex = 499
        Me.mcl_NotUse.TabStop = False
        Me.mcl_NotUse.TitleBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.mcl_NotUse.TitleForeColor = System.Drawing.Color.Black
        Me.mcl_NotUse.TrailingForeColor = System.Drawing.SystemColors.Control
        Me.mcl_NotUse.Visible = False
        '
        'lbl旅行NmTo
        '
        Me.lbl旅行NmTo.AutoEllipsis = True
        Me.lbl旅行NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl旅行NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl旅行NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl旅行NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl旅行NmTo.Location = New System.Drawing.Point(204, 284)
        Me.lbl旅行NmTo.Name = "lbl旅行NmTo"
        Me.lbl旅行NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl旅行NmTo.TabIndex = 506
        Me.lbl旅行NmTo.Text = "　"
        Me.lbl旅行NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl旅行NmTo.Visible = False
        '
        'lbl旅行NmFrom
        '
        Me.lbl旅行NmFrom.AutoEllipsis = True
        Me.lbl旅行NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl旅行NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl旅行NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl旅行NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl旅行NmFrom.Location = New System.Drawing.Point(172, 292)
        Me.lbl旅行NmFrom.Name = "lbl旅行NmFrom"
        Me.lbl旅行NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl旅行NmFrom.TabIndex = 505
        Me.lbl旅行NmFrom.Text = "　"
        Me.lbl旅行NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl旅行NmFrom.Visible = False
        '
        'txt旅行To
        '
        Me.txt旅行To.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt旅行To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt旅行To.Location = New System.Drawing.Point(188, 280)
        Me.txt旅行To.MaxLength = 5
        Me.txt旅行To.Name = "txt旅行To"
        Me.txt旅行To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt旅行To.NnsDecimal = 0
        Me.txt旅行To.NnsDefault = ""
        Me.txt旅行To.NnsErrValue = False
        Me.txt旅行To.NnsExitCheck = True
        Me.txt旅行To.NnsFormat = "####0"
        Me.txt旅行To.NnsMaxByte = 5
        Me.txt旅行To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt旅行To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt旅行To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt旅行To.NnsMsg = "入力は 0-99999 です。"
        Me.txt旅行To.NnsNextFocus = True
        Me.txt旅行To.NnsOnlyChar = ""
        Me.txt旅行To.NnsSelAll = True
        Me.txt旅行To.Nnsﾏｲﾅｽ = False
        Me.txt旅行To.Size = New System.Drawing.Size(183, 26)
        Me.txt旅行To.TabIndex = 502
        Me.txt旅行To.Tag = "8"
        Me.txt旅行To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt旅行To.Visible = False
        '
        'lbl旅行
        '
        Me.lbl旅行.BackColor = System.Drawing.Color.Transparent
        Me.lbl旅行.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl旅行.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl旅行.Location = New System.Drawing.Point(16, 272)
        Me.lbl旅行.Name = "lbl旅行"
        Me.lbl旅行.Size = New System.Drawing.Size(150, 28)
        Me.lbl旅行.TabIndex = 500
        Me.lbl旅行.Text = "旅行会社:"
        Me.lbl旅行.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl旅行.Visible = False
        '
        'txt旅行From
        '
        Me.txt旅行From.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt旅行From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt旅行From.Location = New System.Drawing.Point(164, 272)
        Me.txt旅行From.MaxLength = 5
        Me.txt旅行From.Name = "txt旅行From"
        Me.txt旅行From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt旅行From.NnsDecimal = 0
        Me.txt旅行From.NnsDefault = ""
        Me.txt旅行From.NnsErrValue = False
        Me.txt旅行From.NnsExitCheck = True
        Me.txt旅行From.NnsFormat = "####0"
        Me.txt旅行From.NnsMaxByte = 5
        Me.txt旅行From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt旅行From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt旅行From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt旅行From.NnsMsg = "入力は 0-99999 です。"
        Me.txt旅行From.NnsNextFocus = True
        Me.txt旅行From.NnsOnlyChar = ""
        Me.txt旅行From.NnsSelAll = True
        Me.txt旅行From.Nnsﾏｲﾅｽ = False
        Me.txt旅行From.Size = New System.Drawing.Size(183, 26)
        Me.txt旅行From.TabIndex = 501
        Me.txt旅行From.Tag = "7"
        Me.txt旅行From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt旅行From.Visible = False
        '
        'lbl旅行Note
        '
        Me.lbl旅行Note.AutoEllipsis = True
        Me.lbl旅行Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl旅行Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl旅行Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl旅行Note.Location = New System.Drawing.Point(12, 292)
        Me.lbl旅行Note.Name = "lbl旅行Note"
        Me.lbl旅行Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl旅行Note.TabIndex = 507
        Me.lbl旅行Note.Text = "　"
        Me.lbl旅行Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl旅行Note.Visible = False
        '
        'cbo旅行To
        '
        Me.cbo旅行To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo旅行To.FormattingEnabled = True
        Me.cbo旅行To.IntegralHeight = False
        Me.cbo旅行To.Location = New System.Drawing.Point(412, 252)
        Me.cbo旅行To.Name = "cbo旅行To"
        Me.cbo旅行To.Size = New System.Drawing.Size(20, 28)
        Me.cbo旅行To.TabIndex = 509
        Me.cbo旅行To.TabStop = False
        Me.cbo旅行To.Visible = False
        '
        'cbo旅行From
        '
        Me.cbo旅行From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo旅行From.FormattingEnabled = True
        Me.cbo旅行From.IntegralHeight = False
        Me.cbo旅行From.Location = New System.Drawing.Point(360, 252)
        Me.cbo旅行From.Name = "cbo旅行From"
        Me.cbo旅行From.Size = New System.Drawing.Size(20, 28)
        Me.cbo旅行From.TabIndex = 508
        Me.cbo旅行From.TabStop = False
        Me.cbo旅行From.Visible = False
        '
        'lbl旅行から
        '
        Me.lbl旅行から.BackColor = System.Drawing.Color.Transparent
        Me.lbl旅行から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl旅行から.Enabled = False
        Me.lbl旅行から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl旅行から.Location = New System.Drawing.Point(380, 252)
        Me.lbl旅行から.Name = "lbl旅行から"
        Me.lbl旅行から.Size = New System.Drawing.Size(30, 28)
        Me.lbl旅行から.TabIndex = 510
        Me.lbl旅行から.Text = "～～"
        Me.lbl旅行から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl旅行から.Visible = False
        '
        'lbl数字1から
        '
        Me.lbl数字1から.BackColor = System.Drawing.Color.Transparent
        Me.lbl数字1から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl数字1から.Enabled = False
        Me.lbl数字1から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl数字1から.Location = New System.Drawing.Point(384, 324)
        Me.lbl数字1から.Name = "lbl数字1から"
        Me.lbl数字1から.Size = New System.Drawing.Size(30, 28)
        Me.lbl数字1から.TabIndex = 514
        Me.lbl数字1から.Text = "～～"
        Me.lbl数字1から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl数字1から.Visible = False
        '
        'txt数字1To
        '
        Me.txt数字1To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt数字1To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt数字1To.Location = New System.Drawing.Point(192, 328)
        Me.txt数字1To.MaxLength = 5
        Me.txt数字1To.Name = "txt数字1To"
        Me.txt数字1To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt数字1To.NnsDecimal = 0
        Me.txt数字1To.NnsDefault = ""
        Me.txt数字1To.NnsErrValue = False
        Me.txt数字1To.NnsExitCheck = True
        Me.txt数字1To.NnsFormat = "####0"
        Me.txt数字1To.NnsMaxByte = 5
        Me.txt数字1To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt数字1To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt数字1To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt数字1To.NnsMsg = "入力は数字 です。"
        Me.txt数字1To.NnsNextFocus = True
        Me.txt数字1To.NnsOnlyChar = ""
        Me.txt数字1To.NnsSelAll = True
        Me.txt数字1To.Nnsﾏｲﾅｽ = False
        Me.txt数字1To.Size = New System.Drawing.Size(183, 28)
        Me.txt数字1To.TabIndex = 513
        Me.txt数字1To.Tag = "10"
        Me.txt数字1To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt数字1To.Visible = False
        '
        'lbl数字1
        '
        Me.lbl数字1.BackColor = System.Drawing.Color.Transparent
        Me.lbl数字1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl数字1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl数字1.Location = New System.Drawing.Point(20, 320)
        Me.lbl数字1.Name = "lbl数字1"
        Me.lbl数字1.Size = New System.Drawing.Size(150, 28)
        Me.lbl数字1.TabIndex = 511
        Me.lbl数字1.Text = "数字:"
        Me.lbl数字1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl数字1.Visible = False
        '
        'txt数字1From
        '
        Me.txt数字1From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt数字1From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt数字1From.Location = New System.Drawing.Point(168, 320)
        Me.txt数字1From.MaxLength = 5
        Me.txt数字1From.Name = "txt数字1From"
        Me.txt数字1From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt数字1From.NnsDecimal = 0
        Me.txt数字1From.NnsDefault = ""
        Me.txt数字1From.NnsErrValue = False
        Me.txt数字1From.NnsExitCheck = True
        Me.txt数字1From.NnsFormat = "####0"
        Me.txt数字1From.NnsMaxByte = 5
        Me.txt数字1From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt数字1From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt数字1From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt数字1From.NnsMsg = "入力は数字 です。"
        Me.txt数字1From.NnsNextFocus = True
        Me.txt数字1From.NnsOnlyChar = ""
        Me.txt数字1From.NnsSelAll = True
        Me.txt数字1From.Nnsﾏｲﾅｽ = False
        Me.txt数字1From.Size = New System.Drawing.Size(183, 28)
        Me.txt数字1From.TabIndex = 512
        Me.txt数字1From.Tag = "9"
        Me.txt数字1From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt数字1From.Visible = False
        '
        'lbl文字1から
        '
        Me.lbl文字1から.BackColor = System.Drawing.Color.Transparent
        Me.lbl文字1から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl文字1から.Enabled = False
        Me.lbl文字1から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl文字1から.Location = New System.Drawing.Point(388, 368)
        Me.lbl文字1から.Name = "lbl文字1から"
        Me.lbl文字1から.Size = New System.Drawing.Size(30, 28)
        Me.lbl文字1から.TabIndex = 518
        Me.lbl文字1から.Text = "～～"
        Me.lbl文字1から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl文字1から.Visible = False
        '
        'txt文字1To
        '
        Me.txt文字1To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt文字1To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt文字1To.Location = New System.Drawing.Point(196, 372)
        Me.txt文字1To.MaxLength = 5
        Me.txt文字1To.Name = "txt文字1To"
        Me.txt文字1To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt文字1To.NnsDecimal = 0
        Me.txt文字1To.NnsDefault = ""
        Me.txt文字1To.NnsErrValue = False
        Me.txt文字1To.NnsExitCheck = True
        Me.txt文字1To.NnsFormat = "####0"
        Me.txt文字1To.NnsMaxByte = 5
        Me.txt文字1To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt文字1To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt文字1To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.なし
        Me.txt文字1To.NnsMsg = ""
        Me.txt文字1To.NnsNextFocus = True
        Me.txt文字1To.NnsOnlyChar = ""
        Me.txt文字1To.NnsSelAll = True
        Me.txt文字1To.Nnsﾏｲﾅｽ = False
        Me.txt文字1To.Size = New System.Drawing.Size(183, 28)
        Me.txt文字1To.TabIndex = 517
        Me.txt文字1To.Tag = "12"
        Me.txt文字1To.Visible = False
        '
        'lbl文字1
        '
        Me.lbl文字1.BackColor = System.Drawing.Color.Transparent
        Me.lbl文字1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl文字1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl文字1.Location = New System.Drawing.Point(24, 364)
        Me.lbl文字1.Name = "lbl文字1"
        Me.lbl文字1.Size = New System.Drawing.Size(150, 28)
        Me.lbl文字1.TabIndex = 515
        Me.lbl文字1.Text = "文字:"
        Me.lbl文字1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl文字1.Visible = False
        '
        'txt文字1From
        '
        Me.txt文字1From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt文字1From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt文字1From.Location = New System.Drawing.Point(172, 364)
        Me.txt文字1From.MaxLength = 5
        Me.txt文字1From.Name = "txt文字1From"
        Me.txt文字1From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt文字1From.NnsDecimal = 0
        Me.txt文字1From.NnsDefault = ""
        Me.txt文字1From.NnsErrValue = False
        Me.txt文字1From.NnsExitCheck = True
        Me.txt文字1From.NnsFormat = "####0"
        Me.txt文字1From.NnsMaxByte = 5
        Me.txt文字1From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt文字1From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt文字1From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.なし
        Me.txt文字1From.NnsMsg = ""
        Me.txt文字1From.NnsNextFocus = True
        Me.txt文字1From.NnsOnlyChar = ""
        Me.txt文字1From.NnsSelAll = True
        Me.txt文字1From.Nnsﾏｲﾅｽ = False
        Me.txt文字1From.Size = New System.Drawing.Size(183, 28)
        Me.txt文字1From.TabIndex = 516
        Me.txt文字1From.Tag = "11"
        Me.txt文字1From.Visible = False
        '
        'dgvTest
        '
        Me.dgvTest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTest.Location = New System.Drawing.Point(0, 568)
        Me.dgvTest.Name = "dgvTest"
        Me.dgvTest.RowTemplate.Height = 21
        Me.dgvTest.Size = New System.Drawing.Size(320, 20)
        Me.dgvTest.TabIndex = 519
        Me.dgvTest.Visible = False
        '
        'cboパターンTo
        '
        Me.cboパターンTo.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboパターンTo.FormattingEnabled = True
        Me.cboパターンTo.IntegralHeight = False
        Me.cboパターンTo.Location = New System.Drawing.Point(400, 416)
        Me.cboパターンTo.Name = "cboパターンTo"
        Me.cboパターンTo.Size = New System.Drawing.Size(20, 28)
        Me.cboパターンTo.TabIndex = 527
        Me.cboパターンTo.TabStop = False
        Me.cboパターンTo.Visible = False
        '
        'lblパターンNmTo
        '
        Me.lblパターンNmTo.AutoEllipsis = True
        Me.lblパターンNmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblパターンNmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblパターンNmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblパターンNmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblパターンNmTo.Location = New System.Drawing.Point(204, 428)
        Me.lblパターンNmTo.Name = "lblパターンNmTo"
        Me.lblパターンNmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lblパターンNmTo.TabIndex = 525
        Me.lblパターンNmTo.Text = "　"
        Me.lblパターンNmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblパターンNmTo.Visible = False
        '
        'lblパターンNmFrom
        '
        Me.lblパターンNmFrom.AutoEllipsis = True
        Me.lblパターンNmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblパターンNmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblパターンNmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblパターンNmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblパターンNmFrom.Location = New System.Drawing.Point(172, 436)
        Me.lblパターンNmFrom.Name = "lblパターンNmFrom"
        Me.lblパターンNmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lblパターンNmFrom.TabIndex = 524
        Me.lblパターンNmFrom.Text = "　"
        Me.lblパターンNmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblパターンNmFrom.Visible = False
        '
        'lblパターンから
        '
        Me.lblパターンから.BackColor = System.Drawing.Color.Transparent
        Me.lblパターンから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblパターンから.Enabled = False
        Me.lblパターンから.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblパターンから.Location = New System.Drawing.Point(368, 416)
        Me.lblパターンから.Name = "lblパターンから"
        Me.lblパターンから.Size = New System.Drawing.Size(30, 28)
        Me.lblパターンから.TabIndex = 523
        Me.lblパターンから.Text = "～～"
        Me.lblパターンから.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblパターンから.Visible = False
        '
        'txtパターンTo
        '
        Me.txtパターンTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtパターンTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtパターンTo.Location = New System.Drawing.Point(188, 424)
        Me.txtパターンTo.MaxLength = 5
        Me.txtパターンTo.Name = "txtパターンTo"
        Me.txtパターンTo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txtパターンTo.NnsDecimal = 0
        Me.txtパターンTo.NnsDefault = ""
        Me.txtパターンTo.NnsErrValue = False
        Me.txtパターンTo.NnsExitCheck = True
        Me.txtパターンTo.NnsFormat = "####0"
        Me.txtパターンTo.NnsMaxByte = 5
        Me.txtパターンTo.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtパターンTo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtパターンTo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txtパターンTo.NnsMsg = "入力は 0-99999 です。"
        Me.txtパターンTo.NnsNextFocus = True
        Me.txtパターンTo.NnsOnlyChar = ""
        Me.txtパターンTo.NnsSelAll = True
        Me.txtパターンTo.Nnsﾏｲﾅｽ = False
        Me.txtパターンTo.Size = New System.Drawing.Size(183, 28)
        Me.txtパターンTo.TabIndex = 522
        Me.txtパターンTo.Tag = "14"
        Me.txtパターンTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtパターンTo.Visible = False
        '
        'lblパターン
        '
        Me.lblパターン.BackColor = System.Drawing.Color.Transparent
        Me.lblパターン.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblパターン.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblパターン.Location = New System.Drawing.Point(16, 416)
        Me.lblパターン.Name = "lblパターン"
        Me.lblパターン.Size = New System.Drawing.Size(150, 28)
        Me.lblパターン.TabIndex = 520
        Me.lblパターン.Text = "パターン:"
        Me.lblパターン.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblパターン.Visible = False
        '
        'txtパターンFrom
        '
        Me.txtパターンFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtパターンFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtパターンFrom.Location = New System.Drawing.Point(164, 416)
        Me.txtパターンFrom.MaxLength = 5
        Me.txtパターンFrom.Name = "txtパターンFrom"
        Me.txtパターンFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txtパターンFrom.NnsDecimal = 0
        Me.txtパターンFrom.NnsDefault = ""
        Me.txtパターンFrom.NnsErrValue = False
        Me.txtパターンFrom.NnsExitCheck = True
        Me.txtパターンFrom.NnsFormat = "####0"
        Me.txtパターンFrom.NnsMaxByte = 5
        Me.txtパターンFrom.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtパターンFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtパターンFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txtパターンFrom.NnsMsg = "入力は 0-99999 です。"
        Me.txtパターンFrom.NnsNextFocus = True
        Me.txtパターンFrom.NnsOnlyChar = ""
        Me.txtパターンFrom.NnsSelAll = True
        Me.txtパターンFrom.Nnsﾏｲﾅｽ = False
        Me.txtパターンFrom.Size = New System.Drawing.Size(183, 28)
        Me.txtパターンFrom.TabIndex = 521
        Me.txtパターンFrom.Tag = "13"
        Me.txtパターンFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtパターンFrom.Visible = False
        '
        'cboパターンFrom
        '
        Me.cboパターンFrom.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboパターンFrom.FormattingEnabled = True
        Me.cboパターンFrom.IntegralHeight = False
        Me.cboパターンFrom.Location = New System.Drawing.Point(348, 416)
        Me.cboパターンFrom.Name = "cboパターンFrom"
        Me.cboパターンFrom.Size = New System.Drawing.Size(20, 28)
        Me.cboパターンFrom.TabIndex = 526
        Me.cboパターンFrom.TabStop = False
        Me.cboパターンFrom.Visible = False
        '
        'lblパターンNote
        '
        Me.lblパターンNote.AutoEllipsis = True
        Me.lblパターンNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblパターンNote.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblパターンNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblパターンNote.Location = New System.Drawing.Point(12, 436)
        Me.lblパターンNote.Name = "lblパターンNote"
        Me.lblパターンNote.Size = New System.Drawing.Size(436, 20)
        Me.lblパターンNote.TabIndex = 528
        Me.lblパターンNote.Text = "　"
        Me.lblパターンNote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblパターンNote.Visible = False
        '
        'cboタイプTo
        '
        Me.cboタイプTo.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboタイプTo.FormattingEnabled = True
        Me.cboタイプTo.IntegralHeight = False
        Me.cboタイプTo.Location = New System.Drawing.Point(400, 468)
        Me.cboタイプTo.Name = "cboタイプTo"
        Me.cboタイプTo.Size = New System.Drawing.Size(20, 28)
        Me.cboタイプTo.TabIndex = 536
        Me.cboタイプTo.TabStop = False
        Me.cboタイプTo.Visible = False
        '
        'lblタイプNmFrom
        '
        Me.lblタイプNmFrom.AutoEllipsis = True
        Me.lblタイプNmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblタイプNmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイプNmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイプNmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblタイプNmFrom.Location = New System.Drawing.Point(204, 480)
        Me.lblタイプNmFrom.Name = "lblタイプNmFrom"
        Me.lblタイプNmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lblタイプNmFrom.TabIndex = 534
        Me.lblタイプNmFrom.Text = "　"
        Me.lblタイプNmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblタイプNmFrom.Visible = False
        '
        'lblタイプNmTo
        '
        Me.lblタイプNmTo.AutoEllipsis = True
        Me.lblタイプNmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblタイプNmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイプNmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイプNmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblタイプNmTo.Location = New System.Drawing.Point(172, 488)
        Me.lblタイプNmTo.Name = "lblタイプNmTo"
        Me.lblタイプNmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lblタイプNmTo.TabIndex = 533
        Me.lblタイプNmTo.Text = "　"
        Me.lblタイプNmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblタイプNmTo.Visible = False
        '
        'lblタイプから
        '
        Me.lblタイプから.BackColor = System.Drawing.Color.Transparent
        Me.lblタイプから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイプから.Enabled = False
        Me.lblタイプから.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイプから.Location = New System.Drawing.Point(368, 468)
        Me.lblタイプから.Name = "lblタイプから"
        Me.lblタイプから.Size = New System.Drawing.Size(30, 28)
        Me.lblタイプから.TabIndex = 532
        Me.lblタイプから.Text = "～～"
        Me.lblタイプから.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblタイプから.Visible = False
        '
        'txtタイプTo
        '
        Me.txtタイプTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtタイプTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtタイプTo.Location = New System.Drawing.Point(188, 476)
        Me.txtタイプTo.MaxLength = 5
        Me.txtタイプTo.Name = "txtタイプTo"
        Me.txtタイプTo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txtタイプTo.NnsDecimal = 0
        Me.txtタイプTo.NnsDefault = ""
        Me.txtタイプTo.NnsErrValue = False
        Me.txtタイプTo.NnsExitCheck = True
        Me.txtタイプTo.NnsFormat = "####0"
        Me.txtタイプTo.NnsMaxByte = 5
        Me.txtタイプTo.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtタイプTo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtタイプTo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txtタイプTo.NnsMsg = "入力は 0-99999 です。"
        Me.txtタイプTo.NnsNextFocus = True
        Me.txtタイプTo.NnsOnlyChar = ""
        Me.txtタイプTo.NnsSelAll = True
        Me.txtタイプTo.Nnsﾏｲﾅｽ = False
        Me.txtタイプTo.Size = New System.Drawing.Size(183, 28)
        Me.txtタイプTo.TabIndex = 531
        Me.txtタイプTo.Tag = "16"
        Me.txtタイプTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtタイプTo.Visible = False
        '
        'lblタイプ
        '
        Me.lblタイプ.BackColor = System.Drawing.Color.Transparent
        Me.lblタイプ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイプ.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイプ.Location = New System.Drawing.Point(16, 468)
        Me.lblタイプ.Name = "lblタイプ"
        Me.lblタイプ.Size = New System.Drawing.Size(150, 28)
        Me.lblタイプ.TabIndex = 529
        Me.lblタイプ.Text = "タイプ:"
        Me.lblタイプ.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblタイプ.Visible = False
        '
        'txtタイプFrom
        '
        Me.txtタイプFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtタイプFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtタイプFrom.Location = New System.Drawing.Point(164, 468)
        Me.txtタイプFrom.MaxLength = 5
        Me.txtタイプFrom.Name = "txtタイプFrom"
        Me.txtタイプFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txtタイプFrom.NnsDecimal = 0
        Me.txtタイプFrom.NnsDefault = ""
        Me.txtタイプFrom.NnsErrValue = False
        Me.txtタイプFrom.NnsExitCheck = True
        Me.txtタイプFrom.NnsFormat = "####0"
        Me.txtタイプFrom.NnsMaxByte = 5
        Me.txtタイプFrom.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtタイプFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtタイプFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txtタイプFrom.NnsMsg = "入力は 0-99999 です。"
        Me.txtタイプFrom.NnsNextFocus = True
        Me.txtタイプFrom.NnsOnlyChar = ""
        Me.txtタイプFrom.NnsSelAll = True
        Me.txtタイプFrom.Nnsﾏｲﾅｽ = False
        Me.txtタイプFrom.Size = New System.Drawing.Size(183, 28)
        Me.txtタイプFrom.TabIndex = 530
        Me.txtタイプFrom.Tag = "15"
        Me.txtタイプFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtタイプFrom.Visible = False
        '
        'cboタイプFrom
        '
        Me.cboタイプFrom.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboタイプFrom.FormattingEnabled = True
        Me.cboタイプFrom.IntegralHeight = False
        Me.cboタイプFrom.Location = New System.Drawing.Point(348, 468)
        Me.cboタイプFrom.Name = "cboタイプFrom"
        Me.cboタイプFrom.Size = New System.Drawing.Size(20, 28)
        Me.cboタイプFrom.TabIndex = 535
        Me.cboタイプFrom.TabStop = False
        Me.cboタイプFrom.Visible = False
        '
        'lblタイプNote
        '
        Me.lblタイプNote.AutoEllipsis = True
        Me.lblタイプNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblタイプNote.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイプNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblタイプNote.Location = New System.Drawing.Point(12, 488)
        Me.lblタイプNote.Name = "lblタイプNote"
        Me.lblタイプNote.Size = New System.Drawing.Size(436, 20)
        Me.lblタイプNote.TabIndex = 537
        Me.lblタイプNote.Text = "　"
        Me.lblタイプNote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblタイプNote.Visible = False
        '
        'cboステータスTo
        '
        Me.cboステータスTo.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboステータスTo.FormattingEnabled = True
        Me.cboステータスTo.IntegralHeight = False
        Me.cboステータスTo.Location = New System.Drawing.Point(400, 516)
        Me.cboステータスTo.Name = "cboステータスTo"
        Me.cboステータスTo.Size = New System.Drawing.Size(20, 28)
        Me.cboステータスTo.TabIndex = 545
        Me.cboステータスTo.TabStop = False
        Me.cboステータスTo.Visible = False
        '
        'lblステータスNmTo
        '
        Me.lblステータスNmTo.AutoEllipsis = True
        Me.lblステータスNmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblステータスNmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblステータスNmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblステータスNmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblステータスNmTo.Location = New System.Drawing.Point(204, 528)
        Me.lblステータスNmTo.Name = "lblステータスNmTo"
        Me.lblステータスNmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lblステータスNmTo.TabIndex = 543
        Me.lblステータスNmTo.Text = "　"
        Me.lblステータスNmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblステータスNmTo.Visible = False
        '
        'lblステータスNmFrom
        '
        Me.lblステータスNmFrom.AutoEllipsis = True
        Me.lblステータスNmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblステータスNmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblステータスNmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblステータスNmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblステータスNmFrom.Location = New System.Drawing.Point(172, 536)
        Me.lblステータスNmFrom.Name = "lblステータスNmFrom"
        Me.lblステータスNmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lblステータスNmFrom.TabIndex = 542
        Me.lblステータスNmFrom.Text = "　"
        Me.lblステータスNmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblステータスNmFrom.Visible = False
        '
        'lblステータスから
        '
        Me.lblステータスから.BackColor = System.Drawing.Color.Transparent
        Me.lblステータスから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblステータスから.Enabled = False
        Me.lblステータスから.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblステータスから.Location = New System.Drawing.Point(368, 516)
        Me.lblステータスから.Name = "lblステータスから"
        Me.lblステータスから.Size = New System.Drawing.Size(30, 28)
        Me.lblステータスから.TabIndex = 541
        Me.lblステータスから.Text = "～～"
        Me.lblステータスから.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblステータスから.Visible = False
        '
        'txtステータスTo
        '
        Me.txtステータスTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtステータスTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtステータスTo.Location = New System.Drawing.Point(188, 524)
        Me.txtステータスTo.MaxLength = 5
        Me.txtステータスTo.Name = "txtステータスTo"
        Me.txtステータスTo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txtステータスTo.NnsDecimal = 0
        Me.txtステータスTo.NnsDefault = ""
        Me.txtステータスTo.NnsErrValue = False
        Me.txtステータスTo.NnsExitCheck = True
        Me.txtステータスTo.NnsFormat = "####0"
        Me.txtステータスTo.NnsMaxByte = 5
        Me.txtステータスTo.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtステータスTo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtステータスTo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txtステータスTo.NnsMsg = "入力は 0-99999 です。"
        Me.txtステータスTo.NnsNextFocus = True
        Me.txtステータスTo.NnsOnlyChar = ""
        Me.txtステータスTo.NnsSelAll = True
        Me.txtステータスTo.Nnsﾏｲﾅｽ = False
        Me.txtステータスTo.Size = New System.Drawing.Size(183, 28)
        Me.txtステータスTo.TabIndex = 540
        Me.txtステータスTo.Tag = "18"
        Me.txtステータスTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtステータスTo.Visible = False
        '
        'lblステータス
        '
        Me.lblステータス.BackColor = System.Drawing.Color.Transparent
        Me.lblステータス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblステータス.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblステータス.Location = New System.Drawing.Point(16, 516)
        Me.lblステータス.Name = "lblステータス"
        Me.lblステータス.Size = New System.Drawing.Size(150, 28)
        Me.lblステータス.TabIndex = 538
        Me.lblステータス.Text = "sute-tasu*:"
        Me.lblステータス.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblステータス.Visible = False
        '
        'txtステータスFrom
        '
        Me.txtステータスFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtステータスFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtステータスFrom.Location = New System.Drawing.Point(164, 516)
        Me.txtステータスFrom.MaxLength = 5
        Me.txtステータスFrom.Name = "txtステータスFrom"
        Me.txtステータスFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txtステータスFrom.NnsDecimal = 0
        Me.txtステータスFrom.NnsDefault = ""
        Me.txtステータスFrom.NnsErrValue = False
        Me.txtステータスFrom.NnsExitCheck = True
        Me.txtステータスFrom.NnsFormat = "####0"
        Me.txtステータスFrom.NnsMaxByte = 5
        Me.txtステータスFrom.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtステータスFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtステータスFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txtステータスFrom.NnsMsg = "入力は 0-99999 です。"
        Me.txtステータスFrom.NnsNextFocus = True
        Me.txtステータスFrom.NnsOnlyChar = ""
        Me.txtステータスFrom.NnsSelAll = True
        Me.txtステータスFrom.Nnsﾏｲﾅｽ = False
        Me.txtステータスFrom.Size = New System.Drawing.Size(183, 28)
        Me.txtステータスFrom.TabIndex = 539
        Me.txtステータスFrom.Tag = "17"
        Me.txtステータスFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtステータスFrom.Visible = False
        '
        'cboステータスFrom
        '
        Me.cboステータスFrom.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboステータスFrom.FormattingEnabled = True
        Me.cboステータスFrom.IntegralHeight = False
        Me.cboステータスFrom.Location = New System.Drawing.Point(348, 516)
        Me.cboステータスFrom.Name = "cboステータスFrom"
        Me.cboステータスFrom.Size = New System.Drawing.Size(20, 28)
        Me.cboステータスFrom.TabIndex = 544
        Me.cboステータスFrom.TabStop = False
        Me.cboステータスFrom.Visible = False
        '
        'lblステータスNote
        '
        Me.lblステータスNote.AutoEllipsis = True
        Me.lblステータスNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblステータスNote.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblステータスNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblステータスNote.Location = New System.Drawing.Point(12, 536)
        Me.lblステータスNote.Name = "lblステータスNote"
        Me.lblステータスNote.Size = New System.Drawing.Size(436, 20)
        Me.lblステータスNote.TabIndex = 546
        Me.lblステータスNote.Text = "　"
        Me.lblステータスNote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblステータスNote.Visible = False
        '
        'txtステータスFree
        '
        Me.txtステータスFree.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtステータスFree.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtステータスFree.Location = New System.Drawing.Point(380, 544)
        Me.txtステータスFree.MaxLength = 9
        Me.txtステータスFree.Name = "txtステータスFree"
        Me.txtステータスFree.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txtステータスFree.NnsDecimal = 0
        Me.txtステータスFree.NnsDefault = ""
        Me.txtステータスFree.NnsErrValue = False
        Me.txtステータスFree.NnsExitCheck = True
        Me.txtステータスFree.NnsFormat = "###0"
        Me.txtステータスFree.NnsMaxByte = 1
        Me.txtステータスFree.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtステータスFree.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtステータスFree.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txtステータスFree.NnsMsg = "入力は 0-9 です。"
        Me.txtステータスFree.NnsNextFocus = True
        Me.txtステータスFree.NnsOnlyChar = ""
        Me.txtステータスFree.NnsSelAll = True
        Me.txtステータスFree.Nnsﾏｲﾅｽ = False
        Me.txtステータスFree.Size = New System.Drawing.Size(25, 28)
        Me.txtステータスFree.TabIndex = 547
        Me.txtステータスFree.TabStop = False
        Me.txtステータスFree.Tag = "36"
        Me.txtステータスFree.Text = "1"
        Me.txtステータスFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtステータスFree.Visible = False
        '
        'cbo食事場所To
        '
        Me.cbo食事場所To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo食事場所To.FormattingEnabled = True
        Me.cbo食事場所To.IntegralHeight = False
        Me.cbo食事場所To.Location = New System.Drawing.Point(884, 468)
        Me.cbo食事場所To.Name = "cbo食事場所To"
        Me.cbo食事場所To.Size = New System.Drawing.Size(20, 28)
        Me.cbo食事場所To.TabIndex = 565
        Me.cbo食事場所To.TabStop = False
        Me.cbo食事場所To.Visible = False
        '
        'lbl地区から
        '
        Me.lbl地区から.BackColor = System.Drawing.Color.Transparent
        Me.lbl地区から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区から.Enabled = False
        Me.lbl地区から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区から.Location = New System.Drawing.Point(864, 544)
        Me.lbl地区から.Name = "lbl地区から"
        Me.lbl地区から.Size = New System.Drawing.Size(30, 28)
        Me.lbl地区から.TabIndex = 584
        Me.lbl地区から.Text = "～～"
        Me.lbl地区から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl地区から.Visible = False
        '
        'cbo地区To
        '
        Me.cbo地区To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo地区To.FormattingEnabled = True
        Me.cbo地区To.IntegralHeight = False
        Me.cbo地区To.Location = New System.Drawing.Point(896, 544)
        Me.cbo地区To.Name = "cbo地区To"
        Me.cbo地区To.Size = New System.Drawing.Size(20, 28)
        Me.cbo地区To.TabIndex = 583
        Me.cbo地区To.TabStop = False
        Me.cbo地区To.Visible = False
        '
        'cbo地区From
        '
        Me.cbo地区From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo地区From.FormattingEnabled = True
        Me.cbo地区From.IntegralHeight = False
        Me.cbo地区From.Location = New System.Drawing.Point(844, 544)
        Me.cbo地区From.Name = "cbo地区From"
        Me.cbo地区From.Size = New System.Drawing.Size(20, 28)
        Me.cbo地区From.TabIndex = 582
        Me.cbo地区From.TabStop = False
        Me.cbo地区From.Visible = False
        '
        'lbl地区Note
        '
        Me.lbl地区Note.AutoEllipsis = True
        Me.lbl地区Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl地区Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地区Note.Location = New System.Drawing.Point(496, 564)
        Me.lbl地区Note.Name = "lbl地区Note"
        Me.lbl地区Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl地区Note.TabIndex = 581
        Me.lbl地区Note.Text = "　"
        Me.lbl地区Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl地区Note.Visible = False
        '
        'lbl地区NmTo
        '
        Me.lbl地区NmTo.AutoEllipsis = True
        Me.lbl地区NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl地区NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地区NmTo.Location = New System.Drawing.Point(664, 556)
        Me.lbl地区NmTo.Name = "lbl地区NmTo"
        Me.lbl地区NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl地区NmTo.TabIndex = 580
        Me.lbl地区NmTo.Text = "　"
        Me.lbl地区NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl地区NmTo.Visible = False
        '
        'lbl地区NmFrom
        '
        Me.lbl地区NmFrom.AutoEllipsis = True
        Me.lbl地区NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl地区NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地区NmFrom.Location = New System.Drawing.Point(656, 548)
        Me.lbl地区NmFrom.Name = "lbl地区NmFrom"
        Me.lbl地区NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl地区NmFrom.TabIndex = 579
        Me.lbl地区NmFrom.Text = "　"
        Me.lbl地区NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl地区NmFrom.Visible = False
        '
        'txt地区To
        '
        Me.txt地区To.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地区To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt地区To.Location = New System.Drawing.Point(636, 544)
        Me.txt地区To.MaxLength = 5
        Me.txt地区To.Name = "txt地区To"
        Me.txt地区To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt地区To.NnsDecimal = 0
        Me.txt地区To.NnsDefault = ""
        Me.txt地区To.NnsErrValue = False
        Me.txt地区To.NnsExitCheck = True
        Me.txt地区To.NnsFormat = "####0"
        Me.txt地区To.NnsMaxByte = 5
        Me.txt地区To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt地区To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt地区To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt地区To.NnsMsg = "入力は 0-99999 です。"
        Me.txt地区To.NnsNextFocus = True
        Me.txt地区To.NnsOnlyChar = ""
        Me.txt地区To.NnsSelAll = True
        Me.txt地区To.Nnsﾏｲﾅｽ = False
        Me.txt地区To.Size = New System.Drawing.Size(183, 26)
        Me.txt地区To.TabIndex = 578
        Me.txt地区To.Tag = "26"
        Me.txt地区To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt地区To.Visible = False
        '
        'txt地区From
        '
        Me.txt地区From.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地区From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt地区From.Location = New System.Drawing.Point(616, 540)
        Me.txt地区From.MaxLength = 5
        Me.txt地区From.Name = "txt地区From"
        Me.txt地区From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt地区From.NnsDecimal = 0
        Me.txt地区From.NnsDefault = ""
        Me.txt地区From.NnsErrValue = False
        Me.txt地区From.NnsExitCheck = True
        Me.txt地区From.NnsFormat = "####0"
        Me.txt地区From.NnsMaxByte = 5
        Me.txt地区From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt地区From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt地区From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt地区From.NnsMsg = "入力は 0-99999 です。"
        Me.txt地区From.NnsNextFocus = True
        Me.txt地区From.NnsOnlyChar = ""
        Me.txt地区From.NnsSelAll = True
        Me.txt地区From.Nnsﾏｲﾅｽ = False
        Me.txt地区From.Size = New System.Drawing.Size(183, 26)
        Me.txt地区From.TabIndex = 577
        Me.txt地区From.Tag = "25"
        Me.txt地区From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt地区From.Visible = False
        '
        'lbl地区
        '
        Me.lbl地区.BackColor = System.Drawing.Color.Transparent
        Me.lbl地区.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区.Location = New System.Drawing.Point(468, 536)
        Me.lbl地区.Name = "lbl地区"
        Me.lbl地区.Size = New System.Drawing.Size(150, 28)
        Me.lbl地区.TabIndex = 576
        Me.lbl地区.Text = "地区:"
        Me.lbl地区.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl地区.Visible = False
        '
        'lbl料理から
        '
        Me.lbl料理から.BackColor = System.Drawing.Color.Transparent
        Me.lbl料理から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl料理から.Enabled = False
        Me.lbl料理から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl料理から.Location = New System.Drawing.Point(848, 500)
        Me.lbl料理から.Name = "lbl料理から"
        Me.lbl料理から.Size = New System.Drawing.Size(30, 28)
        Me.lbl料理から.TabIndex = 593
        Me.lbl料理から.Text = "～～"
        Me.lbl料理から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl料理から.Visible = False
        '
        'cbo料理To
        '
        Me.cbo料理To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo料理To.FormattingEnabled = True
        Me.cbo料理To.IntegralHeight = False
        Me.cbo料理To.Location = New System.Drawing.Point(880, 500)
        Me.cbo料理To.Name = "cbo料理To"
        Me.cbo料理To.Size = New System.Drawing.Size(20, 28)
        Me.cbo料理To.TabIndex = 592
        Me.cbo料理To.TabStop = False
        Me.cbo料理To.Visible = False
        '
        'cbo料理From
        '
        Me.cbo料理From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo料理From.FormattingEnabled = True
        Me.cbo料理From.IntegralHeight = False
        Me.cbo料理From.Location = New System.Drawing.Point(832, 500)
        Me.cbo料理From.Name = "cbo料理From"
        Me.cbo料理From.Size = New System.Drawing.Size(20, 28)
        Me.cbo料理From.TabIndex = 591
        Me.cbo料理From.TabStop = False
        Me.cbo料理From.Visible = False
        '
        'lbl料理Note
        '
        Me.lbl料理Note.AutoEllipsis = True
        Me.lbl料理Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl料理Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl料理Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl料理Note.Location = New System.Drawing.Point(484, 520)
        Me.lbl料理Note.Name = "lbl料理Note"
        Me.lbl料理Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl料理Note.TabIndex = 590
        Me.lbl料理Note.Text = "　"
        Me.lbl料理Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl料理Note.Visible = False
        '
        'lbl料理NmTo
        '
        Me.lbl料理NmTo.AutoEllipsis = True
        Me.lbl料理NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl料理NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl料理NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl料理NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl料理NmTo.Location = New System.Drawing.Point(652, 512)
        Me.lbl料理NmTo.Name = "lbl料理NmTo"
        Me.lbl料理NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl料理NmTo.TabIndex = 589
        Me.lbl料理NmTo.Text = "　"
        Me.lbl料理NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl料理NmTo.Visible = False
        '
        'lbl料理NmFrom
        '
        Me.lbl料理NmFrom.AutoEllipsis = True
        Me.lbl料理NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl料理NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl料理NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl料理NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl料理NmFrom.Location = New System.Drawing.Point(644, 504)
        Me.lbl料理NmFrom.Name = "lbl料理NmFrom"
        Me.lbl料理NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl料理NmFrom.TabIndex = 588
        Me.lbl料理NmFrom.Text = "　"
        Me.lbl料理NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl料理NmFrom.Visible = False
        '
        'txt料理To
        '
        Me.txt料理To.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt料理To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt料理To.Location = New System.Drawing.Point(624, 500)
        Me.txt料理To.MaxLength = 5
        Me.txt料理To.Name = "txt料理To"
        Me.txt料理To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt料理To.NnsDecimal = 0
        Me.txt料理To.NnsDefault = ""
        Me.txt料理To.NnsErrValue = False
        Me.txt料理To.NnsExitCheck = True
        Me.txt料理To.NnsFormat = "###0"
        Me.txt料理To.NnsMaxByte = 4
        Me.txt料理To.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt料理To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt料理To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt料理To.NnsMsg = "入力は 0-9999 です。"
        Me.txt料理To.NnsNextFocus = True
        Me.txt料理To.NnsOnlyChar = ""
        Me.txt料理To.NnsSelAll = True
        Me.txt料理To.Nnsﾏｲﾅｽ = False
        Me.txt料理To.Size = New System.Drawing.Size(183, 26)
        Me.txt料理To.TabIndex = 587
        Me.txt料理To.Tag = "28"
        Me.txt料理To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt料理To.Visible = False
        '
        'txt料理From
        '
        Me.txt料理From.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt料理From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt料理From.Location = New System.Drawing.Point(604, 496)
        Me.txt料理From.MaxLength = 5
        Me.txt料理From.Name = "txt料理From"
        Me.txt料理From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.文字またはスペース記号
        Me.txt料理From.NnsDecimal = 0
        Me.txt料理From.NnsDefault = ""
        Me.txt料理From.NnsErrValue = False
        Me.txt料理From.NnsExitCheck = True
        Me.txt料理From.NnsFormat = "###0"
        Me.txt料理From.NnsMaxByte = 4
        Me.txt料理From.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt料理From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt料理From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字専用
        Me.txt料理From.NnsMsg = "入力は 0-9999 です。"
        Me.txt料理From.NnsNextFocus = True
        Me.txt料理From.NnsOnlyChar = ""
        Me.txt料理From.NnsSelAll = True
        Me.txt料理From.Nnsﾏｲﾅｽ = False
        Me.txt料理From.Size = New System.Drawing.Size(183, 26)
        Me.txt料理From.TabIndex = 586
        Me.txt料理From.Tag = "27"
        Me.txt料理From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt料理From.Visible = False
        '
        'lbl料理
        '
        Me.lbl料理.BackColor = System.Drawing.Color.Transparent
        Me.lbl料理.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl料理.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl料理.Location = New System.Drawing.Point(456, 492)
        Me.lbl料理.Name = "lbl料理"
        Me.lbl料理.Size = New System.Drawing.Size(150, 28)
        Me.lbl料理.TabIndex = 585
        Me.lbl料理.Text = "料理:"
        Me.lbl料理.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl料理.Visible = False
        '
        'lblVer
        '
        Me.lblVer.BackColor = System.Drawing.Color.LightGreen
        Me.lblVer.Location = New System.Drawing.Point(12, 39)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(112, 21)
        Me.lblVer.TabIndex = 594
        Me.lblVer.Text = "Label1"
        Me.lblVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mFrmプリント範囲
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.lbl手配から)
        Me.Controls.Add(Me.lbl手配)
        Me.Controls.Add(Me.lbl料理から)
        Me.Controls.Add(Me.cbo料理To)
        Me.Controls.Add(Me.cbo料理From)
        Me.Controls.Add(Me.lbl料理Note)
        Me.Controls.Add(Me.lbl料理NmTo)
        Me.Controls.Add(Me.lbl料理NmFrom)
        Me.Controls.Add(Me.txt料理To)
        Me.Controls.Add(Me.gbox_rbn_1)
        Me.Controls.Add(Me.lbl手配Note)
        Me.Controls.Add(Me.txt料理From)
        Me.Controls.Add(Me.lbl料理)
        Me.Controls.Add(Me.lbl手配NmTo)
        Me.Controls.Add(Me.txt手配From)
        Me.Controls.Add(Me.txt手配To)
        Me.Controls.Add(Me.lbl地区から)
        Me.Controls.Add(Me.cbo地区To)
        Me.Controls.Add(Me.cbo食事場所From)
        Me.Controls.Add(Me.lbl食事場所から)
        Me.Controls.Add(Me.lbl手配NmFrom)
        Me.Controls.Add(Me.cbo地区From)
        Me.Controls.Add(Me.lbl地区Note)
        Me.Controls.Add(Me.lbl地区NmTo)
        Me.Controls.Add(Me.lbl地区NmFrom)
        Me.Controls.Add(Me.cbo手配From)
        Me.Controls.Add(Me.cbo手配To)
        Me.Controls.Add(Me.txt地区To)
        Me.Controls.Add(Me.txt地区From)
        Me.Controls.Add(Me.lbl地区)
        Me.Controls.Add(Me.cbo食事場所To)
        Me.Controls.Add(Me.lbl食事場所)
        Me.Controls.Add(Me.txt食事場所To)
        Me.Controls.Add(Me.txt食事場所From)
        Me.Controls.Add(Me.txtステータスFree)
        Me.Controls.Add(Me.cboステータスTo)
        Me.Controls.Add(Me.lblステータスNmTo)
        Me.Controls.Add(Me.lblステータスNmFrom)
        Me.Controls.Add(Me.lblステータスから)
        Me.Controls.Add(Me.txtステータスTo)
        Me.Controls.Add(Me.lblステータス)
        Me.Controls.Add(Me.txtステータスFrom)
        Me.Controls.Add(Me.cboステータスFrom)
        Me.Controls.Add(Me.lblステータスNote)
        Me.Controls.Add(Me.cboタイプTo)
        Me.Controls.Add(Me.lblタイプNmFrom)
        Me.Controls.Add(Me.lblタイプNmTo)
        Me.Controls.Add(Me.lblタイプから)
        Me.Controls.Add(Me.txtタイプTo)
        Me.Controls.Add(Me.lblタイプ)
        Me.Controls.Add(Me.txtタイプFrom)
        Me.Controls.Add(Me.cboタイプFrom)
        Me.Controls.Add(Me.lblタイプNote)
        Me.Controls.Add(Me.cboパターンTo)
        Me.Controls.Add(Me.lblパターンNmTo)
        Me.Controls.Add(Me.lblパターンNmFrom)
        Me.Controls.Add(Me.lblパターンから)
        Me.Controls.Add(Me.txtパターンTo)
        Me.Controls.Add(Me.lblパターン)
        Me.Controls.Add(Me.txtパターンFrom)
        Me.Controls.Add(Me.cboパターンFrom)
        Me.Controls.Add(Me.lblパターンNote)
        Me.Controls.Add(Me.dgvTest)
        Me.Controls.Add(Me.lbl文字1から)
        Me.Controls.Add(Me.txt文字1To)
        Me.Controls.Add(Me.lbl文字1)
        Me.Controls.Add(Me.txt文字1From)
        Me.Controls.Add(Me.lbl数字1から)
        Me.Controls.Add(Me.txt数字1To)
        Me.Controls.Add(Me.lbl数字1)
        Me.Controls.Add(Me.txt数字1From)
        Me.Controls.Add(Me.lbl旅行から)
        Me.Controls.Add(Me.cbo旅行To)
        Me.Controls.Add(Me.cbo旅行From)
        Me.Controls.Add(Me.lbl旅行NmTo)
        Me.Controls.Add(Me.lbl旅行NmFrom)
        Me.Controls.Add(Me.txt旅行To)
        Me.Controls.Add(Me.lbl旅行)
        Me.Controls.Add(Me.txt旅行From)
        Me.Controls.Add(Me.lbl旅行Note)
        Me.Controls.Add(Me.mcl_NotUse)
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.lblレポートNote)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl商品NmFrom)
        Me.Controls.Add(Me.cbo日付To)
        Me.Controls.Add(Me.cbo店舗To)
        Me.Controls.Add(Me.lbl店舗NmTo)
        Me.Controls.Add(Me.lbl店舗NmFrom)
        Me.Controls.Add(Me.lbl日付NmFrom)
        Me.Controls.Add(Me.lbl店舗から)
        Me.Controls.Add(Me.txt店舗To)
        Me.Controls.Add(Me.lbl日付)
        Me.Controls.Add(Me.txt日付From)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.lbl店舗)
        Me.Controls.Add(Me.txt店舗From)
        Me.Controls.Add(Me.cbo店舗From)
        Me.Controls.Add(Me.cbo日付From)
        Me.Controls.Add(Me.lbl日付から)
        Me.Controls.Add(Me.txt日付To)
        Me.Controls.Add(Me.lbl日付Note)
        Me.Controls.Add(Me.lbl日付NmTo)
        Me.Controls.Add(Me.txt年月To)
        Me.Controls.Add(Me.lbl年月NmTo)
        Me.Controls.Add(Me.lbl年月から)
        Me.Controls.Add(Me.lbl年月NmFrom)
        Me.Controls.Add(Me.lbl年月)
        Me.Controls.Add(Me.txt年月From)
        Me.Controls.Add(Me.lbl年月Note)
        Me.Controls.Add(Me.cbo年月To)
        Me.Controls.Add(Me.cbo年月From)
        Me.Controls.Add(Me.lbl店舗Note)
        Me.Controls.Add(Me.txt店舗Free)
        Me.Controls.Add(Me.gbox_chk_1)
        Me.Controls.Add(Me.gbox_chk_2)
        Me.Controls.Add(Me.gbox_rbn_3)
        Me.Controls.Add(Me.gbox_rbn_2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mFrmプリント範囲"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.gbox_chk_1.ResumeLayout(False)
        Me.gbox_chk_1.PerformLayout()
        Me.gbox_rbn_1.ResumeLayout(False)
        Me.gbox_rbn_1.PerformLayout()
        Me.gbox_chk_2.ResumeLayout(False)
        Me.gbox_chk_2.PerformLayout()
        Me.gbox_rbn_2.ResumeLayout(False)
        Me.gbox_rbn_3.ResumeLayout(False)
        CType(Me.dgvTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
