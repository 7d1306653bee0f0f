Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbl時間 = New System.Windows.Forms.Label
        Me.lbl店舗 = New System.Windows.Forms.Label
        Me.lbl大分類 = New System.Windows.Forms.Label
        Me.lbl分類 = New System.Windows.Forms.Label
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel
        Me.lblMemo1 = New System.Windows.Forms.Label
        Me.CntHP = New cntHaedPanel.cntHeadPanel
        Me.lbl処理区分 = New System.Windows.Forms.Label
        Me.txt分類From = New NnsTextBox.NnsTextBox
        Me.txt大分類From = New NnsTextBox.NnsTextBox
        Me.txt店舗From = New NnsTextBox.NnsTextBox
        Me.txt時間From = New NnsTextBox.NnsTextBox
        Me.lbl部門 = New System.Windows.Forms.Label
        Me.txt部門From = New NnsTextBox.NnsTextBox
        Me.txt日付From = New NnsTextBox.NnsTextBox
        Me.lbl日付 = New System.Windows.Forms.Label
        Me.lbl仕入 = New System.Windows.Forms.Label
        Me.lblメーカー = New System.Windows.Forms.Label
        Me.lblクラス = New System.Windows.Forms.Label
        Me.lbl商品 = New System.Windows.Forms.Label
        Me.lbl担当 = New System.Windows.Forms.Label
        Me.lbl顧客 = New System.Windows.Forms.Label
        Me.lbl客層 = New System.Windows.Forms.Label
        Me.lbl酒級 = New System.Windows.Forms.Label
        Me.lbl棚番号 = New System.Windows.Forms.Label
        Me.lbl端末番号 = New System.Windows.Forms.Label
        Me.txt仕入From = New NnsTextBox.NnsTextBox
        Me.txtメーカーFrom = New NnsTextBox.NnsTextBox
        Me.txtクラスFrom = New NnsTextBox.NnsTextBox
        Me.txt商品From = New NnsTextBox.NnsTextBox
        Me.txt商品To = New NnsTextBox.NnsTextBox
        Me.txtクラスTo = New NnsTextBox.NnsTextBox
        Me.txtメーカーTo = New NnsTextBox.NnsTextBox
        Me.txt仕入To = New NnsTextBox.NnsTextBox
        Me.txt日付To = New NnsTextBox.NnsTextBox
        Me.txt部門To = New NnsTextBox.NnsTextBox
        Me.txt分類To = New NnsTextBox.NnsTextBox
        Me.txt大分類To = New NnsTextBox.NnsTextBox
        Me.txt店舗To = New NnsTextBox.NnsTextBox
        Me.txt時間To = New NnsTextBox.NnsTextBox
        Me.lbl商品から = New System.Windows.Forms.Label
        Me.lblクラスから = New System.Windows.Forms.Label
        Me.lblメーカーから = New System.Windows.Forms.Label
        Me.lbl仕入から = New System.Windows.Forms.Label
        Me.lbl日付から = New System.Windows.Forms.Label
        Me.lbl部門から = New System.Windows.Forms.Label
        Me.lbl分類から = New System.Windows.Forms.Label
        Me.lbl大分類から = New System.Windows.Forms.Label
        Me.lbl店舗から = New System.Windows.Forms.Label
        Me.lbl時間から = New System.Windows.Forms.Label
        Me.lbl担当から = New System.Windows.Forms.Label
        Me.txt担当To = New NnsTextBox.NnsTextBox
        Me.txt担当From = New NnsTextBox.NnsTextBox
        Me.lbl顧客から = New System.Windows.Forms.Label
        Me.txt顧客To = New NnsTextBox.NnsTextBox
        Me.txt顧客From = New NnsTextBox.NnsTextBox
        Me.lbl客層から = New System.Windows.Forms.Label
        Me.txt客層To = New NnsTextBox.NnsTextBox
        Me.txt客層From = New NnsTextBox.NnsTextBox
        Me.lbl酒級から = New System.Windows.Forms.Label
        Me.txt酒級To = New NnsTextBox.NnsTextBox
        Me.txt酒級From = New NnsTextBox.NnsTextBox
        Me.lbl棚番号から = New System.Windows.Forms.Label
        Me.txt棚番号To = New NnsTextBox.NnsTextBox
        Me.txt棚番号From = New NnsTextBox.NnsTextBox
        Me.lbl端末番号から = New System.Windows.Forms.Label
        Me.txt端末番号To = New NnsTextBox.NnsTextBox
        Me.txt端末番号From = New NnsTextBox.NnsTextBox
        Me.lblレジ番号から = New System.Windows.Forms.Label
        Me.txtレジ番号To = New NnsTextBox.NnsTextBox
        Me.txtレジ番号From = New NnsTextBox.NnsTextBox
        Me.lblレジ番号 = New System.Windows.Forms.Label
        Me.lbl区分から = New System.Windows.Forms.Label
        Me.txt区分To = New NnsTextBox.NnsTextBox
        Me.txt区分From = New NnsTextBox.NnsTextBox
        Me.lbl区分 = New System.Windows.Forms.Label
        Me.lbl振替区分から = New System.Windows.Forms.Label
        Me.txt振替区分To = New NnsTextBox.NnsTextBox
        Me.txt振替区分From = New NnsTextBox.NnsTextBox
        Me.lbl振替区分 = New System.Windows.Forms.Label
        Me.lbl伝票番号から = New System.Windows.Forms.Label
        Me.txt伝票番号To = New NnsTextBox.NnsTextBox
        Me.txt伝票番号From = New NnsTextBox.NnsTextBox
        Me.lbl伝票番号 = New System.Windows.Forms.Label
        Me.lbl日付NmFrom = New System.Windows.Forms.Label
        Me.lbl時間NmFrom = New System.Windows.Forms.Label
        Me.lbl店舗NmFrom = New System.Windows.Forms.Label
        Me.lbl大分類NmFrom = New System.Windows.Forms.Label
        Me.lbl分類NmFrom = New System.Windows.Forms.Label
        Me.lblメーカーNmFrom = New System.Windows.Forms.Label
        Me.lbl仕入NmFrom = New System.Windows.Forms.Label
        Me.lbl部門NmFrom = New System.Windows.Forms.Label
        Me.lblクラスNmFrom = New System.Windows.Forms.Label
        Me.lbl商品NmFrom = New System.Windows.Forms.Label
        Me.lbl商品NmTo = New System.Windows.Forms.Label
        Me.lblクラスNmTo = New System.Windows.Forms.Label
        Me.lblメーカーNmTo = New System.Windows.Forms.Label
        Me.lbl仕入NmTo = New System.Windows.Forms.Label
        Me.lbl部門NmTo = New System.Windows.Forms.Label
        Me.lbl分類NmTo = New System.Windows.Forms.Label
        Me.lbl大分類NmTo = New System.Windows.Forms.Label
        Me.lbl店舗NmTo = New System.Windows.Forms.Label
        Me.lbl時間NmTo = New System.Windows.Forms.Label
        Me.lbl日付NmTo = New System.Windows.Forms.Label
        Me.lbl日付Note = New System.Windows.Forms.Label
        Me.lbl時間Note = New System.Windows.Forms.Label
        Me.lbl店舗Note = New System.Windows.Forms.Label
        Me.lbl大分類Note = New System.Windows.Forms.Label
        Me.lbl分類Note = New System.Windows.Forms.Label
        Me.lbl部門Note = New System.Windows.Forms.Label
        Me.lbl仕入Note = New System.Windows.Forms.Label
        Me.lblメーカーNote = New System.Windows.Forms.Label
        Me.lblクラスNote = New System.Windows.Forms.Label
        Me.lbl商品Note = New System.Windows.Forms.Label
        Me.lbl伝票番号NmFrom = New System.Windows.Forms.Label
        Me.lbl振替区分NmFrom = New System.Windows.Forms.Label
        Me.lbl区分NmFrom = New System.Windows.Forms.Label
        Me.lbl端末番号NmFrom = New System.Windows.Forms.Label
        Me.lbl棚番号NmFrom = New System.Windows.Forms.Label
        Me.lblレジ番号NmFrom = New System.Windows.Forms.Label
        Me.lbl酒級NmFrom = New System.Windows.Forms.Label
        Me.lbl客層NmFrom = New System.Windows.Forms.Label
        Me.lbl顧客NmFrom = New System.Windows.Forms.Label
        Me.lbl担当NmFrom = New System.Windows.Forms.Label
        Me.lbl伝票番号NmTo = New System.Windows.Forms.Label
        Me.lbl振替区分NmTo = New System.Windows.Forms.Label
        Me.lbl区分NmTo = New System.Windows.Forms.Label
        Me.lbl端末番号NmTo = New System.Windows.Forms.Label
        Me.lbl棚番号NmTo = New System.Windows.Forms.Label
        Me.lblレジ番号NmTo = New System.Windows.Forms.Label
        Me.lbl酒級NmTo = New System.Windows.Forms.Label
        Me.lbl客層NmTo = New System.Windows.Forms.Label
        Me.lbl顧客NmTo = New System.Windows.Forms.Label
        Me.lbl担当NmTo = New System.Windows.Forms.Label
        Me.lbl担当Note = New System.Windows.Forms.Label
        Me.lbl顧客Note = New System.Windows.Forms.Label
        Me.lbl客層Note = New System.Windows.Forms.Label
        Me.lbl酒級Note = New System.Windows.Forms.Label
        Me.lblレジ番号Note = New System.Windows.Forms.Label
        Me.lbl棚番号Note = New System.Windows.Forms.Label
        Me.lbl端末番号Note = New System.Windows.Forms.Label
        Me.lbl区分Note = New System.Windows.Forms.Label
        Me.lbl振替区分Note = New System.Windows.Forms.Label
        Me.lbl伝票番号Note = New System.Windows.Forms.Label
        Me.lbl特売 = New System.Windows.Forms.Label
        Me.lbl委託 = New System.Windows.Forms.Label
        Me.lbl移動先店舗 = New System.Windows.Forms.Label
        Me.lbl年月 = New System.Windows.Forms.Label
        Me.lbl伝票日付 = New System.Windows.Forms.Label
        Me.lbl入荷日付 = New System.Windows.Forms.Label
        Me.lbl発注日付 = New System.Windows.Forms.Label
        Me.lblダミー1 = New System.Windows.Forms.Label
        Me.lblダミー2 = New System.Windows.Forms.Label
        Me.lblダミー3 = New System.Windows.Forms.Label
        Me.txt特売From = New NnsTextBox.NnsTextBox
        Me.txt委託From = New NnsTextBox.NnsTextBox
        Me.txt移動先店舗From = New NnsTextBox.NnsTextBox
        Me.txt年月From = New NnsTextBox.NnsTextBox
        Me.txt伝票日付From = New NnsTextBox.NnsTextBox
        Me.txt入荷日付From = New NnsTextBox.NnsTextBox
        Me.txt発注日付From = New NnsTextBox.NnsTextBox
        Me.txtダミー1From = New NnsTextBox.NnsTextBox
        Me.txtダミー2From = New NnsTextBox.NnsTextBox
        Me.txtダミー3From = New NnsTextBox.NnsTextBox
        Me.lbl特売から = New System.Windows.Forms.Label
        Me.lbl年月から = New System.Windows.Forms.Label
        Me.lbl委託から = New System.Windows.Forms.Label
        Me.lbl移動先店舗から = New System.Windows.Forms.Label
        Me.lbl伝票日付から = New System.Windows.Forms.Label
        Me.lbl入荷日付から = New System.Windows.Forms.Label
        Me.lbl発注日付から = New System.Windows.Forms.Label
        Me.lblダミー1から = New System.Windows.Forms.Label
        Me.lblダミー2から = New System.Windows.Forms.Label
        Me.lblダミー3から = New System.Windows.Forms.Label
        Me.txt特売To = New NnsTextBox.NnsTextBox
        Me.txt委託To = New NnsTextBox.NnsTextBox
        Me.txt移動先店舗To = New NnsTextBox.NnsTextBox
        Me.txt年月To = New NnsTextBox.NnsTextBox
        Me.txt伝票日付To = New NnsTextBox.NnsTextBox
        Me.txt入荷日付To = New NnsTextBox.NnsTextBox
        Me.txt発注日付To = New NnsTextBox.NnsTextBox
        Me.txtダミー1To = New NnsTextBox.NnsTextBox
        Me.txtダミー2To = New NnsTextBox.NnsTextBox
        Me.txtダミー3To = New NnsTextBox.NnsTextBox
        Me.lbl特売NmFrom = New System.Windows.Forms.Label
        Me.lbl委託NmFrom = New System.Windows.Forms.Label
        Me.lbl移動先店舗NmFrom = New System.Windows.Forms.Label
        Me.lbl年月NmFrom = New System.Windows.Forms.Label
        Me.lbl伝票日付NmFrom = New System.Windows.Forms.Label
        Me.lbl入荷日付NmFrom = New System.Windows.Forms.Label
        Me.lbl発注日付NmFrom = New System.Windows.Forms.Label
        Me.lblダミー1NmFrom = New System.Windows.Forms.Label
        Me.lblダミー2NmFrom = New System.Windows.Forms.Label
        Me.lblダミー3NmFrom = New System.Windows.Forms.Label
        Me.lbl特売NmTo = New System.Windows.Forms.Label
        Me.lbl委託NmTo = New System.Windows.Forms.Label
        Me.lbl移動先店舗NmTo = New System.Windows.Forms.Label
        Me.lbl年月NmTo = New System.Windows.Forms.Label
        Me.lbl伝票日付NmTo = New System.Windows.Forms.Label
        Me.lbl入荷日付NmTo = New System.Windows.Forms.Label
        Me.lbl発注日付NmTo = New System.Windows.Forms.Label
        Me.lblダミー1NmTo = New System.Windows.Forms.Label
        Me.lblダミー2NmTo = New System.Windows.Forms.Label
        Me.lblダミー3NmTo = New System.Windows.Forms.Label
        Me.lbl特売Note = New System.Windows.Forms.Label
        Me.lbl委託Note = New System.Windows.Forms.Label
        Me.lbl移動先店舗Note = New System.Windows.Forms.Label
        Me.lbl年月Note = New System.Windows.Forms.Label
        Me.lbl伝票日付Note = New System.Windows.Forms.Label
        Me.lbl入荷日付Note = New System.Windows.Forms.Label
        Me.lbl発注日付Note = New System.Windows.Forms.Label
        Me.lblダミー1Note = New System.Windows.Forms.Label
        Me.lblダミー2Note = New System.Windows.Forms.Label
        Me.lblダミー3Note = New System.Windows.Forms.Label
        Me.gbxMain1 = New System.Windows.Forms.GroupBox
        Me.rbn4_1 = New System.Windows.Forms.RadioButton
        Me.rbn3_1 = New System.Windows.Forms.RadioButton
        Me.rbn2_1 = New System.Windows.Forms.RadioButton
        Me.rbn1_1 = New System.Windows.Forms.RadioButton
        Me.gbxMain2 = New System.Windows.Forms.GroupBox
        Me.rbn4_2 = New System.Windows.Forms.RadioButton
        Me.rbn3_2 = New System.Windows.Forms.RadioButton
        Me.rbn2_2 = New System.Windows.Forms.RadioButton
        Me.rbn1_2 = New System.Windows.Forms.RadioButton
        Me.mclMCalenderFrom = New System.Windows.Forms.MonthCalendar
        Me.mclMCalenderTo = New System.Windows.Forms.MonthCalendar
        Me.cbo移動先店舗From = New System.Windows.Forms.ComboBox
        Me.cbo特売From = New System.Windows.Forms.ComboBox
        Me.cboレジ番号From = New System.Windows.Forms.ComboBox
        Me.cbo顧客From = New System.Windows.Forms.ComboBox
        Me.cbo担当From = New System.Windows.Forms.ComboBox
        Me.cbo商品From = New System.Windows.Forms.ComboBox
        Me.cboクラスFrom = New System.Windows.Forms.ComboBox
        Me.cboメーカーFrom = New System.Windows.Forms.ComboBox
        Me.cbo仕入From = New System.Windows.Forms.ComboBox
        Me.cbo部門From = New System.Windows.Forms.ComboBox
        Me.cbo分類From = New System.Windows.Forms.ComboBox
        Me.cbo大分類From = New System.Windows.Forms.ComboBox
        Me.cbo店舗From = New System.Windows.Forms.ComboBox
        Me.cbo年月From = New System.Windows.Forms.ComboBox
        Me.cboダミー3From = New System.Windows.Forms.ComboBox
        Me.cboダミー2From = New System.Windows.Forms.ComboBox
        Me.cboダミー1From = New System.Windows.Forms.ComboBox
        Me.cbo発注日付From = New System.Windows.Forms.ComboBox
        Me.cbo入荷日付From = New System.Windows.Forms.ComboBox
        Me.cbo伝票日付From = New System.Windows.Forms.ComboBox
        Me.cbo委託From = New System.Windows.Forms.ComboBox
        Me.cbo伝票番号From = New System.Windows.Forms.ComboBox
        Me.cbo振替区分From = New System.Windows.Forms.ComboBox
        Me.cbo区分From = New System.Windows.Forms.ComboBox
        Me.cbo端末番号From = New System.Windows.Forms.ComboBox
        Me.cbo棚番号From = New System.Windows.Forms.ComboBox
        Me.cbo酒級From = New System.Windows.Forms.ComboBox
        Me.cbo客層From = New System.Windows.Forms.ComboBox
        Me.cbo時間From = New System.Windows.Forms.ComboBox
        Me.cbo日付From = New System.Windows.Forms.ComboBox
        Me.cbo年月To = New System.Windows.Forms.ComboBox
        Me.cboダミー3To = New System.Windows.Forms.ComboBox
        Me.cboダミー2To = New System.Windows.Forms.ComboBox
        Me.cboダミー1To = New System.Windows.Forms.ComboBox
        Me.cbo発注日付To = New System.Windows.Forms.ComboBox
        Me.cbo入荷日付To = New System.Windows.Forms.ComboBox
        Me.cbo伝票日付To = New System.Windows.Forms.ComboBox
        Me.cbo委託To = New System.Windows.Forms.ComboBox
        Me.cbo伝票番号To = New System.Windows.Forms.ComboBox
        Me.cbo振替区分To = New System.Windows.Forms.ComboBox
        Me.cbo区分To = New System.Windows.Forms.ComboBox
        Me.cbo端末番号To = New System.Windows.Forms.ComboBox
        Me.cbo棚番号To = New System.Windows.Forms.ComboBox
        Me.cbo酒級To = New System.Windows.Forms.ComboBox
        Me.cbo客層To = New System.Windows.Forms.ComboBox
        Me.cbo時間To = New System.Windows.Forms.ComboBox
        Me.cbo日付To = New System.Windows.Forms.ComboBox
        Me.cbo移動先店舗To = New System.Windows.Forms.ComboBox
        Me.cbo特売To = New System.Windows.Forms.ComboBox
        Me.cboレジ番号To = New System.Windows.Forms.ComboBox
        Me.cbo顧客To = New System.Windows.Forms.ComboBox
        Me.cbo担当To = New System.Windows.Forms.ComboBox
        Me.cbo商品To = New System.Windows.Forms.ComboBox
        Me.cboクラスTo = New System.Windows.Forms.ComboBox
        Me.cboメーカーTo = New System.Windows.Forms.ComboBox
        Me.cbo仕入To = New System.Windows.Forms.ComboBox
        Me.cbo部門To = New System.Windows.Forms.ComboBox
        Me.cbo分類To = New System.Windows.Forms.ComboBox
        Me.cbo大分類To = New System.Windows.Forms.ComboBox
        Me.cbo店舗To = New System.Windows.Forms.ComboBox
        Me.gbxMain1.SuspendLayout()
        Me.gbxMain2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl時間
        '
        Me.lbl時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl時間.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl時間.Enabled = False
        Me.lbl時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl時間.Location = New System.Drawing.Point(12, 146)
        Me.lbl時間.Name = "lbl時間"
        Me.lbl時間.Size = New System.Drawing.Size(150, 28)
        Me.lbl時間.TabIndex = 0
        Me.lbl時間.Text = "時間:"
        Me.lbl時間.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl時間.Visible = False
        '
        'lbl店舗
        '
        Me.lbl店舗.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗.Enabled = False
        Me.lbl店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗.Location = New System.Drawing.Point(12, 187)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(150, 28)
        Me.lbl店舗.TabIndex = 0
        Me.lbl店舗.Text = "店舗:"
        Me.lbl店舗.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl店舗.Visible = False
        '
        'lbl大分類
        '
        Me.lbl大分類.BackColor = System.Drawing.Color.Transparent
        Me.lbl大分類.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl大分類.Enabled = False
        Me.lbl大分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl大分類.Location = New System.Drawing.Point(12, 234)
        Me.lbl大分類.Name = "lbl大分類"
        Me.lbl大分類.Size = New System.Drawing.Size(150, 28)
        Me.lbl大分類.TabIndex = 0
        Me.lbl大分類.Text = "大分類:"
        Me.lbl大分類.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl大分類.Visible = False
        '
        'lbl分類
        '
        Me.lbl分類.BackColor = System.Drawing.Color.Transparent
        Me.lbl分類.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl分類.Enabled = False
        Me.lbl分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類.Location = New System.Drawing.Point(12, 279)
        Me.lbl分類.Name = "lbl分類"
        Me.lbl分類.Size = New System.Drawing.Size(150, 28)
        Me.lbl分類.TabIndex = 0
        Me.lbl分類.Text = "分類:"
        Me.lbl分類.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl分類.Visible = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 616)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 0
        Me.CntFP.TabStop = False
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(8, 592)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(996, 24)
        Me.lblMemo1.TabIndex = 0
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(4, 60)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(253, 28)
        Me.lbl処理区分.TabIndex = 0
        Me.lbl処理区分.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt分類From
        '
        Me.txt分類From.Enabled = False
        Me.txt分類From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt分類From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt分類From.Location = New System.Drawing.Point(168, 273)
        Me.txt分類From.MaxLength = 4
        Me.txt分類From.Name = "txt分類From"
        Me.txt分類From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt分類From.NnsDecimal = 0
        Me.txt分類From.NnsDefault = ""
        Me.txt分類From.NnsErrValue = False
        Me.txt分類From.NnsExitCheck = True
        Me.txt分類From.NnsFormat = "###0"
        Me.txt分類From.NnsMaxByte = 4
        Me.txt分類From.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt分類From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt分類From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt分類From.NnsMsg = "入力は 0-9999 です。"
        Me.txt分類From.NnsNextFocus = True
        Me.txt分類From.NnsOnlyChar = ""
        Me.txt分類From.NnsSelAll = True
        Me.txt分類From.Nnsﾏｲﾅｽ = False
        Me.txt分類From.Size = New System.Drawing.Size(183, 28)
        Me.txt分類From.TabIndex = 6
        Me.txt分類From.Tag = "9"
        Me.txt分類From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt分類From.Visible = False
        '
        'txt大分類From
        '
        Me.txt大分類From.Enabled = False
        Me.txt大分類From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt大分類From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt大分類From.Location = New System.Drawing.Point(168, 228)
        Me.txt大分類From.MaxLength = 4
        Me.txt大分類From.Name = "txt大分類From"
        Me.txt大分類From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt大分類From.NnsDecimal = 0
        Me.txt大分類From.NnsDefault = ""
        Me.txt大分類From.NnsErrValue = False
        Me.txt大分類From.NnsExitCheck = True
        Me.txt大分類From.NnsFormat = "###0"
        Me.txt大分類From.NnsMaxByte = 4
        Me.txt大分類From.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt大分類From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt大分類From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt大分類From.NnsMsg = "入力は 0-9999 です。"
        Me.txt大分類From.NnsNextFocus = True
        Me.txt大分類From.NnsOnlyChar = ""
        Me.txt大分類From.NnsSelAll = True
        Me.txt大分類From.Nnsﾏｲﾅｽ = False
        Me.txt大分類From.Size = New System.Drawing.Size(183, 28)
        Me.txt大分類From.TabIndex = 5
        Me.txt大分類From.Tag = "7"
        Me.txt大分類From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt大分類From.Visible = False
        '
        'txt店舗From
        '
        Me.txt店舗From.Enabled = False
        Me.txt店舗From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt店舗From.Location = New System.Drawing.Point(168, 181)
        Me.txt店舗From.MaxLength = 5
        Me.txt店舗From.Name = "txt店舗From"
        Me.txt店舗From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt店舗From.NnsDecimal = 0
        Me.txt店舗From.NnsDefault = ""
        Me.txt店舗From.NnsErrValue = False
        Me.txt店舗From.NnsExitCheck = True
        Me.txt店舗From.NnsFormat = "####0"
        Me.txt店舗From.NnsMaxByte = 5
        Me.txt店舗From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt店舗From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt店舗From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt店舗From.NnsMsg = "入力は 0-99999 です。"
        Me.txt店舗From.NnsNextFocus = True
        Me.txt店舗From.NnsOnlyChar = ""
        Me.txt店舗From.NnsSelAll = True
        Me.txt店舗From.Nnsﾏｲﾅｽ = False
        Me.txt店舗From.Size = New System.Drawing.Size(183, 28)
        Me.txt店舗From.TabIndex = 4
        Me.txt店舗From.Tag = "5"
        Me.txt店舗From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗From.Visible = False
        '
        'txt時間From
        '
        Me.txt時間From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt時間From.Enabled = False
        Me.txt時間From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt時間From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt時間From.Location = New System.Drawing.Point(168, 140)
        Me.txt時間From.MaxLength = 4
        Me.txt時間From.Name = "txt時間From"
        Me.txt時間From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt時間From.NnsDecimal = 0
        Me.txt時間From.NnsDefault = ""
        Me.txt時間From.NnsErrValue = False
        Me.txt時間From.NnsExitCheck = True
        Me.txt時間From.NnsFormat = "00:00"
        Me.txt時間From.NnsMaxByte = 4
        Me.txt時間From.NnsMaxValue = New Decimal(New Integer() {2359, 0, 0, 0})
        Me.txt時間From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt時間From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TIME_HM
        Me.txt時間From.NnsMsg = "入力は 時分　です。"
        Me.txt時間From.NnsNextFocus = True
        Me.txt時間From.NnsOnlyChar = ""
        Me.txt時間From.NnsSelAll = True
        Me.txt時間From.Nnsﾏｲﾅｽ = False
        Me.txt時間From.Size = New System.Drawing.Size(183, 28)
        Me.txt時間From.TabIndex = 3
        Me.txt時間From.Tag = "3"
        Me.txt時間From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt時間From.Visible = False
        '
        'lbl部門
        '
        Me.lbl部門.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門.Enabled = False
        Me.lbl部門.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門.Location = New System.Drawing.Point(12, 332)
        Me.lbl部門.Name = "lbl部門"
        Me.lbl部門.Size = New System.Drawing.Size(150, 28)
        Me.lbl部門.TabIndex = 8
        Me.lbl部門.Text = "部門:"
        Me.lbl部門.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl部門.Visible = False
        '
        'txt部門From
        '
        Me.txt部門From.Enabled = False
        Me.txt部門From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt部門From.Location = New System.Drawing.Point(168, 326)
        Me.txt部門From.MaxLength = 4
        Me.txt部門From.Name = "txt部門From"
        Me.txt部門From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt部門From.NnsDecimal = 0
        Me.txt部門From.NnsDefault = ""
        Me.txt部門From.NnsErrValue = False
        Me.txt部門From.NnsExitCheck = True
        Me.txt部門From.NnsFormat = "###0"
        Me.txt部門From.NnsMaxByte = 4
        Me.txt部門From.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt部門From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt部門From.NnsMsg = "入力は 0-9999 です。"
        Me.txt部門From.NnsNextFocus = True
        Me.txt部門From.NnsOnlyChar = ""
        Me.txt部門From.NnsSelAll = True
        Me.txt部門From.Nnsﾏｲﾅｽ = False
        Me.txt部門From.Size = New System.Drawing.Size(183, 28)
        Me.txt部門From.TabIndex = 7
        Me.txt部門From.Tag = "11"
        Me.txt部門From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門From.Visible = False
        '
        'txt日付From
        '
        Me.txt日付From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt日付From.Enabled = False
        Me.txt日付From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt日付From.Location = New System.Drawing.Point(168, 96)
        Me.txt日付From.MaxLength = 8
        Me.txt日付From.Name = "txt日付From"
        Me.txt日付From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt日付From.NnsDecimal = 0
        Me.txt日付From.NnsDefault = ""
        Me.txt日付From.NnsErrValue = False
        Me.txt日付From.NnsExitCheck = True
        Me.txt日付From.NnsFormat = "0000/00/00"
        Me.txt日付From.NnsMaxByte = 8
        Me.txt日付From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt日付From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt日付From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_YYYY_MM_DD
        Me.txt日付From.NnsMsg = "入力は 日付 です。"
        Me.txt日付From.NnsNextFocus = True
        Me.txt日付From.NnsOnlyChar = ""
        Me.txt日付From.NnsSelAll = True
        Me.txt日付From.Nnsﾏｲﾅｽ = False
        Me.txt日付From.Size = New System.Drawing.Size(183, 28)
        Me.txt日付From.TabIndex = 2
        Me.txt日付From.Tag = "1"
        Me.txt日付From.Text = "12345678901234"
        Me.txt日付From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt日付From.Visible = False
        '
        'lbl日付
        '
        Me.lbl日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付.Enabled = False
        Me.lbl日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付.Location = New System.Drawing.Point(12, 102)
        Me.lbl日付.Name = "lbl日付"
        Me.lbl日付.Size = New System.Drawing.Size(150, 28)
        Me.lbl日付.TabIndex = 56
        Me.lbl日付.Text = "日付:"
        Me.lbl日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl日付.Visible = False
        '
        'lbl仕入
        '
        Me.lbl仕入.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入.Enabled = False
        Me.lbl仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入.Location = New System.Drawing.Point(12, 370)
        Me.lbl仕入.Name = "lbl仕入"
        Me.lbl仕入.Size = New System.Drawing.Size(150, 28)
        Me.lbl仕入.TabIndex = 59
        Me.lbl仕入.Text = "仕入:"
        Me.lbl仕入.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl仕入.Visible = False
        '
        'lblメーカー
        '
        Me.lblメーカー.BackColor = System.Drawing.Color.Transparent
        Me.lblメーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカー.Enabled = False
        Me.lblメーカー.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカー.Location = New System.Drawing.Point(12, 420)
        Me.lblメーカー.Name = "lblメーカー"
        Me.lblメーカー.Size = New System.Drawing.Size(150, 28)
        Me.lblメーカー.TabIndex = 60
        Me.lblメーカー.Text = "メーカー:"
        Me.lblメーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblメーカー.Visible = False
        '
        'lblクラス
        '
        Me.lblクラス.BackColor = System.Drawing.Color.Transparent
        Me.lblクラス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス.Enabled = False
        Me.lblクラス.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス.Location = New System.Drawing.Point(12, 469)
        Me.lblクラス.Name = "lblクラス"
        Me.lblクラス.Size = New System.Drawing.Size(150, 28)
        Me.lblクラス.TabIndex = 61
        Me.lblクラス.Text = "クラス:"
        Me.lblクラス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblクラス.Visible = False
        '
        'lbl商品
        '
        Me.lbl商品.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品.Enabled = False
        Me.lbl商品.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品.Location = New System.Drawing.Point(12, 516)
        Me.lbl商品.Name = "lbl商品"
        Me.lbl商品.Size = New System.Drawing.Size(150, 28)
        Me.lbl商品.TabIndex = 62
        Me.lbl商品.Text = "商品:"
        Me.lbl商品.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl商品.Visible = False
        '
        'lbl担当
        '
        Me.lbl担当.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当.Enabled = False
        Me.lbl担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当.Location = New System.Drawing.Point(58, 576)
        Me.lbl担当.Name = "lbl担当"
        Me.lbl担当.Size = New System.Drawing.Size(150, 28)
        Me.lbl担当.TabIndex = 63
        Me.lbl担当.Text = "担当:"
        Me.lbl担当.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl担当.Visible = False
        '
        'lbl顧客
        '
        Me.lbl顧客.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客.Enabled = False
        Me.lbl顧客.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客.Location = New System.Drawing.Point(58, 576)
        Me.lbl顧客.Name = "lbl顧客"
        Me.lbl顧客.Size = New System.Drawing.Size(150, 28)
        Me.lbl顧客.TabIndex = 64
        Me.lbl顧客.Text = "顧客:"
        Me.lbl顧客.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客.Visible = False
        '
        'lbl客層
        '
        Me.lbl客層.BackColor = System.Drawing.Color.Transparent
        Me.lbl客層.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl客層.Enabled = False
        Me.lbl客層.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl客層.Location = New System.Drawing.Point(58, 576)
        Me.lbl客層.Name = "lbl客層"
        Me.lbl客層.Size = New System.Drawing.Size(150, 28)
        Me.lbl客層.TabIndex = 65
        Me.lbl客層.Text = "客層:"
        Me.lbl客層.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl客層.Visible = False
        '
        'lbl酒級
        '
        Me.lbl酒級.BackColor = System.Drawing.Color.Transparent
        Me.lbl酒級.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl酒級.Enabled = False
        Me.lbl酒級.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl酒級.Location = New System.Drawing.Point(58, 576)
        Me.lbl酒級.Name = "lbl酒級"
        Me.lbl酒級.Size = New System.Drawing.Size(150, 28)
        Me.lbl酒級.TabIndex = 66
        Me.lbl酒級.Text = "酒級:"
        Me.lbl酒級.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl酒級.Visible = False
        '
        'lbl棚番号
        '
        Me.lbl棚番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl棚番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl棚番号.Enabled = False
        Me.lbl棚番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl棚番号.Location = New System.Drawing.Point(58, 576)
        Me.lbl棚番号.Name = "lbl棚番号"
        Me.lbl棚番号.Size = New System.Drawing.Size(150, 28)
        Me.lbl棚番号.TabIndex = 68
        Me.lbl棚番号.Text = "棚番号:"
        Me.lbl棚番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl棚番号.Visible = False
        '
        'lbl端末番号
        '
        Me.lbl端末番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl端末番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl端末番号.Enabled = False
        Me.lbl端末番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl端末番号.Location = New System.Drawing.Point(58, 576)
        Me.lbl端末番号.Name = "lbl端末番号"
        Me.lbl端末番号.Size = New System.Drawing.Size(150, 28)
        Me.lbl端末番号.TabIndex = 69
        Me.lbl端末番号.Text = "端末番号:"
        Me.lbl端末番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl端末番号.Visible = False
        '
        'txt仕入From
        '
        Me.txt仕入From.Enabled = False
        Me.txt仕入From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入From.Location = New System.Drawing.Point(168, 367)
        Me.txt仕入From.MaxLength = 6
        Me.txt仕入From.Name = "txt仕入From"
        Me.txt仕入From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt仕入From.NnsDecimal = 0
        Me.txt仕入From.NnsDefault = ""
        Me.txt仕入From.NnsErrValue = False
        Me.txt仕入From.NnsExitCheck = True
        Me.txt仕入From.NnsFormat = "#####0"
        Me.txt仕入From.NnsMaxByte = 6
        Me.txt仕入From.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt仕入From.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入From.NnsNextFocus = True
        Me.txt仕入From.NnsOnlyChar = ""
        Me.txt仕入From.NnsSelAll = True
        Me.txt仕入From.Nnsﾏｲﾅｽ = False
        Me.txt仕入From.Size = New System.Drawing.Size(183, 28)
        Me.txt仕入From.TabIndex = 70
        Me.txt仕入From.Tag = "13"
        Me.txt仕入From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt仕入From.Visible = False
        '
        'txtメーカーFrom
        '
        Me.txtメーカーFrom.Enabled = False
        Me.txtメーカーFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカーFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメーカーFrom.Location = New System.Drawing.Point(168, 414)
        Me.txtメーカーFrom.MaxLength = 9
        Me.txtメーカーFrom.Name = "txtメーカーFrom"
        Me.txtメーカーFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txtメーカーFrom.NnsDecimal = 0
        Me.txtメーカーFrom.NnsDefault = ""
        Me.txtメーカーFrom.NnsErrValue = False
        Me.txtメーカーFrom.NnsExitCheck = True
        Me.txtメーカーFrom.NnsFormat = "########0"
        Me.txtメーカーFrom.NnsMaxByte = 9
        Me.txtメーカーFrom.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtメーカーFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカーFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtメーカーFrom.NnsMsg = "入力は 0-999999999 です。"
        Me.txtメーカーFrom.NnsNextFocus = True
        Me.txtメーカーFrom.NnsOnlyChar = ""
        Me.txtメーカーFrom.NnsSelAll = True
        Me.txtメーカーFrom.Nnsﾏｲﾅｽ = False
        Me.txtメーカーFrom.Size = New System.Drawing.Size(183, 28)
        Me.txtメーカーFrom.TabIndex = 71
        Me.txtメーカーFrom.Tag = "15"
        Me.txtメーカーFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカーFrom.Visible = False
        '
        'txtクラスFrom
        '
        Me.txtクラスFrom.Enabled = False
        Me.txtクラスFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラスFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtクラスFrom.Location = New System.Drawing.Point(168, 464)
        Me.txtクラスFrom.MaxLength = 4
        Me.txtクラスFrom.Name = "txtクラスFrom"
        Me.txtクラスFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txtクラスFrom.NnsDecimal = 0
        Me.txtクラスFrom.NnsDefault = ""
        Me.txtクラスFrom.NnsErrValue = False
        Me.txtクラスFrom.NnsExitCheck = True
        Me.txtクラスFrom.NnsFormat = "###0"
        Me.txtクラスFrom.NnsMaxByte = 4
        Me.txtクラスFrom.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtクラスFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtクラスFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtクラスFrom.NnsMsg = "入力は 0-9999 です。"
        Me.txtクラスFrom.NnsNextFocus = True
        Me.txtクラスFrom.NnsOnlyChar = ""
        Me.txtクラスFrom.NnsSelAll = True
        Me.txtクラスFrom.Nnsﾏｲﾅｽ = False
        Me.txtクラスFrom.Size = New System.Drawing.Size(183, 28)
        Me.txtクラスFrom.TabIndex = 72
        Me.txtクラスFrom.Tag = "17"
        Me.txtクラスFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtクラスFrom.Visible = False
        '
        'txt商品From
        '
        Me.txt商品From.Enabled = False
        Me.txt商品From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt商品From.Location = New System.Drawing.Point(168, 511)
        Me.txt商品From.MaxLength = 13
        Me.txt商品From.Name = "txt商品From"
        Me.txt商品From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt商品From.NnsDecimal = 0
        Me.txt商品From.NnsDefault = ""
        Me.txt商品From.NnsErrValue = False
        Me.txt商品From.NnsExitCheck = True
        Me.txt商品From.NnsFormat = "############0"
        Me.txt商品From.NnsMaxByte = 13
        Me.txt商品From.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt商品From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt商品From.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt商品From.NnsNextFocus = True
        Me.txt商品From.NnsOnlyChar = ""
        Me.txt商品From.NnsSelAll = True
        Me.txt商品From.Nnsﾏｲﾅｽ = False
        Me.txt商品From.Size = New System.Drawing.Size(183, 28)
        Me.txt商品From.TabIndex = 73
        Me.txt商品From.Tag = "19"
        Me.txt商品From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt商品From.Visible = False
        '
        'txt商品To
        '
        Me.txt商品To.Enabled = False
        Me.txt商品To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt商品To.Location = New System.Drawing.Point(515, 511)
        Me.txt商品To.MaxLength = 13
        Me.txt商品To.Name = "txt商品To"
        Me.txt商品To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt商品To.NnsDecimal = 0
        Me.txt商品To.NnsDefault = ""
        Me.txt商品To.NnsErrValue = False
        Me.txt商品To.NnsExitCheck = True
        Me.txt商品To.NnsFormat = "############0"
        Me.txt商品To.NnsMaxByte = 13
        Me.txt商品To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt商品To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt商品To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt商品To.NnsNextFocus = True
        Me.txt商品To.NnsOnlyChar = ""
        Me.txt商品To.NnsSelAll = True
        Me.txt商品To.Nnsﾏｲﾅｽ = False
        Me.txt商品To.Size = New System.Drawing.Size(183, 28)
        Me.txt商品To.TabIndex = 83
        Me.txt商品To.Tag = "20"
        Me.txt商品To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt商品To.Visible = False
        '
        'txtクラスTo
        '
        Me.txtクラスTo.Enabled = False
        Me.txtクラスTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラスTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtクラスTo.Location = New System.Drawing.Point(515, 464)
        Me.txtクラスTo.MaxLength = 4
        Me.txtクラスTo.Name = "txtクラスTo"
        Me.txtクラスTo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txtクラスTo.NnsDecimal = 0
        Me.txtクラスTo.NnsDefault = ""
        Me.txtクラスTo.NnsErrValue = False
        Me.txtクラスTo.NnsExitCheck = True
        Me.txtクラスTo.NnsFormat = "###0"
        Me.txtクラスTo.NnsMaxByte = 4
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

#End Region

End Class
