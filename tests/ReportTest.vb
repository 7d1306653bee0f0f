Imports System.IO
Imports System.Data.OracleClient
Imports MT0902

''' <summary>帳票出力画面 mFrmRptPrint（Ｆ５表示・Ｆ６即印字・Ｆ７ＰＤＦ）：サンプルの入金伝票で</summary>
Public Class ReportTest

    Private Const C_見出し As String = "店舗|店舗名称|伝票日付|伝票番号|得意先コード|得意先名称|担当者|入金区分|区分名称|入金金額|備考"

    ''' <summary>画面と同じ手順で帳票の元（モジュールの変数）を用意する</summary>
    Public Sub New()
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
        Using cmd As New OracleCommand("SELECT TENPO, DDATE, DENP, KYAKU, TANTO, KUBN, DKUBN, DATA1, MEMO1 FROM URIAGE_T " &
                                       "WHERE KUBN = :KUBN ORDER BY TENPO, KYAKU, DDATE, DENP", gobjCommDB.mcnnMate)
            cmd.Parameters.AddWithValue(":KUBN", 30)
            Call New OracleDataAdapter(cmd).Fill(gDBTableT)
        End Using
        gHeaderTitle = "売掛入金モニター（金種別）"
        Dim strCaption() As String = C_見出し.Split("|"c)
        With gudt帳票ヘッダー項目Data(1)
            .mstrHeaderNm1 = strCaption(0) : .mstrHeaderNm2 = strCaption(1) : .mstrHeaderNm3 = strCaption(2)
            .mstrHeaderNm4 = strCaption(3) : .mstrHeaderNm5 = strCaption(4) : .mstrHeaderNm6 = strCaption(5)
            .mstrHeaderNm7 = strCaption(6) : .mstrHeaderNm8 = strCaption(7) : .mstrHeaderNm9 = strCaption(8)
            .mstrHeaderNm10 = strCaption(9) : .mstrHeaderNm11 = strCaption(10)
        End With
        gstrPrinterNm = "TEST-PRN"
    End Sub

    ''' <summary>帳票画面を開く（表示は Timer で閉じる）。閉じるまでに 10 秒かかれば失敗</summary>
    Private Function fnc帳票(ByVal intPrintType As Integer) As mFrmRptPrint
        Dim frm As New mFrmRptPrint()
        Dim blnTimeout As Boolean = False
        Dim tmr As New Timer With {.Interval = If(intPrintType = 1, 500, 10000)}
        AddHandler tmr.Tick, Sub()
                                 tmr.Stop()
                                 blnTimeout = (intPrintType <> 1)
                                 frm.Close()
                             End Sub
        gintPrintType = intPrintType
        tmr.Start()
        frm.ShowDialog()
        tmr.Stop()
        Assert.False(blnTimeout)
        Return frm
    End Function

    ''' <summary>ページに描いた文字列を "|" でつなぐ</summary>
    Private Function fnc文字列(ByVal frm As mFrmRptPrint) As String
        Return String.Join("|", frm.mrptMT0902.Pages.SelectMany(Function(p) p.Texts))
    End Function

    <Fact>
    Public Sub 表示_伝票の行と金種別合計()
        Dim frm As mFrmRptPrint = fnc帳票(1)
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
        'ビューアーに全ページ
        Assert.Equal(frm.mrptMT0902.Pages.Count, frm.Viewer.Controls.Count)
    End Sub

    <Fact>
    Public Sub 表示_マスターに無い店舗_得意先_入金区分はメッセージ87()
        gDBTableT.Rows.Clear()
        gDBTableT.Rows.Add(9, 20260105, 901, 9999, 1, 30, 9, 1000, Nothing)
        gDBTableT.Rows.Add(9, 20260106, 902, 9999, 1, 30, 9, 2500, Nothing)
        Dim strText As String = fnc文字列(fnc帳票(1))
        Assert.Contains("|9|マスター未登録|2026/01/05|901|9999|マスター未登録|1|9|マスター未登録|1,000||", strText)
        Assert.EndsWith("|【金種別合計】|9|マスター未登録|3,500|【合計】|3,500", strText)
    End Sub

    <Fact>
    Public Sub 即印字_ページをプリンターへ()
        Dim strSpool As String = Path.Combine(fncAplPath(), "spool")
        If Directory.Exists(strSpool) Then Directory.Delete(strSpool, True)
        Dim frm As mFrmRptPrint = fnc帳票(2)
        Dim strFiles() As String = Directory.GetFiles(strSpool, "TEST-PRN_*.png")
        Assert.Equal(frm.mrptMT0902.Pages.Count, strFiles.Length)
        Using img As Image = Image.FromFile(strFiles(0))
            Assert.Equal(frm.mrptMT0902.Pages(0).Image.Size, img.Size)
        End Using
        Assert.Contains("|【合計】|485,000", fnc文字列(frm))
    End Sub

    <Fact>
    Public Sub ＰＤＦ_選んだファイルへ書き出す()
        Dim strFile As String = Path.Combine(Path.GetTempPath(), "ReportTest_" & Guid.NewGuid.ToString("N") & ".pdf")
        gobjCommDB.mstrCSV_Write_File_Name = strFile
        Try
            Dim frm As mFrmRptPrint = fnc帳票(3)
            Dim bytPdf() As Byte = File.ReadAllBytes(strFile)
            Assert.Equal("%PDF-", Text.Encoding.ASCII.GetString(bytPdf, 0, 5))
            Assert.Equal(frm.mrptMT0902.Pages.Count,
                         Text.RegularExpressions.Regex.Matches(Text.Encoding.ASCII.GetString(bytPdf), "/Type\s*/Page\b").Count)
            Assert.Contains("|【合計】|485,000", fnc文字列(frm))
        Finally
            File.Delete(strFile)
        End Try
    End Sub

End Class
