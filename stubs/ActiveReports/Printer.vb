'*******************************************************************************
' 【代替部品】プリンターの代わり
'   この機械にはプリンターが無いため、印刷したページを１枚ずつ PNG として
'   実行ファイルと同じフォルダーの spool フォルダーへ保存する。
'   ファイル名は「プリンター名_印刷日時_ページ番号.png」。
'*******************************************************************************
Imports System.IO

Namespace ActiveReports

    ' プリンターの代替（スプールフォルダーへ PNG で出す）
    Friend Class ReportPrinter

        Private ReadOnly mstrPrinterName As String

        Friend Sub New(ByVal strPrinterName As String)
            mstrPrinterName = strPrinterName
        End Sub

        '----------------------------------------------------------------------------
        '機能      :ページを１枚ずつ spool フォルダーへ PNG で保存する
        '----------------------------------------------------------------------------
        Friend Sub subPrint(ByVal objPages As List(Of ReportPage))
            Dim strSpool As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
            Dim strName As String = mstrPrinterName & "_" & DateTime.Now.ToString("yyyyMMddHHmmssfff")
            Dim intPage As Integer
            '
            Directory.CreateDirectory(strSpool)
            For intPage = 1 To objPages.Count
                objPages(intPage - 1).Image.Save(Path.Combine(strSpool, strName & "_" & Format(intPage, "000") & ".png"),
                                                 Imaging.ImageFormat.Png)
            Next
        End Sub

    End Class

End Namespace
