Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'lbl伝票日付から
        '
        Me.lbl伝票日付から.Location = New System.Drawing.Point(394, 572)
        Me.lbl伝票日付から.Name = "lbl伝票日付から"
        Me.lbl伝票日付から.Size = New System.Drawing.Size(30, 28)
        Me.lbl伝票日付から.TabIndex = 222
        Me.lbl伝票日付から.Text = "～"
        Me.lbl伝票日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl伝票日付から.Visible = False
        '
        'lbl入荷日付から
        '
        Me.lbl入荷日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl入荷日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入荷日付から.Enabled = False
        Me.lbl入荷日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入荷日付から.Location = New System.Drawing.Point(394, 572)
        Me.lbl入荷日付から.Name = "lbl入荷日付から"
        Me.lbl入荷日付から.Size = New System.Drawing.Size(30, 28)
        Me.lbl入荷日付から.TabIndex = 222
        Me.lbl入荷日付から.Text = "～"
        Me.lbl入荷日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl入荷日付から.Visible = False
        '
        'lbl発注日付から
        '
        Me.lbl発注日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注日付から.Enabled = False
        Me.lbl発注日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注日付から.Location = New System.Drawing.Point(394, 572)
        Me.lbl発注日付から.Name = "lbl発注日付から"
        Me.lbl発注日付から.Size = New System.Drawing.Size(30, 28)
        Me.lbl発注日付から.TabIndex = 222
        Me.lbl発注日付から.Text = "～"
        Me.lbl発注日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl発注日付から.Visible = False
        '
        'lblダミー1から
        '
        Me.lblダミー1から.BackColor = System.Drawing.Color.Transparent
        Me.lblダミー1から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー1から.Enabled = False
        Me.lblダミー1から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー1から.Location = New System.Drawing.Point(394, 572)
        Me.lblダミー1から.Name = "lblダミー1から"
        Me.lblダミー1から.Size = New System.Drawing.Size(30, 28)
        Me.lblダミー1から.TabIndex = 222
        Me.lblダミー1から.Text = "～"
        Me.lblダミー1から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー1から.Visible = False
        '
        'lblダミー2から
        '
        Me.lblダミー2から.BackColor = System.Drawing.Color.Transparent
        Me.lblダミー2から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー2から.Enabled = False
        Me.lblダミー2から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー2から.Location = New System.Drawing.Point(394, 572)
        Me.lblダミー2から.Name = "lblダミー2から"
        Me.lblダミー2から.Size = New System.Drawing.Size(30, 28)
        Me.lblダミー2から.TabIndex = 222
        Me.lblダミー2から.Text = "～"
        Me.lblダミー2から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー2から.Visible = False
        '
        'lblダミー3から
        '
        Me.lblダミー3から.BackColor = System.Drawing.Color.Transparent
        Me.lblダミー3から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー3から.Enabled = False
        Me.lblダミー3から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー3から.Location = New System.Drawing.Point(394, 572)
        Me.lblダミー3から.Name = "lblダミー3から"
        Me.lblダミー3から.Size = New System.Drawing.Size(30, 28)
        Me.lblダミー3から.TabIndex = 222
        Me.lblダミー3から.Text = "～"
        Me.lblダミー3から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー3から.Visible = False
        '
        'txt特売To
        '
        Me.txt特売To.Enabled = False
        Me.txt特売To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt特売To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt特売To.Location = New System.Drawing.Point(515, 566)
        Me.txt特売To.MaxLength = 1
        Me.txt特売To.Name = "txt特売To"
        Me.txt特売To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt特売To.NnsDecimal = 0
        Me.txt特売To.NnsDefault = ""
        Me.txt特売To.NnsErrValue = False
        Me.txt特売To.NnsExitCheck = True
        Me.txt特売To.NnsFormat = "0"
        Me.txt特売To.NnsMaxByte = 1
        Me.txt特売To.NnsMaxValue = CType(9, Decimal)
        Me.txt特売To.NnsMinValue = CType(0, Decimal)
        Me.txt特売To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.STR
        Me.txt特売To.NnsMsg = "入力は 0-9 です。"
        Me.txt特売To.NnsNextFocus = True
        Me.txt特売To.NnsOnlyChar = ""
        Me.txt特売To.NnsSelAll = True
        Me.txt特売To.Nnsﾏｲﾅｽ = False
        Me.txt特売To.Size = New System.Drawing.Size(183, 28)
        Me.txt特売To.TabIndex = 223
        Me.txt特売To.Tag = "42"
        Me.txt特売To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt特売To.Visible = False
        '
        'txt委託To
        '
        Me.txt委託To.Enabled = False
        Me.txt委託To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt委託To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt委託To.Location = New System.Drawing.Point(515, 561)
        Me.txt委託To.MaxLength = 1
        Me.txt委託To.Name = "txt委託To"
        Me.txt委託To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt委託To.NnsDecimal = 0
        Me.txt委託To.NnsDefault = ""
        Me.txt委託To.NnsErrValue = False
        Me.txt委託To.NnsExitCheck = True
        Me.txt委託To.NnsFormat = "0"
        Me.txt委託To.NnsMaxByte = 1
        Me.txt委託To.NnsMaxValue = CType(1, Decimal)
        Me.txt委託To.NnsMinValue = CType(0, Decimal)
        Me.txt委託To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.STR
        Me.txt委託To.NnsMsg = "入力は 0,1 です。"
        Me.txt委託To.NnsNextFocus = True
        Me.txt委託To.NnsOnlyChar = "0,1"
        Me.txt委託To.NnsSelAll = True
        Me.txt委託To.Nnsﾏｲﾅｽ = False
        Me.txt委託To.Size = New System.Drawing.Size(183, 28)
        Me.txt委託To.TabIndex = 224
        Me.txt委託To.Tag = "44"
        Me.txt委託To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt委託To.Visible = False
        '
        'txt移動先店舗To
        '
        Me.txt移動先店舗To.Enabled = False
        Me.txt移動先店舗To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt移動先店舗To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt移動先店舗To.Location = New System.Drawing.Point(515, 563)
        Me.txt移動先店舗To.MaxLength = 5
        Me.txt移動先店舗To.Name = "txt移動先店舗To"
        Me.txt移動先店舗To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt移動先店舗To.NnsDecimal = 0
        Me.txt移動先店舗To.NnsDefault = ""
        Me.txt移動先店舗To.NnsErrValue = False
        Me.txt移動先店舗To.NnsExitCheck = True
        Me.txt移動先店舗To.NnsFormat = "####0"
        Me.txt移動先店舗To.NnsMaxByte = 5
        Me.txt移動先店舗To.NnsMaxValue = CType(99999, Decimal)
        Me.txt移動先店舗To.NnsMinValue = CType(0, Decimal)
        Me.txt移動先店舗To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.STR
        Me.txt移動先店舗To.NnsMsg = "入力は 0-99999 です。"
        Me.txt移動先店舗To.NnsNextFocus = True
        Me.txt移動先店舗To.NnsOnlyChar = ""
        Me.txt移動先店舗To.NnsSelAll = True
        Me.txt移動先店舗To.Nnsﾏｲﾅｽ = False
        Me.txt移動先店舗To.Size = New System.Drawing.Size(183, 28)
        Me.txt移動先店舗To.TabIndex = 225
        Me.txt移動先店舗To.Tag = "46"
        Me.txt移動先店舗To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt移動先店舗To.Visible = False
        '
        'txt年月To
        '
        Me.txt年月To.Enabled = False
        Me.txt年月To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt年月To.Location = New System.Drawing.Point(515, 564)
        Me.txt年月To.MaxLength = 8
        Me.txt年月To.Name = "txt年月To"
        Me.txt年月To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt年月To.NnsDecimal = 0
        Me.txt年月To.NnsDefault = ""
        Me.txt年月To.NnsErrValue = False
        Me.txt年月To.NnsExitCheck = True
        Me.txt年月To.NnsFormat = "00000/00"
        Me.txt年月To.NnsMaxByte = 8
        Me.txt年月To.NnsMaxValue = CType(99999999, Decimal)
        Me.txt年月To.NnsMinValue = CType(0, Decimal)
        Me.txt年月To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YYYYMM
        Me.txt年月To.NnsMsg = "入力は 日付 です。"
        Me.txt年月To.NnsNextFocus = True
        Me.txt年月To.NnsOnlyChar = ""
        Me.txt年月To.NnsSelAll = True
        Me.txt年月To.Nnsﾏｲﾅｽ = False
        Me.txt年月To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月To.TabIndex = 226
        Me.txt年月To.Tag = "48"
        Me.txt年月To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt年月To.Visible = False
        '
        'txt伝票日付To
        '
        Me.txt伝票日付To.Enabled = False
        Me.txt伝票日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt伝票日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt伝票日付To.Location = New System.Drawing.Point(515, 561)
        Me.txt伝票日付To.MaxLength = 5
        Me.txt伝票日付To.Name = "txt伝票日付To"
        Me.txt伝票日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt伝票日付To.NnsDecimal = 0
        Me.txt伝票日付To.NnsDefault = ""
        Me.txt伝票日付To.NnsErrValue = False
        Me.txt伝票日付To.NnsExitCheck = True
        Me.txt伝票日付To.NnsFormat = "0000/00/00"
        Me.txt伝票日付To.NnsMaxByte = 13
        Me.txt伝票日付To.NnsMaxValue = CType(9999999999999, Decimal)
        Me.txt伝票日付To.NnsMinValue = CType(0, Decimal)
        Me.txt伝票日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YYYYMMDD
        Me.txt伝票日付To.NnsMsg = "入力は 日付 です。"
        Me.txt伝票日付To.NnsNextFocus = True
        Me.txt伝票日付To.NnsOnlyChar = ""
        Me.txt伝票日付To.NnsSelAll = True
        Me.txt伝票日付To.Nnsﾏｲﾅｽ = False
        Me.txt伝票日付To.Size = New System.Drawing.Size(183, 28)
        Me.txt伝票日付To.TabIndex = 227
        Me.txt伝票日付To.Tag = "50"
        Me.txt伝票日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt伝票日付To.Visible = False
        '
        'txt入荷日付To
        '
        Me.txt入荷日付To.Enabled = False
        Me.txt入荷日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt入荷日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt入荷日付To.Location = New System.Drawing.Point(515, 561)
        Me.txt入荷日付To.MaxLength = 5
        Me.txt入荷日付To.Name = "txt入荷日付To"
        Me.txt入荷日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt入荷日付To.NnsDecimal = 0
        Me.txt入荷日付To.NnsDefault = ""
        Me.txt入荷日付To.NnsErrValue = False
        Me.txt入荷日付To.NnsExitCheck = True
        Me.txt入荷日付To.NnsFormat = "0000/00/00"
        Me.txt入荷日付To.NnsMaxByte = 13
        Me.txt入荷日付To.NnsMaxValue = CType(9999999999999, Decimal)
        Me.txt入荷日付To.NnsMinValue = CType(0, Decimal)
        Me.txt入荷日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YYYYMMDD
        Me.txt入荷日付To.NnsMsg = "入力は 日付 です。"
        Me.txt入荷日付To.NnsNextFocus = True
        Me.txt入荷日付To.NnsOnlyChar = ""
        Me.txt入荷日付To.NnsSelAll = True
        Me.txt入荷日付To.Nnsﾏｲﾅｽ = False
        Me.txt入荷日付To.Size = New System.Drawing.Size(183, 28)
        Me.txt入荷日付To.TabIndex = 227
        Me.txt入荷日付To.Tag = "52"
        Me.txt入荷日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt入荷日付To.Visible = False
        '
        'txt発注日付To
        '
        Me.txt発注日付To.Enabled = False
        Me.txt発注日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注日付To.Location = New System.Drawing.Point(515, 561)
        Me.txt発注日付To.MaxLength = 5
        Me.txt発注日付To.Name = "txt発注日付To"
        Me.txt発注日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt発注日付To.NnsDecimal = 0
        Me.txt発注日付To.NnsDefault = ""
        Me.txt発注日付To.NnsErrValue = False
        Me.txt発注日付To.NnsExitCheck = True
        Me.txt発注日付To.NnsFormat = "0000/00/00"
        Me.txt発注日付To.NnsMaxByte = 13
        Me.txt発注日付To.NnsMaxValue = CType(9999999999999, Decimal)
        Me.txt発注日付To.NnsMinValue = CType(0, Decimal)
        Me.txt発注日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YYYYMMDD
        Me.txt発注日付To.NnsMsg = "入力は 日付 です。"
        Me.txt発注日付To.NnsNextFocus = True
        Me.txt発注日付To.NnsOnlyChar = ""
        Me.txt発注日付To.NnsSelAll = True
        Me.txt発注日付To.Nnsﾏｲﾅｽ = False
        Me.txt発注日付To.Size = New System.Drawing.Size(183, 28)
        Me.txt発注日付To.TabIndex = 227
        Me.txt発注日付To.Tag = "54"
        Me.txt発注日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt発注日付To.Visible = False
        '
        'txtダミー1To
        '
        Me.txtダミー1To.Enabled = False
        Me.txtダミー1To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtダミー1To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtダミー1To.Location = New System.Drawing.Point(515, 561)
        Me.txtダミー1To.MaxLength = 5
        Me.txtダミー1To.Name = "txtダミー1To"
        Me.txtダミー1To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtダミー1To.NnsDecimal = 0
        Me.txtダミー1To.NnsDefault = ""
        Me.txtダミー1To.NnsErrValue = False
        Me.txtダミー1To.NnsExitCheck = True
        Me.txtダミー1To.NnsFormat = "0000/00/00"
        Me.txtダミー1To.NnsMaxByte = 13
        Me.txtダミー1To.NnsMaxValue = CType(9999999999999, Decimal)
        Me.txtダミー1To.NnsMinValue = CType(0, Decimal)
        Me.txtダミー1To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YYYYMMDD
        Me.txtダミー1To.NnsMsg = "入力は 日付 です。"
        Me.txtダミー1To.NnsNextFocus = True
        Me.txtダミー1To.NnsOnlyChar = ""
        Me.txtダミー1To.NnsSelAll = True
        Me.txtダミー1To.Nnsﾏｲﾅｽ = False
        Me.txtダミー1To.Size = New System.Drawing.Size(183, 28)
        Me.txtダミー1To.TabIndex = 227
        Me.txtダミー1To.Tag = "56"
        Me.txtダミー1To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtダミー1To.Visible = False
        '
        'txtダミー2To
        '
        Me.txtダミー2To.Enabled = False
        Me.txtダミー2To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtダミー2To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtダミー2To.Location = New System.Drawing.Point(515, 561)
        Me.txtダミー2To.MaxLength = 5
        Me.txtダミー2To.Name = "txtダミー2To"
        Me.txtダミー2To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtダミー2To.NnsDecimal = 0
        Me.txtダミー2To.NnsDefault = ""
        Me.txtダミー2To.NnsErrValue = False
        Me.txtダミー2To.NnsExitCheck = True
        Me.txtダミー2To.NnsFormat = "############0"
        Me.txtダミー2To.NnsMaxByte = 13
        Me.txtダミー2To.NnsMaxValue = CType(9999999999999, Decimal)
        Me.txtダミー2To.NnsMinValue = CType(0, Decimal)
        Me.txtダミー2To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.STR
        Me.txtダミー2To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txtダミー2To.NnsNextFocus = True
        Me.txtダミー2To.NnsOnlyChar = ""
        Me.txtダミー2To.NnsSelAll = True
        Me.txtダミー2To.Nnsﾏｲﾅｽ = False
        Me.txtダミー2To.Size = New System.Drawing.Size(183, 28)
        Me.txtダミー2To.TabIndex = 227
        Me.txtダミー2To.Tag = "58"
        Me.txtダミー2To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtダミー2To.Visible = False
        '
        'txtダミー3To
        '
        Me.txtダミー3To.Enabled = False
        Me.txtダミー3To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtダミー3To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtダミー3To.Location = New System.Drawing.Point(515, 561)
        Me.txtダミー3To.MaxLength = 5
        Me.txtダミー3To.Name = "txtダミー3To"
        Me.txtダミー3To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtダミー3To.NnsDecimal = 0
        Me.txtダミー3To.NnsDefault = ""
        Me.txtダミー3To.NnsErrValue = False
        Me.txtダミー3To.NnsExitCheck = True
        Me.txtダミー3To.NnsFormat = "############0"
        Me.txtダミー3To.NnsMaxByte = 13
        Me.txtダミー3To.NnsMaxValue = CType(9999999999999, Decimal)
        Me.txtダミー3To.NnsMinValue = CType(0, Decimal)
        Me.txtダミー3To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.STR
        Me.txtダミー3To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txtダミー3To.NnsNextFocus = True
        Me.txtダミー3To.NnsOnlyChar = ""
        Me.txtダミー3To.NnsSelAll = True
        Me.txtダミー3To.Nnsﾏｲﾅｽ = False
        Me.txtダミー3To.Size = New System.Drawing.Size(183, 28)
        Me.txtダミー3To.TabIndex = 227
        Me.txtダミー3To.Tag = "60"
        Me.txtダミー3To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtダミー3To.Visible = False
        '
        'lbl特売NmFrom
        '
        Me.lbl特売NmFrom.AutoEllipsis = True
        Me.lbl特売NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl特売NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl特売NmFrom.Enabled = False
        Me.lbl特売NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl特売NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl特売NmFrom.Location = New System.Drawing.Point(130, 578)
        Me.lbl特売NmFrom.Name = "lbl特売NmFrom"
        Me.lbl特売NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lbl特売NmFrom.TabIndex = 233
        Me.lbl特売NmFrom.Text = "test1"
        Me.lbl特売NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl特売NmFrom.Visible = False
        '
        'lbl委託NmFrom
        '
        Me.lbl委託NmFrom.AutoEllipsis = True
        Me.lbl委託NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl委託NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl委託NmFrom.Enabled = False
        Me.lbl委託NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl委託NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl委託NmFrom.Location = New System.Drawing.Point(153, 575)
        Me.lbl委託NmFrom.Name = "lbl委託NmFrom"
        Me.lbl委託NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lbl委託NmFrom.TabIndex = 234
        Me.lbl委託NmFrom.Text = "test1"
        Me.lbl委託NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl委託NmFrom.Visible = False
        '
        'lbl移動先店舗NmFrom
        '
        Me.lbl移動先店舗NmFrom.AutoEllipsis = True
        Me.lbl移動先店舗NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl移動先店舗NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl移動先店舗NmFrom.Enabled = False
        Me.lbl移動先店舗NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl移動先店舗NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl移動先店舗NmFrom.Location = New System.Drawing.Point(161, 578)
        Me.lbl移動先店舗NmFrom.Name = "lbl移動先店舗NmFrom"
        Me.lbl移動先店舗NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lbl移動先店舗NmFrom.TabIndex = 235
        Me.lbl移動先店舗NmFrom.Text = "test1"
        Me.lbl移動先店舗NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl移動先店舗NmFrom.Visible = False
        '
        'lbl年月NmFrom
        '
        Me.lbl年月NmFrom.AutoEllipsis = True
        Me.lbl年月NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmFrom.Enabled = False
        Me.lbl年月NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmFrom.Location = New System.Drawing.Point(142, 574)
        Me.lbl年月NmFrom.Name = "lbl年月NmFrom"
        Me.lbl年月NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lbl年月NmFrom.TabIndex = 236
        Me.lbl年月NmFrom.Text = "test1"
        Me.lbl年月NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月NmFrom.Visible = False
        '
        'lbl伝票日付NmFrom
        '
        Me.lbl伝票日付NmFrom.AutoEllipsis = True
        Me.lbl伝票日付NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl伝票日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl伝票日付NmFrom.Enabled = False
        Me.lbl伝票日付NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl伝票日付NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl伝票日付NmFrom.Location = New System.Drawing.Point(153, 577)
        Me.lbl伝票日付NmFrom.Name = "lbl伝票日付NmFrom"
        Me.lbl伝票日付NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lbl伝票日付NmFrom.TabIndex = 237
        Me.lbl伝票日付NmFrom.Text = "test1"
        Me.lbl伝票日付NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl伝票日付NmFrom.Visible = False
        '
        'lbl入荷日付NmFrom
        '
        Me.lbl入荷日付NmFrom.AutoEllipsis = True
        Me.lbl入荷日付NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl入荷日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入荷日付NmFrom.Enabled = False
        Me.lbl入荷日付NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入荷日付NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl入荷日付NmFrom.Location = New System.Drawing.Point(153, 577)
        Me.lbl入荷日付NmFrom.Name = "lbl入荷日付NmFrom"
        Me.lbl入荷日付NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lbl入荷日付NmFrom.TabIndex = 237
        Me.lbl入荷日付NmFrom.Text = "test1"
        Me.lbl入荷日付NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl入荷日付NmFrom.Visible = False
        '
        'lbl発注日付NmFrom
        '
        Me.lbl発注日付NmFrom.AutoEllipsis = True
        Me.lbl発注日付NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl発注日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注日付NmFrom.Enabled = False
        Me.lbl発注日付NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注日付NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl発注日付NmFrom.Location = New System.Drawing.Point(153, 577)
        Me.lbl発注日付NmFrom.Name = "lbl発注日付NmFrom"
        Me.lbl発注日付NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lbl発注日付NmFrom.TabIndex = 237
        Me.lbl発注日付NmFrom.Text = "test1"
        Me.lbl発注日付NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl発注日付NmFrom.Visible = False
        '
        'lblダミー1NmFrom
        '
        Me.lblダミー1NmFrom.AutoEllipsis = True
        Me.lblダミー1NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblダミー1NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー1NmFrom.Enabled = False
        Me.lblダミー1NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー1NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblダミー1NmFrom.Location = New System.Drawing.Point(153, 577)
        Me.lblダミー1NmFrom.Name = "lblダミー1NmFrom"
        Me.lblダミー1NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lblダミー1NmFrom.TabIndex = 237
        Me.lblダミー1NmFrom.Text = "test1"
        Me.lblダミー1NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー1NmFrom.Visible = False
        '
        'lblダミー2NmFrom
        '
        Me.lblダミー2NmFrom.AutoEllipsis = True
        Me.lblダミー2NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblダミー2NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー2NmFrom.Enabled = False
        Me.lblダミー2NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー2NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblダミー2NmFrom.Location = New System.Drawing.Point(153, 577)
        Me.lblダミー2NmFrom.Name = "lblダミー2NmFrom"
        Me.lblダミー2NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lblダミー2NmFrom.TabIndex = 237
        Me.lblダミー2NmFrom.Text = "test1"
        Me.lblダミー2NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー2NmFrom.Visible = False
        '
        'lblダミー3NmFrom
        '
        Me.lblダミー3NmFrom.AutoEllipsis = True
        Me.lblダミー3NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblダミー3NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー3NmFrom.Enabled = False
        Me.lblダミー3NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー3NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblダミー3NmFrom.Location = New System.Drawing.Point(153, 577)
        Me.lblダミー3NmFrom.Name = "lblダミー3NmFrom"
        Me.lblダミー3NmFrom.Size = New System.Drawing.Size(202, 28)
        Me.lblダミー3NmFrom.TabIndex = 237
        Me.lblダミー3NmFrom.Text = "test1"
        Me.lblダミー3NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー3NmFrom.Visible = False
        '
        'lbl特売NmTo
        '
        Me.lbl特売NmTo.AutoEllipsis = True
        Me.lbl特売NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl特売NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl特売NmTo.Enabled = False
        Me.lbl特売NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl特売NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl特売NmTo.Location = New System.Drawing.Point(559, 568)
        Me.lbl特売NmTo.Name = "lbl特売NmTo"
        Me.lbl特売NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lbl特売NmTo.TabIndex = 238
        Me.lbl特売NmTo.Text = "test1"
        Me.lbl特売NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl特売NmTo.Visible = False
        '
        'lbl委託NmTo
        '
        Me.lbl委託NmTo.AutoEllipsis = True
        Me.lbl委託NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl委託NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl委託NmTo.Enabled = False
        Me.lbl委託NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl委託NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl委託NmTo.Location = New System.Drawing.Point(577, 578)
        Me.lbl委託NmTo.Name = "lbl委託NmTo"
        Me.lbl委託NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lbl委託NmTo.TabIndex = 239
        Me.lbl委託NmTo.Text = "test1"
        Me.lbl委託NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl委託NmTo.Visible = False
        '
        'lbl移動先店舗NmTo
        '
        Me.lbl移動先店舗NmTo.AutoEllipsis = True
        Me.lbl移動先店舗NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl移動先店舗NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl移動先店舗NmTo.Enabled = False
        Me.lbl移動先店舗NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl移動先店舗NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl移動先店舗NmTo.Location = New System.Drawing.Point(559, 568)
        Me.lbl移動先店舗NmTo.Name = "lbl移動先店舗NmTo"
        Me.lbl移動先店舗NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lbl移動先店舗NmTo.TabIndex = 240
        Me.lbl移動先店舗NmTo.Text = "test1"
        Me.lbl移動先店舗NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl移動先店舗NmTo.Visible = False
        '
        'lbl年月NmTo
        '
        Me.lbl年月NmTo.AutoEllipsis = True
        Me.lbl年月NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmTo.Enabled = False
        Me.lbl年月NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmTo.Location = New System.Drawing.Point(524, 569)
        Me.lbl年月NmTo.Name = "lbl年月NmTo"
        Me.lbl年月NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lbl年月NmTo.TabIndex = 241
        Me.lbl年月NmTo.Text = "test1"
        Me.lbl年月NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月NmTo.Visible = False
        '
        'lbl伝票日付NmTo
        '
        Me.lbl伝票日付NmTo.AutoEllipsis = True
        Me.lbl伝票日付NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl伝票日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl伝票日付NmTo.Enabled = False
        Me.lbl伝票日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl伝票日付NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl伝票日付NmTo.Location = New System.Drawing.Point(515, 569)
        Me.lbl伝票日付NmTo.Name = "lbl伝票日付NmTo"
        Me.lbl伝票日付NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lbl伝票日付NmTo.TabIndex = 242
        Me.lbl伝票日付NmTo.Text = "test1"
        Me.lbl伝票日付NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl伝票日付NmTo.Visible = False
        '
        'lbl入荷日付NmTo
        '
        Me.lbl入荷日付NmTo.AutoEllipsis = True
        Me.lbl入荷日付NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl入荷日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入荷日付NmTo.Enabled = False
        Me.lbl入荷日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入荷日付NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl入荷日付NmTo.Location = New System.Drawing.Point(515, 569)
        Me.lbl入荷日付NmTo.Name = "lbl入荷日付NmTo"
        Me.lbl入荷日付NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lbl入荷日付NmTo.TabIndex = 242
        Me.lbl入荷日付NmTo.Text = "test1"
        Me.lbl入荷日付NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl入荷日付NmTo.Visible = False
        '
        'lbl発注日付NmTo
        '
        Me.lbl発注日付NmTo.AutoEllipsis = True
        Me.lbl発注日付NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl発注日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注日付NmTo.Enabled = False
        Me.lbl発注日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注日付NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl発注日付NmTo.Location = New System.Drawing.Point(515, 569)
        Me.lbl発注日付NmTo.Name = "lbl発注日付NmTo"
        Me.lbl発注日付NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lbl発注日付NmTo.TabIndex = 242
        Me.lbl発注日付NmTo.Text = "test1"
        Me.lbl発注日付NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl発注日付NmTo.Visible = False
        '
        'lblダミー1NmTo
        '
        Me.lblダミー1NmTo.AutoEllipsis = True
        Me.lblダミー1NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblダミー1NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー1NmTo.Enabled = False
        Me.lblダミー1NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー1NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblダミー1NmTo.Location = New System.Drawing.Point(515, 569)
        Me.lblダミー1NmTo.Name = "lblダミー1NmTo"
        Me.lblダミー1NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lblダミー1NmTo.TabIndex = 242
        Me.lblダミー1NmTo.Text = "test1"
        Me.lblダミー1NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー1NmTo.Visible = False
        '
        'lblダミー2NmTo
        '
        Me.lblダミー2NmTo.AutoEllipsis = True
        Me.lblダミー2NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblダミー2NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー2NmTo.Enabled = False
        Me.lblダミー2NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー2NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblダミー2NmTo.Location = New System.Drawing.Point(515, 569)
        Me.lblダミー2NmTo.Name = "lblダミー2NmTo"
        Me.lblダミー2NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lblダミー2NmTo.TabIndex = 242
        Me.lblダミー2NmTo.Text = "test1"
        Me.lblダミー2NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー2NmTo.Visible = False
        '
        'lblダミー3NmTo
        '
        Me.lblダミー3NmTo.AutoEllipsis = True
        Me.lblダミー3NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblダミー3NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblダミー3NmTo.Enabled = False
        Me.lblダミー3NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー3NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblダミー3NmTo.Location = New System.Drawing.Point(515, 569)
        Me.lblダミー3NmTo.Name = "lblダミー3NmTo"
        Me.lblダミー3NmTo.Size = New System.Drawing.Size(202, 28)
        Me.lblダミー3NmTo.TabIndex = 242
        Me.lblダミー3NmTo.Text = "test1"
        Me.lblダミー3NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー3NmTo.Visible = False
        '
        'lbl特売Note
        '
        Me.lbl特売Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl特売Note.Enabled = False
        Me.lbl特売Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl特売Note.Location = New System.Drawing.Point(199, 573)
        Me.lbl特売Note.Name = "lbl特売Note"
        Me.lbl特売Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl特売Note.TabIndex = 243
        Me.lbl特売Note.Text = "note"
        Me.lbl特売Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl特売Note.Visible = False
        '
        'lbl委託Note
        '
        Me.lbl委託Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl委託Note.Enabled = False
        Me.lbl委託Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl委託Note.Location = New System.Drawing.Point(254, 574)
        Me.lbl委託Note.Name = "lbl委託Note"
        Me.lbl委託Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl委託Note.TabIndex = 244
        Me.lbl委託Note.Text = "note"
        Me.lbl委託Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl委託Note.Visible = False
        '
        'lbl移動先店舗Note
        '
        Me.lbl移動先店舗Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl移動先店舗Note.Enabled = False
        Me.lbl移動先店舗Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl移動先店舗Note.Location = New System.Drawing.Point(227, 572)
        Me.lbl移動先店舗Note.Name = "lbl移動先店舗Note"
        Me.lbl移動先店舗Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl移動先店舗Note.TabIndex = 245
        Me.lbl移動先店舗Note.Text = "note"
        Me.lbl移動先店舗Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl移動先店舗Note.Visible = False
        '
        'lbl年月Note
        '
        Me.lbl年月Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月Note.Enabled = False
        Me.lbl年月Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月Note.Location = New System.Drawing.Point(245, 572)
        Me.lbl年月Note.Name = "lbl年月Note"
        Me.lbl年月Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl年月Note.TabIndex = 247
        Me.lbl年月Note.Text = "note"
        Me.lbl年月Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月Note.Visible = False
        '
        'lbl伝票日付Note
        '
        Me.lbl伝票日付Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl伝票日付Note.Enabled = False
        Me.lbl伝票日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl伝票日付Note.Location = New System.Drawing.Point(245, 577)
        Me.lbl伝票日付Note.Name = "lbl伝票日付Note"
        Me.lbl伝票日付Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl伝票日付Note.TabIndex = 247
        Me.lbl伝票日付Note.Text = "note"
        Me.lbl伝票日付Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl伝票日付Note.Visible = False
        '
        'lbl入荷日付Note
        '
        Me.lbl入荷日付Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl入荷日付Note.Enabled = False
        Me.lbl入荷日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入荷日付Note.Location = New System.Drawing.Point(245, 577)
        Me.lbl入荷日付Note.Name = "lbl入荷日付Note"
        Me.lbl入荷日付Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl入荷日付Note.TabIndex = 247
        Me.lbl入荷日付Note.Text = "note"
        Me.lbl入荷日付Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl入荷日付Note.Visible = False
        '
        'lbl発注日付Note
        '
        Me.lbl発注日付Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注日付Note.Enabled = False
        Me.lbl発注日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注日付Note.Location = New System.Drawing.Point(245, 577)
        Me.lbl発注日付Note.Name = "lbl発注日付Note"
        Me.lbl発注日付Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl発注日付Note.TabIndex = 247
        Me.lbl発注日付Note.Text = "note"
        Me.lbl発注日付Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl発注日付Note.Visible = False
        '
        'lblダミー1Note
        '
        Me.lblダミー1Note.BackColor = System.Drawing.Color.Transparent
        Me.lblダミー1Note.Enabled = False
        Me.lblダミー1Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー1Note.Location = New System.Drawing.Point(245, 577)
        Me.lblダミー1Note.Name = "lblダミー1Note"
        Me.lblダミー1Note.Size = New System.Drawing.Size(730, 15)
        Me.lblダミー1Note.TabIndex = 247
        Me.lblダミー1Note.Text = "note"
        Me.lblダミー1Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー1Note.Visible = False
        '
        'lblダミー2Note
        '
        Me.lblダミー2Note.BackColor = System.Drawing.Color.Transparent
        Me.lblダミー2Note.Enabled = False
        Me.lblダミー2Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー2Note.Location = New System.Drawing.Point(245, 577)
        Me.lblダミー2Note.Name = "lblダミー2Note"
        Me.lblダミー2Note.Size = New System.Drawing.Size(730, 15)
        Me.lblダミー2Note.TabIndex = 247
        Me.lblダミー2Note.Text = "note"
        Me.lblダミー2Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー2Note.Visible = False
        '
        'lblダミー3Note
        '
        Me.lblダミー3Note.BackColor = System.Drawing.Color.Transparent
        Me.lblダミー3Note.Enabled = False
        Me.lblダミー3Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblダミー3Note.Location = New System.Drawing.Point(245, 577)
        Me.lblダミー3Note.Name = "lblダミー3Note"
        Me.lblダミー3Note.Size = New System.Drawing.Size(730, 15)
        Me.lblダミー3Note.TabIndex = 247
        Me.lblダミー3Note.Text = "note"
        Me.lblダミー3Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblダミー3Note.Visible = False
        '
        'gbxMain1
        '
        Me.gbxMain1.Controls.Add(Me.rbn4_1)
        Me.gbxMain1.Controls.Add(Me.rbn3_1)
        Me.gbxMain1.Controls.Add(Me.rbn2_1)
        Me.gbxMain1.Controls.Add(Me.rbn1_1)
        Me.gbxMain1.Enabled = False
        Me.gbxMain1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxMain1.Location = New System.Drawing.Point(109, 498)
        Me.gbxMain1.Name = "gbxMain1"
        Me.gbxMain1.Size = New System.Drawing.Size(720, 62)
        Me.gbxMain1.TabIndex = 248
        Me.gbxMain1.TabStop = False
        Me.gbxMain1.Text = "GroupBox1"
        Me.gbxMain1.Visible = False
        '
        'rbn4_1
        '
        Me.rbn4_1.AutoSize = True
        Me.rbn4_1.Enabled = False
        Me.rbn4_1.Location = New System.Drawing.Point(531, 26)
        Me.rbn4_1.Name = "rbn4_1"
        Me.rbn4_1.Size = New System.Drawing.Size(172, 25)
        Me.rbn4_1.TabIndex = 204
        Me.rbn4_1.TabStop = True
        Me.rbn4_1.Text = "RadioButton4"
        Me.rbn4_1.UseVisualStyleBackColor = True
        Me.rbn4_1.Visible = False
        '
        'rbn3_1
        '
        Me.rbn3_1.AutoSize = True
        Me.rbn3_1.Enabled = False
        Me.rbn3_1.Location = New System.Drawing.Point(365, 26)
        Me.rbn3_1.Name = "rbn3_1"
        Me.rbn3_1.Size = New System.Drawing.Size(172, 25)
        Me.rbn3_1.TabIndex = 203
        Me.rbn3_1.TabStop = True
        Me.rbn3_1.Text = "RadioButton3"
        Me.rbn3_1.UseVisualStyleBackColor = True
        Me.rbn3_1.Visible = False
        '
        'rbn2_1
        '
        Me.rbn2_1.AutoSize = True
        Me.rbn2_1.Enabled = False
        Me.rbn2_1.Location = New System.Drawing.Point(199, 26)
        Me.rbn2_1.Name = "rbn2_1"
        Me.rbn2_1.Size = New System.Drawing.Size(172, 25)
        Me.rbn2_1.TabIndex = 202
        Me.rbn2_1.TabStop = True
        Me.rbn2_1.Text = "RadioButton2"
        Me.rbn2_1.UseVisualStyleBackColor = True
        Me.rbn2_1.Visible = False
        '
        'rbn1_1
        '
        Me.rbn1_1.AutoSize = True
        Me.rbn1_1.Enabled = False
    End Sub

#End Region

End Class
