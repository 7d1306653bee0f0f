Imports System.Data.OracleClient
Imports MT0902

''' <summary>帳票出力画面 mFrmRptPrint（Ｆ５表示）の帳票の中身：サンプルの入金伝票で</summary>
Public Class ReportTest

    ''' <summary>
    ''' The eleven captions are split on "|" into the header slots, and the same text followed by
    ''' "|" must appear in the rendered pages, because fnc文字列 joins every drawn string with "|".
    ''' </summary>
    Private Const C_見出し As String = "店舗|店舗名称|伝票日付|伝票番号|得意先コード|得意先名称|担当者|入金区分|区分名称|入金金額|備考"

    ''' <summary>画面と同じ手順で帳票の元（モジュールの変数）を用意する</summary>
    Public Sub New()
        ' All of this state is module-level and shared with the report screen; xUnit creates a new
        ' instance per test, so each test starts from a freshly loaded gDBTableT.
        gobjCommDB = fncOpen()
        gintIni会社 = 1
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mcnnMate = gobjCommDB.mcnnMate
        '店舗と名称（入金区分）の辞書：キーは subGetTenpoNM・subGetSnameNM と同じ
        gdtbTenpo = New DataTable
        gdtbTenpo.PrimaryKey = {gdtbTenpo.Columns.Add("CD", GetType(Integer))}
        gdtbTenpo.Columns.Add("NM", GetType(String))
        gobjTenpo.mintKAISYA = gintIni会社
        gobjTenpo.fncSQL_DataTable_Index_Get(gdtbTenpo)
        gdtbSname = New DataTable
        gdtbSname.PrimaryKey = {gdtbSname.Columns.Add("MAIN", GetType(Integer)), gdtbSname.Columns.Add("SUB", GetType(Long))}
        gdtbSname.Columns.Add("NM", GetType(String))
        gobjSname.mintKAISYA = gintIni会社
        gobjSname.fncSQL_DataTable_Index_Get(gdtbSname)
        '検索後（fcGet_Exec）の伝票：入金（区分 30）だけを店舗・得意先・伝票日付・伝票番号順に
        gDBTableT = New DataTable
        ' The column order of this SELECT is the order that Rows.Add in the second test fills
        ' positionally: TENPO, DDATE, DENP, KYAKU, TANTO, KUBN, DKUBN, DATA1, MEMO1.
        Using cmd As New OracleCommand("SELECT TENPO, DDATE, DENP, KYAKU, TANTO, KUBN, DKUBN, DATA1, MEMO1 FROM URIAGE_T " &
                                       "WHERE KUBN = :KUBN ORDER BY TENPO, KYAKU, DDATE, DENP", gobjCommDB.mcnnMate)
            cmd.Parameters.AddWithValue(":KUBN", 30)
            Call New OracleDataAdapter(cmd).Fill(gDBTableT)
        End Using
        gHeaderTitle = "売掛入金モニター（金種別）"
        Dim strCaption() As String = C_見出し.Split("|"c)
        ' Only element 1 of the header array is filled, with captions 0–10 going to Nm1–Nm11.
        With gudt帳票ヘッダー項目Data(1)
            .mstrHeaderNm1 = strCaption(0) : .mstrHeaderNm2 = strCaption(1) : .mstrHeaderNm3 = strCaption(2)
            .mstrHeaderNm4 = strCaption(3) : .mstrHeaderNm5 = strCaption(4) : .mstrHeaderNm6 = strCaption(5)
            .mstrHeaderNm7 = strCaption(6) : .mstrHeaderNm8 = strCaption(7) : .mstrHeaderNm9 = strCaption(8)
            .mstrHeaderNm10 = strCaption(9) : .mstrHeaderNm11 = strCaption(10)
        End With
    End Sub

    ''' <summary>帳票画面を表示で開き、Timer で閉じる</summary>
    Private Function fnc帳票() As mFrmRptPrint
        Dim frm As New mFrmRptPrint()
        ' ShowDialog blocks the test, so the Tick runs on the dialog's message loop and closes the
        ' form after 500 ms, letting ShowDialog return. Stopping inside the handler keeps it from
        ' closing twice.
        Dim tmr As New Timer With {.Interval = 500}
        AddHandler tmr.Tick, Sub()
                                 tmr.Stop()
                                 frm.Close()
                             End Sub
        ' gintPrintType must be set before ShowDialog, because the form is built and shown using
        ' the global.
        gintPrintType = 1
        tmr.Start()
        frm.ShowDialog()
        tmr.Stop()
        Return frm
    End Function

    ''' <summary>ページに描いた文字列を "|" でつなぐ</summary>
    Private Function fnc文字列(ByVal frm As mFrmRptPrint) As String
        ' Page texts are concatenated page by page, so order can be asserted even across page
        ' breaks.
        Return String.Join("|", frm.mrptMT0902.Pages.SelectMany(Function(p) p.Texts))
    End Function

    <Fact>
    Public Sub 表示_伝票の行と金種別合計()
        Dim frm As mFrmRptPrint = fnc帳票()
        Dim strText As String = fnc文字列(frm)
        Assert.Contains("売掛入金モニター（金種別）|MT0902|", strText)
        Assert.Contains(C_見出し & "|", strText)
        '伝票は店舗・得意先・伝票日付・伝票番号順、名称はマスターから
        Assert.Contains("|1|本店|2026/01/05|101|1001|佐藤商店|1|1|現金|50,000|１月分|" &
                        "1|本店|2026/01/31|103|1001|佐藤商店|2|3|小切手|30,000|小切手受取|" &
                        "1|本店|2026/01/10|102|1002|田中工務店|1|2|振込|120,000||" &
                        "1|本店|2026/02/01|104|1003|高橋食堂|2|4|手形|200,000|手形９０日|" &
                        "2|駅前店|2026/01/10|201|1002|田中工務店|2|1|現金|15,000||" &
                        "2|駅前店|2026/03/01|202|1003|高橋食堂|1|2|振込|70,000|３月分|", strText)
        '最後に金種別合計（入金区分順）と総合計
        Assert.EndsWith("|【金種別合計】|1|現金|65,000|2|振込|190,000|3|小切手|30,000|4|手形|200,000|【合計】|485,000", strText)
    End Sub

    <Fact>
    Public Sub 表示_マスターに無い店舗_得意先_入金区分はメッセージ87()
        ' The loaded slips are replaced by two rows whose shop 9, customer 9999 and category 9
        ' exist in no master; MEMO1 is Nothing.
        gDBTableT.Rows.Clear()
        gDBTableT.Rows.Add(9, 20260105, 901, 9999, 1, 30, 9, 1000, Nothing)
        gDBTableT.Rows.Add(9, 20260106, 902, 9999, 1, 30, 9, 2500, Nothing)
        Dim strText As String = fnc文字列(fnc帳票())
        Assert.Contains("|9|マスター未登録|2026/01/05|901|9999|マスター未登録|1|9|マスター未登録|1,000||", strText)
        ' Both unknown-category rows still total under category 9: 1,000+2,500=3,500.
        Assert.EndsWith("|【金種別合計】|9|マスター未登録|3,500|【合計】|3,500", strText)
    End Sub

End Class
