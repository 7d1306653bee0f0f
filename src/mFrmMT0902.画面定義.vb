' Builds and drives a search screen that pairs From and To text boxes for each of its fields. The
' Shown handler does the setup in order: it collects the boxes into cntTextBox, hooks their focus
' events, fills the header panel and the function-key panel, saves the function-key flags,
' initialises the screen and then asks for an operator. The screen-definition reader deserialises
' an XML file and splits each comma-separated entry into the global field, report-header and
' radio-button tables. The key handler passes function keys to the panel and moves focus for the
' arrow and page keys. The search routine either changes the screen state or clears the record
' count.
Imports System.IO

Partial Public Class mFrmMT0902
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Every later step reads the text box array or the panels, so the assignments and panel
   ''' initialisation come first and the operator lookup comes last.
   ''' </summary>
   Private Sub FrmMT0902_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
      Dim intI As Integer

      ' From boxes are stored at the named field indices, so code holding a field index can reach
      ' its box through cntTextBox.
      cntTextBox(C_日付) = txt日付From
      cntTextBox(C_時間) = txt時間From
      cntTextBox(C_店舗) = txt店舗From
      cntTextBox(C_大分) = txt大分類From
      cntTextBox(C_分類) = txt分類From
      cntTextBox(C_部門) = txt部門From
      cntTextBox(C_仕入) = txt仕入From
      cntTextBox(C_メーカー) = txtメーカーFrom
      cntTextBox(C_クラス) = txtクラスFrom
      cntTextBox(C_商品) = txt商品From
      cntTextBox(C_担当) = txt担当From
      cntTextBox(C_顧客) = txt顧客From
      cntTextBox(C_客層) = txt客層From
      cntTextBox(C_酒級) = txt酒級From
      cntTextBox(C_レジ番号) = txtレジ番号From
      cntTextBox(C_棚番号) = txt棚番号From
      cntTextBox(C_端末番号) = txt端末番号From
      cntTextBox(C_区分) = txt区分From
      cntTextBox(C_振替区分) = txt振替区分From

      cntTextBox(C_伝票番号) = txt伝票番号From
      cntTextBox(C_特売) = txt特売From
      cntTextBox(C_委託) = txt委託From
      cntTextBox(C_移動先店舗) = txt移動先店舗From
      cntTextBox(C_年月) = txt年月From
      cntTextBox(C_伝票日付) = txt伝票日付From
      cntTextBox(C_入荷日付) = txt入荷日付From
      cntTextBox(C_発注日付) = txt発注日付From
      cntTextBox(C_ダミー1) = txtダミー1From
      cntTextBox(C_ダミー2) = txtダミー2From
      cntTextBox(C_ダミー3) = txtダミー3From

      ' To boxes go at fixed indices 31 to 60, in the same field order as the From boxes above.
      cntTextBox(31) = txt日付To
      cntTextBox(32) = txt時間To
      cntTextBox(33) = txt店舗To
      cntTextBox(34) = txt大分類To
      cntTextBox(35) = txt分類To
      cntTextBox(36) = txt部門To
      cntTextBox(37) = txt仕入To
      cntTextBox(38) = txtメーカーTo
      cntTextBox(39) = txtクラスTo
      cntTextBox(40) = txt商品To
      cntTextBox(41) = txt担当To
      cntTextBox(42) = txt顧客To
      cntTextBox(43) = txt客層To
      cntTextBox(44) = txt酒級To
      cntTextBox(45) = txtレジ番号To
      cntTextBox(46) = txt棚番号To
      cntTextBox(47) = txt端末番号To
      cntTextBox(48) = txt区分To
      cntTextBox(49) = txt振替区分To
      cntTextBox(50) = txt伝票番号To
      cntTextBox(51) = txt特売To
      cntTextBox(52) = txt委託To
      cntTextBox(53) = txt移動先店舗To
      cntTextBox(54) = txt年月To
      cntTextBox(55) = txt伝票日付To
      cntTextBox(56) = txt入荷日付To
      cntTextBox(57) = txt発注日付To
      cntTextBox(58) = txtダミー1To
      cntTextBox(59) = txtダミー2To
      cntTextBox(60) = txtダミー3To

      ' Every index from 1 to mintMax_項目 must already hold a text box, because AddHandler on an
      ' empty slot throws.
      For intI = 1 To mintMax_項目
         AddHandler cntTextBox(intI).Leave, AddressOf subTextBox_Leave
         AddHandler cntTextBox(intI).GotFocus, AddressOf subTextBox_GotFocus
      Next


      Me.Text = gstrPGMID & Replace(Replace(gHeaderTitle, "　", ""), " ", "")

      ' Both panels are initialised before their name, flag and colour slots are filled, and those
      ' slots are only shown by the display calls that follow.
      CntHP.mcntHP_Init()
      CntFP.mcntFP_Init()

      CntHP.mcntHP_NAME(0) = gHeaderTitle
      CntHP.mcntHP_NAME(1) = gstrName
      CntHP.mcntHP_NAME(2) = gstrVER
      CntHP.mcntHP_NAME(3) = "店舗番号:"
      ' The "####0" format prints the number without padding, so store 3 shows "3". The operator
      ' slot is reformatted later with "00000".
      CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")
      CntHP.mcntHP_NAME(5) = "端末番号:"
      CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")
      CntHP.mcntHP_NAME(7) = "担当者:"
      CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")

      CntHP.mcntHP_Disp()

      ' Each key slot gets an enabled flag, a key label, a button caption and two colours, and the
      ' F-constants are the slot indices.
      CntFP.mcntFPintF_FUNC(0) = True
      CntFP.mcntFPintF_FUNC(F終了) = True
      CntFP.mcntFPstrL_NAME(F終了) = "F1"
      CntFP.mcntFPstrB_NAME(F終了) = "終了"
      CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
      CntFP.mcntFPcolFColor(F終了) = Color.Black

      ' Cancel is labelled but starts disabled. The saved flags below record it as False, so
      ' subFkey_Function restores it disabled.
      CntFP.mcntFPintF_FUNC(F中止) = False
      CntFP.mcntFPstrL_NAME(F中止) = "F3"
      CntFP.mcntFPstrB_NAME(F中止) = "中止"
      CntFP.mcntFPcolBColor(F中止) = Color.LightPink
      CntFP.mcntFPcolFColor(F中止) = Color.Red

      CntFP.mcntFPintF_FUNC(F印刷) = True
      CntFP.mcntFPstrL_NAME(F印刷) = "F5"
      CntFP.mcntFPstrB_NAME(F印刷) = "表示"
      CntFP.mcntFPcolBColor(F印刷) = gcolB表示
      CntFP.mcntFPcolFColor(F印刷) = gcolF表示

      CntFP.mcntFPintF_FUNC(F即印刷) = True
      CntFP.mcntFPstrL_NAME(F即印刷) = "F6"
      CntFP.mcntFPstrB_NAME(F即印刷) = "即印字"
      CntFP.mcntFPcolBColor(F即印刷) = gcolB即印字
      CntFP.mcntFPcolFColor(F即印刷) = gcolF即印字

      CntFP.mcntFPintF_FUNC(FＰＤＦ) = True
      CntFP.mcntFPstrL_NAME(FＰＤＦ) = "F7"
      CntFP.mcntFPstrB_NAME(FＰＤＦ) = "ＰＤＦ"
      CntFP.mcntFPcolBColor(FＰＤＦ) = gcolBＰＤＦ
      CntFP.mcntFPcolFColor(FＰＤＦ) = gcolFＰＤＦ

      CntFP.mcntFPintF_FUNC(FＣＳＶ) = True
      CntFP.mcntFPstrL_NAME(FＣＳＶ) = "F8"
      CntFP.mcntFPstrB_NAME(FＣＳＶ) = "ＣＳＶ"
      CntFP.mcntFPcolBColor(FＣＳＶ) = gcolBＣＳＶ
      CntFP.mcntFPcolFColor(FＣＳＶ) = gcolFＣＳＶ

      CntFP.mcntFPintF_FUNC(F担当) = False
      CntFP.mcntFPstrL_NAME(F担当) = "F1 "
      CntFP.mcntFPstrB_NAME(F担当) = "担当者"
      CntFP.mcntFPcolBColor(F担当) = Color.LightGray
      CntFP.mcntFPcolFColor(F担当) = Color.Black

      CntFP.mcntFPintF_FUNC(F設定) = False
      CntFP.mcntFPstrL_NAME(F設定) = "F5 "
      CntFP.mcntFPstrB_NAME(F設定) = "設定"
      CntFP.mcntFPcolBColor(F設定) = Color.LightGray
      CntFP.mcntFPcolFColor(F設定) = Color.Black

      ' Only keys 1 to 24 are saved. subFkey_Function restores only this range, so a flag set
      ' above it is not put back.
      For intI = 1 To 24
         Fkey(intI) = CntFP.mcntFPintF_FUNC(intI)
      Next intI

      ' Draws the panel with the flags just set and saved.
      CntFP.cntsubFP_Disp(1)

      ' Screen initialisation runs only after the text box array, handlers and panels are ready.
      sub画面初期化()

      mblnChk_Cancel = False
      ' The cancel flag is cleared before the operator is requested. The Up key in the key handler
      ' can set it again.
      subTANTO_Get(False)

      ' Slot 8 is rewritten zero-padded, so operator 42 shows "00042", and subTANTO_Get is called
      ' again while that slot reads as zero or less.
      CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "00000")
      While CLng(CntHP.mcntHP_NAME(8)) <= 0
         subTANTO_Get(False)
      End While

      CntHP.mcntHP_Disp()

   End Sub

   ''' <summary>
   ''' Puts back the function-key flags saved at startup for keys 1 to 24 and redraws the panel,
   ''' undoing any flag changes made since.
   ''' </summary>
   Private Sub subFkey_Function()

      Dim intI As Integer

      For intI = 1 To 24
         CntFP.mcntFPintF_FUNC(intI) = Fkey(intI)
      Next intI
      CntFP.cntsubFP_Disp(1)

   End Sub

   ''' <summary>
   ''' Shared by every From and To box and attached in the Shown handler, so the box's Tag is what
   ''' tells the fields apart.
   ''' </summary>
   Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim selTextBox As TextBox

      Dim intI As Integer

      selTextBox = CType(sender, System.Windows.Forms.TextBox)

      ' Tag must hold a whole number or numeric text. A non-numeric Tag throws here, and an unset
      ' Tag converts to 0.
      intI = CInt(selTextBox.Tag)

      subメモ設定(intI)

   End Sub

   ''' <summary>
   ''' Clears the memo label that the GotFocus handler filled for the box being left.
   ''' </summary>
   Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

      lblMemo1.Text = ""
      ' Records the form's active control at the moment the box loses focus, for use elsewhere in
      ' the form.
      mconCONTROL = ActiveControl

   End Sub

   '-----------------------------------------------------------------------------
   'XML : 	画面定義ファイル読込処理                       2020/11/25
   '-----------------------------------------------------------------------------
   Private Sub subXml_画面定義_Read()

      ' The definition file is looked up in the application folder held in gstrAPL_PATH.
      mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File

      ' The file is read with the Shift_JIS encoding object, so the Japanese text in it must be
      ' saved in that encoding.
      Dim objFs As New StreamReader(mstrXml画面定義_File, Shift_JIS)

      Try
         'Deserializeメソッドで逆シリアル化する
         'FileStreamオブジェクトを閉じる
         mXml画面定義 = CType(serializer.Deserialize(objFs), XmlData)
         ' The stream is closed right after deserialising, because the conversion step works only
         ' on the in-memory object.
         objFs.Close()

         ' The conversion runs inside the Try, so a malformed entry there, such as a short list or
         ' a non-numeric number, also reaches the Catch.
         subXml_to_項目Data()

      Catch oExcept As Exception
         ' Message 90,90 is looked up through the shared database object and shown only if the
         ' lookup succeeds.
         With gobjCommDB
            If .FncGET_MSG(90, 90) = True Then
               MsgBox(.mstrMsg_1)
            End If
         End With

         ' Closing a stream that was already closed above does nothing more, so this is valid on
         ' either failure path.
         objFs.Close()
         'Form_Load処理  失敗するとアプリケーション終了する
         Me.Close()
      End Try

   End Sub

   '-----------------------------------------------------------------------------
   'XML : 	Xml型を項目Data に　変換処理
   '-----------------------------------------------------------------------------
   Private Sub subXml_to_項目Data()

      Dim strData() As String

      ' Field slot 0 holds the title row and is filled from the title entry below.
      gudt項目Data(0).mintHome = 14

      ' Each entry is one comma-separated string, and Split returns a zero-based array. Every
      ' converter reads from element 1, so element 0 is never used.
      strData = Split(mXml画面定義.Xmlタイトル, ",")
      sub各項目定義変換処理(strData, 0)

      strData = Split(mXml画面定義.Xml日付, ",")
      sub各項目定義変換処理(strData, C_日付)

      strData = Split(mXml画面定義.Xml時間, ",")
      sub各項目定義変換処理(strData, C_時間)

      strData = Split(mXml画面定義.Xml店舗, ",")
      sub各項目定義変換処理(strData, C_店舗)

      strData = Split(mXml画面定義.Xml大分類, ",")
      sub各項目定義変換処理(strData, C_大分)

      strData = Split(mXml画面定義.Xml分類, ",")
      sub各項目定義変換処理(strData, C_分類)

      strData = Split(mXml画面定義.Xml部門, ",")
      sub各項目定義変換処理(strData, C_部門)

      strData = Split(mXml画面定義.Xml仕入, ",")
      sub各項目定義変換処理(strData, C_仕入)

      strData = Split(mXml画面定義.Xmlメーカー, ",")
      sub各項目定義変換処理(strData, C_メーカー)

      strData = Split(mXml画面定義.Xmlクラス, ",")
      sub各項目定義変換処理(strData, C_クラス)

      strData = Split(mXml画面定義.Xml商品, ",")
      sub各項目定義変換処理(strData, C_商品)

      strData = Split(mXml画面定義.Xml担当, ",")
      sub各項目定義変換処理(strData, C_担当)

      strData = Split(mXml画面定義.Xml顧客, ",")
      sub各項目定義変換処理(strData, C_顧客)

      strData = Split(mXml画面定義.Xml客層, ",")
      sub各項目定義変換処理(strData, C_客層)


      strData = Split(mXml画面定義.Xml酒級, ",")
      sub各項目定義変換処理(strData, C_酒級)

      strData = Split(mXml画面定義.Xmlレジ番号, ",")
      sub各項目定義変換処理(strData, C_レジ番号)

      strData = Split(mXml画面定義.Xml棚番号, ",")
      sub各項目定義変換処理(strData, C_棚番号)

      strData = Split(mXml画面定義.Xml端末番号, ",")
      sub各項目定義変換処理(strData, C_端末番号)

      strData = Split(mXml画面定義.Xml区分, ",")
      sub各項目定義変換処理(strData, C_区分)

      strData = Split(mXml画面定義.Xml振替区分, ",")
      sub各項目定義変換処理(strData, C_振替区分)

      strData = Split(mXml画面定義.Xml伝票番号, ",")
      sub各項目定義変換処理(strData, C_伝票番号)

      strData = Split(mXml画面定義.Xml特売, ",")
      sub各項目定義変換処理(strData, C_特売)

      strData = Split(mXml画面定義.Xml委託, ",")
      sub各項目定義変換処理(strData, C_委託)

      strData = Split(mXml画面定義.Xml移動先店舗, ",")
      sub各項目定義変換処理(strData, C_移動先店舗)

      strData = Split(mXml画面定義.Xml年月, ",")
      sub各項目定義変換処理(strData, C_年月)

      strData = Split(mXml画面定義.Xml伝票日付, ",")
      sub各項目定義変換処理(strData, C_伝票日付)

      strData = Split(mXml画面定義.Xml入荷日付, ",")
      sub各項目定義変換処理(strData, C_入荷日付)

      strData = Split(mXml画面定義.Xml発注日付, ",")
      sub各項目定義変換処理(strData, C_発注日付)

      strData = Split(mXml画面定義.Xmlダミー1, ",")
      sub各項目定義変換処理(strData, C_ダミー1)

      strData = Split(mXml画面定義.Xmlダミー2, ",")
      sub各項目定義変換処理(strData, C_ダミー2)

      strData = Split(mXml画面定義.Xmlダミー3, ",")
      sub各項目定義変換処理(strData, C_ダミー3)


      ' The report header entry must have at least 31 elements after the split, because indices 1
      ' to 30 are read.
      Dim strHeaderData() As String
      strHeaderData = Split(mXml画面定義.Xml帳票ヘッダー, ",")
      sub帳票ヘッダー項目定義変換処理(strHeaderData)

      Dim strRbnData() As String
      'ラジオボタンデータが１～３まで格納されている
      strRbnData = Split(mXml画面定義.Xmlラジオボタン1, ",")
      ' Only radio definitions 1 and 2 are loaded here, into slots 1 and 2 of the radio table.
      subラジオボタン定義変換処理(strRbnData, 1)

      strRbnData = Split(mXml画面定義.Xmlラジオボタン2, ",")
      subラジオボタン定義変換処理(strRbnData, 2)

      ' The printer name is taken as is from the file, with no splitting.
      gstrPrinterNm = mXml画面定義.Xmlプリンター

   End Sub

   '-----------------------------------------------------------------------------
   'チェックリストヘッダー定義変換処理
   '-----------------------------------------------------------------------------
   Private Sub sub帳票ヘッダー項目定義変換処理(ByVal strData() As String)

      ' Only row 1 of the header table is filled. Elements 1 to 30 map in order to header names 1
      ' to 30.
      Dim i As Integer = 1
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm1 = strData(1)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm2 = strData(2)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm3 = strData(3)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm4 = strData(4)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm5 = strData(5)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm6 = strData(6)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm7 = strData(7)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm8 = strData(8)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm9 = strData(9)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm10 = strData(10)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm11 = strData(11)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm12 = strData(12)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm13 = strData(13)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm14 = strData(14)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm15 = strData(15)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm16 = strData(16)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm17 = strData(17)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm18 = strData(18)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm19 = strData(19)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm20 = strData(20)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm21 = strData(21)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm22 = strData(22)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm23 = strData(23)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm24 = strData(24)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm25 = strData(25)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm26 = strData(26)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm27 = strData(27)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm28 = strData(28)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm29 = strData(29)
      gudt帳票ヘッダー項目Data(i).mstrHeaderNm30 = strData(30)

   End Sub

   '-----------------------------------------------------------------------------
   'ラジオボタン定義変換処理
   '-----------------------------------------------------------------------------
   Private Sub subラジオボタン定義変換処理(ByVal strData() As String, ByVal intI As Integer)

      '１件分のラジオボタンデータを項目Dataにセットする

      gudtラジオボタン項目Data(intI).mintFlag = CInt(strData(1))
      ' The list must have at least 19 elements. Elements 1 and 2 are the group settings, then
      ' three elements for each of up to four buttons (flag, sum name, button name), so button 2
      ' reads 6, 7 and 8.
      gudtラジオボタン項目Data(intI).mstrGbxNm = strData(2)

      gudtラジオボタン項目Data(intI).mintRbnFlag1 = CInt(strData(3))
      gudtラジオボタン項目Data(intI).mstrSumNm1 = strData(4)
      gudtラジオボタン項目Data(intI).mstrRbnNm1 = strData(5)

      gudtラジオボタン項目Data(intI).mintRbnFlag2 = CInt(strData(6))
      gudtラジオボタン項目Data(intI).mstrSumNm2 = strData(7)
      gudtラジオボタン項目Data(intI).mstrRbnNm2 = strData(8)

      gudtラジオボタン項目Data(intI).mintRbnFlag3 = CInt(strData(9))
      gudtラジオボタン項目Data(intI).mstrSumNm3 = strData(10)
      gudtラジオボタン項目Data(intI).mstrRbnNm3 = strData(11)

      gudtラジオボタン項目Data(intI).mintRbnFlag4 = CInt(strData(12))
      gudtラジオボタン項目Data(intI).mstrSumNm4 = strData(13)
      gudtラジオボタン項目Data(intI).mstrRbnNm4 = strData(14)

      ' Elements 15 to 18 give the group's X, Y, width and height, and each must be numeric or
      ' CInt throws.
      gudtラジオボタン項目Data(intI).mintLocationX = CInt(strData(15))
      gudtラジオボタン項目Data(intI).mintLocationY = CInt(strData(16))
      gudtラジオボタン項目Data(intI).mintSizeWidth = CInt(strData(17))
      gudtラジオボタン項目Data(intI).mintSizeHeight = CInt(strData(18))

   End Sub

   '-----------------------------------------------------------------------------
   'データ定義変換処理
   '-----------------------------------------------------------------------------
   Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)

      '１件分の項目データを項目Dataにセットする

      gudt項目Data(intI).mstrName = strData(1)
      ' After the name, most elements are numbers converted with CInt. For example, a row
      ' "x,店舗,1,0,120,40,..." gives name "店舗", flag 1, key 0, X 120 and Y 40. An empty or text
      ' value throws to the reader's Catch.
      gudt項目Data(intI).mintFlag = CInt(strData(2))
      gudt項目Data(intI).mintKey = CInt(strData(3))
      gudt項目Data(intI).mintPosX = CInt(strData(4))
      gudt項目Data(intI).mintPosY = CInt(strData(5))
      gudt項目Data(intI).mintIndex = CInt(strData(6))
      gudt項目Data(intI).mintTabStop = CInt(strData(7))
      gudt項目Data(intI).mintHome = CInt(strData(8))
      gudt項目Data(intI).mintOrder = CInt(strData(9))
      gudt項目Data(intI).mintNoteFlag = CInt(strData(10))
      gudt項目Data(intI).mstrNoteContents = strData(11)
      gudt項目Data(intI).mintToTxtFlag = CInt(strData(12))
      ' The initial From and To values use CLng, so they may exceed the Integer range that the
      ' other numbers are limited to.
      gudt項目Data(intI).mlngInitFrom = CLng(strData(13))
      gudt項目Data(intI).mlngInitTo = CLng(strData(14))
      gudt項目Data(intI).mintNnsMaxByte = CInt(strData(15))
      gudt項目Data(intI).mintCopyFlag = CInt(strData(16))
      gudt項目Data(intI).mstrMemo1 = strData(17)
      gudt項目Data(intI).mstrMemo2 = strData(18)

   End Sub

   ''' <summary>
   ''' Shift alone is ignored. Every other key is checked against function keys first and then
   ''' against navigation keys.
   ''' </summary>
   Private Sub FrmMT0902_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

      If e.KeyCode <> System.Windows.Forms.Keys.ShiftKey Then
         If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            ' Subtracting one less than F1 maps F1 to 1 and F5 to 5, matching the panel's slot
            ' numbers.
            Call CntFP.cntFkey_Down_Chk(e.KeyCode - (Keys.F1 - 1))
         ElseIf e.KeyCode = Keys.Home Then
            subタグ処理()
         ElseIf e.KeyCode = Keys.Up Then

            '「前へ進む」がキャンセルされたとき
            If ActiveControl.Name = "mTxtBox" Then
               ' Moving back from mTxtBox sets the cancel flag that the Shown handler cleared.
               mblnChk_Cancel = True
            End If

            ' Moves to the previous tab stop, including nested controls, and wraps around at the
            ' first control.
            SelectNextControl(ActiveControl, False, True, True, True)

         ElseIf e.KeyCode = Keys.Down Then
            SelectNextControl(ActiveControl, True, True, True, True)

         ElseIf e.KeyCode = Keys.PageUp Then
            ' PageUp goes to mTxtBox when it is enabled, and otherwise to the next tab stop after
            ' it.
            If mTxtBox.Enabled = True Then
               mTxtBox.Focus()
            Else
               SelectNextControl(mTxtBox, True, True, True, True)
            End If
         ElseIf e.KeyCode = Keys.PageDown Then
            ' PageDown goes to the tab stop before mTxtBox, wrapping if needed.
            SelectNextControl(mTxtBox, False, True, True, True)
         End If
      End If

   End Sub

   ''' <summary>
   ''' The outcome of fcGet_Exec decides the next step.
   ''' </summary>
   Private Sub subSearch_Syori()

      ' When fcGet_Exec succeeds, the screen moves to state 1.
      If fcGet_Exec() = True Then
         subChangeState(1)
      Else
         ' On failure the record count is reset to zero, so no earlier count remains.
         mdecRec_Cnt = 0
      End If

   End Sub

End Class
