'*******************************************************************************
' 【代替部品】帳票エンジン ActiveReports の代わり
'   帳票の基本クラス。ページヘッダー・明細・レポートフッターの各セクションに
'   ラベル・データ連結テキストボックス（DataField）・罫線を置く。
'   Run() が DataSource の行を明細としてページへ割り付け、各ページを
'   System.Drawing で画像（100dpi、A4 横）に描く。ページには描いた文字列も残す。
'   日本語は IPAGothic（fonts-ipafont-gothic）で描く。
'   帳票画面（mFrmRptPrint）が呼ぶメンバーだけを持つ。
'*******************************************************************************
Imports System.Drawing.Text

Namespace ActiveReports

    ''' <summary>帳票の基本クラス</summary>
    Public Class ActiveReport

        ''' <summary>
        ''' Sizes and positions are whole pixels at 100 dpi in this stub, whereas ActiveReports
        ''' measures page and control sizes in inches.
        ''' </summary>
        Public PageWidth As Integer = 1169             'ページ幅（100dpi で A4 横）
        Public PageHeight As Integer = 827             'ページ高さ
        Public Margin As Integer = 40                  '上下左右の余白

        Public PageHeader As New ReportSection         '各ページの先頭
        Public Detail As New ReportSection             'DataSource の１行ごと
        Public ReportFooter As New ReportSection       '帳票の最後に１回

        Public DataSource As DataTable

        Public ReadOnly Pages As New List(Of ReportPage)

        Private mgrpPage As Graphics
        Private mintY As Integer

        '-----------------------------------------------------------------------
        '機能      :DataSource の行をページに割り付けて描く
        '-----------------------------------------------------------------------
        Public Sub Run()
            Pages.Clear()
            subPage_New()
            For Each row As DataRow In DataSource.Rows
                subSection_Draw(Detail, row)
            Next
            subSection_Draw(ReportFooter, Nothing)
            mgrpPage.Dispose()
            mgrpPage = Nothing
        End Sub

        '-----------------------------------------------------------------------
        '機能      :ページをプリンター（代替：スプールフォルダーへ PNG）へ送る
        '-----------------------------------------------------------------------
        Public Sub Print(ByVal strPrinterName As String)
            Dim objPrinter As New ReportPrinter(strPrinterName)
            objPrinter.subPrint(Pages)
        End Sub

        Private Sub subPage_New()
            Dim objPage As New ReportPage(PageWidth, PageHeight)
            If mgrpPage IsNot Nothing Then mgrpPage.Dispose()
            mgrpPage = Graphics.FromImage(objPage.Image)
            mgrpPage.Clear(Color.White)
            mgrpPage.TextRenderingHint = TextRenderingHint.AntiAliasGridFit
            Pages.Add(objPage)
            mintY = Margin
            subSection_Put(PageHeader, Nothing)
        End Sub

        ' 入りきらないセクションは次のページへ送る（ページヘッダー直後なら送らない）
        Private Sub subSection_Draw(ByVal objSection As ReportSection, ByVal row As DataRow)
            ' Here a section with no controls is skipped and takes no height, whereas
            ' ActiveReports still lays out an empty section at its set height.
            If objSection.Controls.Count = 0 Then Exit Sub
            If mintY + objSection.Height > PageHeight - Margin AndAlso
               mintY > Margin + PageHeader.Height Then
                subPage_New()
            End If
            subSection_Put(objSection, row)
        End Sub

        Private Sub subSection_Put(ByVal objSection As ReportSection, ByVal row As DataRow)
            For Each objControl As ReportControl In objSection.Controls
                objControl.subDraw(mgrpPage, Margin, mintY, row, Pages(Pages.Count - 1))
            Next
            mintY = mintY + objSection.Height
        End Sub

    End Class

    ''' <summary>セクション：高さと、その中に置くコントロール</summary>
    Public Class ReportSection
        Public Height As Integer
        Public ReadOnly Controls As New List(Of ReportControl)
    End Class

    ''' <summary>描いたページ：画像と、描いた順の文字列</summary>
    Public Class ReportPage
        Public ReadOnly Image As Bitmap
        Public ReadOnly Texts As New List(Of String)

        Friend Sub New(ByVal intWidth As Integer, ByVal intHeight As Integer)
            Image = New Bitmap(intWidth, intHeight)
            Image.SetResolution(100, 100)
        End Sub
    End Class

    ''' <summary>セクションに置くコントロールの基本（位置はセクション内、余白の内側から）</summary>
    Public MustInherit Class ReportControl
        Public Left As Integer
        Public Top As Integer
        Public Width As Integer
        Public Height As Integer = 20
        Public Font As Font = New Font("IPAGothic", 9)
        Public Alignment As StringAlignment = StringAlignment.Near

        Friend MustOverride Sub subDraw(ByVal grp As Graphics, ByVal intX As Integer, ByVal intY As Integer,
                                        ByVal row As DataRow, ByVal objPage As ReportPage)

        ' 枠の中に１行で描き、はみ出しは切る
        Friend Sub subText_Draw(ByVal grp As Graphics, ByVal intX As Integer, ByVal intY As Integer,
                                ByVal strText As String, ByVal objPage As ReportPage)
            Using objFormat As New StringFormat(StringFormatFlags.NoWrap)
                objFormat.Alignment = Alignment
                objFormat.LineAlignment = StringAlignment.Center
                objFormat.Trimming = StringTrimming.Character
                grp.DrawString(strText, Font, Brushes.Black, New RectangleF(intX + Left, intY + Top, Width, Height), objFormat)
            End Using
            objPage.Texts.Add(strText)
        End Sub
    End Class

    ''' <summary>固定の文字列</summary>
    Public Class ReportLabel
        Inherits ReportControl
        Public Text As String = ""

        Friend Overrides Sub subDraw(ByVal grp As Graphics, ByVal intX As Integer, ByVal intY As Integer,
                                     ByVal row As DataRow, ByVal objPage As ReportPage)
            subText_Draw(grp, intX, intY, Text, objPage)
        End Sub
    End Class

    ''' <summary>データ連結の項目：DataField の列の値を OutputFormat で書式化して描く</summary>
    Public Class ReportTextBox
        Inherits ReportControl
        Public DataField As String = ""
        Public OutputFormat As String = ""

        Friend Overrides Sub subDraw(ByVal grp As Graphics, ByVal intX As Integer, ByVal intY As Integer,
                                     ByVal row As DataRow, ByVal objPage As ReportPage)
            subText_Draw(grp, intX, intY, Format(row(DataField), OutputFormat), objPage)
        End Sub
    End Class

    ''' <summary>横罫線（Top の位置に Left から Width の長さ）</summary>
    Public Class ReportLine
        Inherits ReportControl

        Friend Overrides Sub subDraw(ByVal grp As Graphics, ByVal intX As Integer, ByVal intY As Integer,
                                     ByVal row As DataRow, ByVal objPage As ReportPage)
            grp.DrawLine(Pens.Black, intX + Left, intY + Top, intX + Left + Width, intY + Top)
        End Sub
    End Class

End Namespace
