' Sets up and runs the MT0902 program: it opens the common database layer, gives its connection
' and log settings to every master-table object and form, and copies the XML start-up settings
' into module-level globals. It then shows the main menu as a modal dialog. When the menu closes,
' it writes three settings back, runs the common shutdown, closes the connection and drops every
' object reference. All state lives in public module fields that the forms read and change while
' the menu is open. The order is fixed: common start, then database open, then wiring, then the
' menu, then shutdown.
Imports System.Data.OracleClient
Imports cls共通
Imports frmMASTER_GET
Imports Frmモニター明細
Imports Frm集計合計
Imports Frm集計明細
Imports Frm特別集計
Imports cntFkeyPanel.cntFkeyPanel


''' <summary>
''' Holds the program's shared state as public fields. Every form can reach these objects, settings
''' and parameter arrays without passing them as arguments.
''' </summary>
Module ModMT0902_Main

    '①使用クラスのインスタンスを作成
    Public gobjCommDB As New clsCommDB.mclsCommDB 'データベース用
    ''' <summary>
    ''' Master-table objects created when the module loads. Until main gives them the connection,
    ''' log path and Ms_Log from gobjCommDB, they have no database access.
    ''' </summary>
    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjDbnri As New clsDBNRI.mclsDBNRI
    Public gobjBunri As New clsBUNRI.mclsBUNRI
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    Public gobjMaker As New clsMAKER.mclsMAKER
    Public gobjClass As New clsCLASS.mclsCLASS
    Public gobjSyohn As New clsSYOHN.mclsSYOHN
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjRegmf As New clsREGMF.mclsREGMF
    Public gobjKmf As New clsKMF.mclsKMF
    Public gobjSname As New clsSNAME.mclsSNAME
    Public gobjSystm As New clsSYSTM.mclsSYSTM
    Public gobjToknm As New clsTOKNM.mclsTOKNM
    Public gobjBainm As New clsBAINM.mclsBAINM
    Public gobjMixmt As New clsMIXMT.mclsMIXMT


    ''' <summary>
    ''' Password form instance, created with the module and shared by any code that needs it.
    ''' </summary>
    Public gobjPassWord As New mFrmPassWord

    ''' <summary>
    ''' Shared master lookup form. main sets its connection and its mobjCmn log settings, so it must
    ''' not be used before main has finished wiring.
    ''' </summary>
    Public gFrmMs_Get As New mfrmMASTER_GET   '共通検索用マスター表示画面

    ''' <summary>
    ''' Report and monitor forms. main sets their gcnnMate field after the database opens, so
    ''' opening one before that leaves it without a connection.
    ''' </summary>
    Public gFrmモニター明細 As New mFrmモニター明細
    Public gFrm集計合計 As New mFrm集計合計
    Public gFrm集計明細 As New mFrm集計明細
    Public gFrm特別集計 As New mFrm特別集計     '162行目【0073】【M30】


    ''' <summary>
    ''' Start-up settings, all zero or Nothing until main copies them from gobjCommDB.Xml初期設定. The
    ''' forms may change them, but main writes back only the staff number, staff level and last CSV
    ''' write path.
    ''' </summary>
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintIni複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gstrIniプリンター As String
    Public gintIni下代表示 As Integer    '276行目  UPD  MT970803【0054】

    ''' <summary>
    ''' Set from Application.StartupPath at the start of main and passed to gobjCommDB.mstrPATH
    ''' before the common start call.
    ''' </summary>
    Public gstrAPL_PATH As String

    ''' <summary>
    ''' Fixed program name, version and program ID, initialised here and not reassigned in this
    ''' module.
    ''' </summary>
    Public gstrName As String = "NNS_MATE"

    Public gstrVER As String = "Ver 1.00"

    Public gstrPGMID As String = "MT0902"

    ''' <summary>
    ''' The start date and time come from gobjCommDB after pfcGetSysdate; the other fields are
    ''' shared slots that main does not set.
    ''' </summary>
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer
    Public gintPrintType As Integer
    Public gHeaderTitle As String
    Public gintRbnFlag As Integer
    Public gstrPrinterNm As String
    Public gHandle As IntPtr

    ''' <summary>
    ''' Colours come in foreground (F) and background (B) pairs with the same suffix. Each B colour
    ''' is a lighter tint of its F colour: 表示 uses (40,255,40) on (190,255,190), and 即印字 uses
    ''' (255,130,0) on (255,255,190).
    ''' </summary>
    Public gcolF表示 As Color = Color.FromArgb(40, 255, 40)
    Public gcolF即印字 As Color = Color.FromArgb(255, 130, 0)
    Public gcolFＰＤＦ As Color = Color.FromArgb(255, 0, 130)
    Public gcolFＣＳＶ As Color = Color.FromArgb(0, 130, 255)
    Public gcolB表示 As Color = Color.FromArgb(190, 255, 190)
    Public gcolB即印字 As Color = Color.FromArgb(255, 255, 190)
    Public gcolBＰＤＦ As Color = Color.FromArgb(255, 190, 255)
    Public gcolBＣＳＶ As Color = Color.FromArgb(190, 255, 255)

    ''' <summary>
    ''' One record per screen or report item. It holds a name, flags, a position, tab and order
    ''' values, note text, initial From/To limits, a byte limit and two memo strings. The code that
    ''' reads these fields is not in this module.
    ''' </summary>
    Structure 項目
        Dim mstrName As String
        Dim mintFlag As Integer
        Dim mintKey As Integer
        Dim mintPosX As Integer
        Dim mintPosY As Integer
        Dim mintIndex As Integer
        Dim mintTabStop As Integer
        Dim mintHome As Integer
        Dim mintOrder As Integer
        Dim mintNoteFlag As Integer
        Dim mstrNoteContents As String
        Dim mintToTxtFlag As Integer
        Dim mlngInitFrom As Long
        Dim mlngInitTo As Long
        Dim mintNnsMaxByte As Integer
        Dim mintCopyFlag As Integer
        Dim mstrMemo1 As String
        Dim mstrMemo2 As String
    End Structure

    ''' <summary>
    ''' Thirty numbered header-name strings for one report heading. gudt帳票ヘッダー項目Data holds two of
    ''' these.
    ''' </summary>
    Structure 帳票ヘッダー項目
        Dim mstrHeaderNm1 As String
        Dim mstrHeaderNm2 As String
        Dim mstrHeaderNm3 As String
        Dim mstrHeaderNm4 As String
        Dim mstrHeaderNm5 As String
        Dim mstrHeaderNm6 As String
        Dim mstrHeaderNm7 As String
        Dim mstrHeaderNm8 As String
        Dim mstrHeaderNm9 As String
        Dim mstrHeaderNm10 As String
        Dim mstrHeaderNm11 As String
        Dim mstrHeaderNm12 As String
        Dim mstrHeaderNm13 As String
        Dim mstrHeaderNm14 As String
        Dim mstrHeaderNm15 As String
        Dim mstrHeaderNm16 As String
        Dim mstrHeaderNm17 As String
        Dim mstrHeaderNm18 As String
        Dim mstrHeaderNm19 As String
        Dim mstrHeaderNm20 As String
        Dim mstrHeaderNm21 As String
        Dim mstrHeaderNm22 As String
        Dim mstrHeaderNm23 As String
        Dim mstrHeaderNm24 As String
        Dim mstrHeaderNm25 As String
        Dim mstrHeaderNm26 As String
        Dim mstrHeaderNm27 As String
        Dim mstrHeaderNm28 As String
        Dim mstrHeaderNm29 As String
        Dim mstrHeaderNm30 As String
    End Structure

    ''' <summary>
    ''' Describes one group box with up to four radio buttons. Each button has a flag, a summary
    ''' name and a button name, and the group has its own location and size.
    ''' </summary>
    Structure ラジオボタン項目
        Dim mintFlag As Integer
        Dim mstrGbxNm As String
        Dim mintRbnFlag1 As Integer
        Dim mstrSumNm1 As String
        Dim mstrRbnNm1 As String
        Dim mintRbnFlag2 As Integer
        Dim mstrSumNm2 As String
        Dim mstrRbnNm2 As String
        Dim mintRbnFlag3 As Integer
        Dim mstrSumNm3 As String
        Dim mstrRbnNm3 As String
        Dim mintRbnFlag4 As Integer
        Dim mstrSumNm4 As String
        Dim mstrRbnNm4 As String
        Dim mintLocationX As Integer
        Dim mintLocationY As Integer
        Dim mintSizeWidth As Integer
        Dim mintSizeHeight As Integer
    End Structure

    ''' <summary>
    ''' VB array bounds are upper limits, so (1) gives 2 elements (0 to 1), (2) gives 3, and
    ''' gudt項目Data(50) gives 51 (0 to 50).
    ''' </summary>
    Public gudt帳票ヘッダー項目Data(1) As 帳票ヘッダー項目
    Public gudtラジオボタン項目Data(2) As ラジオボタン項目
    '１次元の配列
    Public gudt項目Data(50) As 項目
    ''' <summary>
    ''' One date-management object, created with the module and shared by all callers.
    ''' </summary>
    Public g日付管理 As New mCls日付管理

    '0774　2003/07/04 ADD  --------------------------------------  START
    '一覧用の各コントロール
    Public gcntFP As New cntFkeyPanel.cntFkeyPanel '親フォーム
    '0774  2003/07/04 ADD  --------------------------------------  END

    ''' <summary>
    ''' 各マスターテーブル用DataTable作成
    ''' </summary>
    ''' <remarks></remarks>
    ''' 
    '一覧用の各DataTable作成
    Public gDBTableM As New DataTable
    ''' <summary>
    ''' Empty DataTables created when the module loads. Nothing in this module fills them, so any
    ''' columns and rows must be added by the code that uses them.
    ''' </summary>
    Public gDBTableT As New DataTable
    Public gdtbTenpo As New DataTable
    Public gdtbDbnri As New DataTable
    Public gdtbBunri As New DataTable
    Public gdtbBumon As New DataTable
    Public gdtbSiire As New DataTable
    Public gdtbMaker As New DataTable
    Public gdtbClass As New DataTable
    Public gdtbTanto As New DataTable
    Public gdtbRegmf As New DataTable
    Public gdtbSname As New DataTable
    Public gdtbToknm As New DataTable
    Public gdtbBainm As New DataTable
    Public gdtbMixmt As New DataTable

    'データテーブル作成
    '*******モニター明細部の変数定義******* 
    '-----【ここから】---------------------------------------------------
    Public gPara基本(30) As mFrmモニター明細.基本項目
    ''' <summary>
    ''' Monitor detail parameters: gPara基本 has 31 elements, and gpara取得M and gpara取得T have 61 each.
    ''' The M and T arrays share one structure type, so the same index can describe a matching entry
    ''' in each.
    ''' </summary>
    Public gpara取得M(60) As mFrmモニター明細.取得項目
    Public gpara取得T(60) As mFrmモニター明細.取得項目
    '****<<明細構造体>>***********************
    '----------------------------------------------------------------------

    '*******集計合計部の変数定義******* 
    '-----【ここから】---------------------------------------------------
    Public gPara基本合計(20) As mFrm集計合計.基本項目
    ''' <summary>
    ''' Summary-total parameters: 21 basic, 31 detail, 51 retrieved and 6 sort entries (indexes 0 to
    ''' 20, 0 to 30, 0 to 50 and 0 to 5).
    ''' </summary>
    Public gpara明細合計(30) As mFrm集計合計.明細項目
    Public gpara取得合計(50) As mFrm集計合計.取得項目
    Public gparaソート合計(5) As mFrm集計合計.ソート項目
    '****<<明細構造体>>***********************
    '----------------------------------------------------------------------

    '*******集計明細部の変数定義******* 
    '-----【ここから】---------------------------------------------------
    Public gPara基本明細(20) As mFrm集計明細.基本項目
    ''' <summary>
    ''' Summary-detail parameters: 21 basic, 13 detail, 51 retrieved and 6 sort entries. The detail
    ''' array is much smaller than in the summary-total set.
    ''' </summary>
    Public gpara明細明細(12) As mFrm集計明細.明細項目
    Public gpara取得明細(50) As mFrm集計明細.取得項目
    Public gparaソート明細(5) As mFrm集計明細.ソート項目
    '****<<明細構造体>>***********************
    '----------------------------------------------------------------------

    Public Sub main()

        ' The path is stored before anything else, because the next step passes it to gobjCommDB
        ' ahead of the common start call.
        gstrAPL_PATH = Application.StartupPath

        ''① 使用クラスのインスタンスを作成
        gobjCommDB.mstrPATH = gstrAPL_PATH
        ' If the common start returns False, main shows the message and returns at once. No
        ' database connection is attempted and the menu is never shown.
        If gobjCommDB.pfc共通開始(Nothing) = False Then
            MsgBox("プログラム開始できませんでした。強制終了いたします。")
            Exit Sub
        End If

        ''② XMLファイルを読み込み、データベース接続
        If gobjCommDB.pfcDBOpen() = False Then
            ' If the connection fails, main returns here. The wiring, the menu, psb共通終了 and the
            ' Close call below are all skipped, even though the common start has already run.
            MsgBox("データベースに接続できませんでした。強制終了いたします。")
            Exit Sub
        End If

'-----【ここから】-------------------------------------------------------
        'マッドオブジェクトのコネクション作成　データベース用
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        ' Each master object gets gobjCommDB.mcnnMate, read only after pfcDBOpen has returned
        ' True. A new master object must be added here or it will have no connection.
        gobjDbnri.mcnnMate = gobjCommDB.mcnnMate
        gobjBunri.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjRegmf.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate
        gobjToknm.mcnnMate = gobjCommDB.mcnnMate
        gobjBainm.mcnnMate = gobjCommDB.mcnnMate
        gobjMixmt.mcnnMate = gobjCommDB.mcnnMate


        ' The lookup form and the four report forms receive the same connection value. Two of them
        ' use a gcnnMate field instead of mcnnMate.
        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate

        gFrmモニター明細.gcnnMate = gobjCommDB.mcnnMate
        gFrm集計合計.gcnnMate = gobjCommDB.mcnnMate
        gFrm集計明細.gcnnMate = gobjCommDB.mcnnMate     '326行目
        gFrm特別集計.gcnnMate = gobjCommDB.mcnnMate     '326行目


        'ログインしているユーザーのコネクションの引き渡し
        gobjTenpo.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjDbnri.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjBunri.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjRegmf.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        ' VB names are case-insensitive, so mcNNMate is the same member as mcnnMate on the other
        ' lines.
        gobjSystm.mobjcommDB.mcNNMate = gobjCommDB.mcNNMate
        gobjToknm.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjBainm.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjMixmt.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate

        ' The log path and then Ms_Log are copied into each inner common-DB object after
        ' gobjCommDB has loaded them, so every object writes its log to the same place.
        gobjTenpo.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjDbnri.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjBunri.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjBumon.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSiire.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjMaker.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjClass.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSyohn.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjTanto.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjRegmf.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjKmf.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSname.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSystm.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjToknm.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjBainm.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjMixmt.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path

        ' The lookup form keeps its common object under the name mobjCmn, so it gets the log
        ' settings through that member.
        gFrmMs_Get.mobjCmn.mstrLOG_Path = gobjCommDB.mstrLOG_Path

        gobjTenpo.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjDbnri.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjBunri.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjBumon.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSiire.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjMaker.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjClass.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSyohn.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjTanto.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjRegmf.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjKmf.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSname.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSystm.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjToknm.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjBainm.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjMixmt.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log

        gFrmMs_Get.mobjCmn.mstrMs_Log = gobjCommDB.mstrMs_Log


        '-----【ここから】-------------------------------------------------------

        'システム日付時刻を取得
        gobjCommDB.pfcGetSysdate()
        ' pfcGetSysdate fills mintSYSDATE and mintSYSDATE_Time, so these two reads must come after
        ' that call.
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        '初期設定データを取得
        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
        ' Each setting is copied once, after pfcDBOpen. Later edits to the XML object do not reach
        ' these globals, and changes to the globals reach the XML object only through the three
        ' write-backs after the menu closes.
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gintIni複数起動 = gobjCommDB.Xml初期設定.Xml複数起動
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIni下代表示 = gobjCommDB.Xml初期設定.Xml下代表示         '518行目  UPD  MT970803【0054】

        '共通メインメニュー画面の表示
        Dim f As mFrmMT0902
        ' ShowDialog blocks until the menu form closes, so all the shutdown code below runs only
        ' after the user has left the program.
        f = New mFrmMT0902
        f.ShowDialog()
        f = Nothing
        '① 初期設定セット
        gobjCommDB.Xml初期設定.Xml担当者 = Format(glngIni担当者, "00000")
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast

        ''② 終了処理
        gobjCommDB.psb共通終了()

        ''③ データベースクローズ
        gobjCommDB.mcnnMate.Close()

        '-----【ここから】-------------------------------------------------------
        'オブジェクトの開放
        gobjCommDB = Nothing
        ' Clearing the module fields means any later access through them raises a null reference
        ' error. They are not reset to new objects.
        gobjTenpo = Nothing
        gobjDbnri = Nothing
        gobjBunri = Nothing
        gobjBumon = Nothing
        gobjSiire = Nothing
        gobjMaker = Nothing
        gobjClass = Nothing
        gobjSyohn = Nothing
        gobjTanto = Nothing
        gobjRegmf = Nothing
        gobjKmf = Nothing
        gobjSname = Nothing
        gobjSystm = Nothing
        gobjToknm = Nothing
        gobjBainm = Nothing
        gobjMixmt = Nothing
        gFrmMs_Get = Nothing

        ' The four report forms are cleared in the same way as the master objects.
        gFrmモニター明細 = Nothing
        gFrm集計合計 = Nothing
        gFrm集計明細 = Nothing          '468行目
        gFrm特別集計 = Nothing 'UPD  MT970917   468行目【0079】【M30】

        '-----【ここから】-------------------------------------------------------


    End Sub

End Module
