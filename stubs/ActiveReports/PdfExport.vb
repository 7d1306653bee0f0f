'*******************************************************************************
' 【代替部品】ActiveReports の PDF 出力の代わり
'   Run() で描いたページの画像を、１ページずつ PDF の A4 横のページに貼って
'   ファイルへ書く（PDFsharp を使う）。
'*******************************************************************************
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace ActiveReports.Export.Pdf

    ''' <summary>帳票のページを PDF ファイルへ書き出す</summary>
    Public Class PdfExport

        Public Sub Export(ByVal objReport As ActiveReport, ByVal strFileName As String)
            Using objDocument As New PdfDocument()
                ' Pages go in as pictures, so the PDF holds no selectable text, unlike
                ' ActiveReports' PDF export, which writes text.
                For Each objPage As ReportPage In objReport.Pages
                    Dim objPdfPage As PdfPage = objDocument.AddPage()
                    ' 100dpi の画像をポイント（1/72 インチ）へ
                    objPdfPage.Width = XUnit.FromPoint(objReport.PageWidth * 72 / 100)
                    objPdfPage.Height = XUnit.FromPoint(objReport.PageHeight * 72 / 100)
                    Using objStream As New MemoryStream()
                        objPage.Image.Save(objStream, Imaging.ImageFormat.Png)
                        objStream.Position = 0
                        Using grp As XGraphics = XGraphics.FromPdfPage(objPdfPage), objImage As XImage = XImage.FromStream(objStream)
                            grp.DrawImage(objImage, 0, 0, objPdfPage.Width.Point, objPdfPage.Height.Point)
                        End Using
                    End Using
                Next
                objDocument.Save(strFileName)
            End Using
        End Sub

    End Class

End Namespace
