'*******************************************************************************
' 【代替部品】プリンターの代わり
'   この機械にはプリンターが無いため、印刷したページを１枚ずつ PNG として
'   実行ファイルと同じフォルダーの spool フォルダーへ保存する。
'   ファイル名は「プリンター名_印刷日時_ページ番号.png」。
'*******************************************************************************
Imports System.IO

Namespace ActiveReports

    ''' <summary>プリンターの代替（スプールフォルダーへ PNG で出す）</summary>
    Friend Class ReportPrinter

        Private ReadOnly mstrPrinterName As String

        Friend Sub New(ByVal strPrinterName As String)
            mstrPrinterName = strPrinterName
        End Sub

        Friend Sub subPrint(ByVal objPages As List(Of ReportPage))
            Dim strSpool As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
            Dim strName As String = If(String.IsNullOrEmpty(mstrPrinterName), "既定のプリンター", mstrPrinterName)
            For Each chrBad As Char In Path.GetInvalidFileNameChars()
                strName = strName.Replace(chrBad, "_"c)
            Next
            strName = strName & "_" & DateTime.Now.ToString("yyyyMMddHHmmssfff")
            Directory.CreateDirectory(strSpool)
            For intPage As Integer = 1 To objPages.Count
                objPages(intPage - 1).Image.Save(Path.Combine(strSpool, strName & "_" & intPage.ToString("000") & ".png"),
                                                 Imaging.ImageFormat.Png)
            Next
        End Sub

    End Class

End Namespace
