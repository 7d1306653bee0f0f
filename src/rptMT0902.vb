Option Strict Off
Option Explicit On

Imports ActiveReports

'-----------------------------------------------------------------------------------
'機能      :売掛入金モニター（金種別）の帳票レイアウト
'           :ページヘッダー … タイトル（gHeaderTitle）、プログラムID（gstrPGMID）、作成日時、
'           :                  帳票ヘッダー項目（gudt帳票ヘッダー項目Data(1) の 1～11）
'           :明細           … 入金伝票１件１行（ＣＳＶと同じ１１項目）
'           :レポートフッター … 金種（入金区分）別の金額合計と総合計
'-----------------------------------------------------------------------------------
Public Class rptMT0902
    Inherits ActiveReport

    '明細の各列（左端・幅・寄せ）：店舗、店舗名称、伝票日付、伝票番号、得意先コード、得意先名称、
    '担当者、入金区分、入金区分名称、入金金額、備考
    Private ReadOnly mintColLeft() As Integer = {0, 55, 180, 270, 355, 450, 615, 680, 735, 830, 940}
    ''' <summary>
    ''' The four arrays run in parallel, indexes 0 to 10 per column; the last column ends at 940 +
    ''' 149 = 1089, the full printable width of 1169 − 2 × 40.
    ''' </summary>
    Private ReadOnly mintColWidth() As Integer = {50, 120, 85, 80, 90, 160, 60, 50, 90, 100, 149}
    Private ReadOnly mintColAlign() As StringAlignment = {StringAlignment.Far, StringAlignment.Near,
        StringAlignment.Near, StringAlignment.Far, StringAlignment.Far, StringAlignment.Near,
        StringAlignment.Far, StringAlignment.Far, StringAlignment.Near, StringAlignment.Far, StringAlignment.Near}
    ''' <summary>
    ''' Must match the columns fnc帳票データ_Get builds, since each detail box reads its row value by
    ''' this name.
    ''' </summary>
    Private ReadOnly mstrColField() As String = {"TENPO", "TENPO_NM", "DDATE", "DENP", "KYAKU", "KYAKU_NM",
        "TANTO", "DKUBN", "DKUBN_NM", "DATA1", "MEMO1"}

    Private Const C_金額書式 As String = "#,##0"
    Private Const C_行高 As Integer = 20
    ''' <summary>
    ''' Indexes into the column arrays; 7, 8 and 9 must stay the positions of DKUBN, DKUBN_NM and
    ''' DATA1 in mstrColField.
    ''' </summary>
    Private Const C_列_入金区分 As Integer = 7
    Private Const C_列_入金区分名称 As Integer = 8
    Private Const C_列_入金金額 As Integer = 9

    '-----------------------------------------------------------------------------------
    '機能      :帳票データをセットし、ヘッダー・明細・金種別合計を組み立てる
    '
    '引数      :dtb - 帳票データ（mFrmRptPrint が gDBTableT から作る。列は mstrColField）
    '-----------------------------------------------------------------------------------
    Public Sub sub帳票_Set(ByVal dtb As DataTable)
        Dim i As Integer
        Dim objText As ReportTextBox
        Dim objLabel As ReportLabel
        Dim strCaption() As String
        '
        DataSource = dtb
        '
        '--ページヘッダー
        With gudt帳票ヘッダー項目Data(1)
            strCaption = New String() {.mstrHeaderNm1, .mstrHeaderNm2, .mstrHeaderNm3, .mstrHeaderNm4,
                .mstrHeaderNm5, .mstrHeaderNm6, .mstrHeaderNm7, .mstrHeaderNm8, .mstrHeaderNm9,
                .mstrHeaderNm10, .mstrHeaderNm11}
        End With
        ' Each section is cleared before being rebuilt, so calling sub帳票_Set again replaces its
        ' controls instead of adding a second set.
        PageHeader.Controls.Clear()
        ' The title is centred across the printable width; the program ID and creation time share
        ' its 30-high band at the left and right ends, the time box starting at 1089 − 250 = 839.
        objLabel = fncLabel_Add(PageHeader, gHeaderTitle, 0, 0, PageWidth - Margin * 2, 30, StringAlignment.Center)
        objLabel.Font = New Font("IPAGothic", 14, FontStyle.Bold)
        fncLabel_Add(PageHeader, gstrPGMID, 0, 0, 200, 30, StringAlignment.Near)
        fncLabel_Add(PageHeader, "作成日時　" & Now.ToString("yyyy/MM/dd HH:mm"), PageWidth - Margin * 2 - 250, 0, 250, 30,
                     StringAlignment.Far)
        For i = 0 To 10
            ' Captions sit at 40, below the title band, using each column's left, width and
            ' alignment.
            fncLabel_Add(PageHeader, strCaption(i), mintColLeft(i), 40, mintColWidth(i), C_行高, mintColAlign(i))
        Next
        ' The rule at 62 lies just under the captions, which end at 40 + 20 = 60, and the header
        ' height of 66 leaves 4 below it.
        subLine_Add(PageHeader, 0, 62, PageWidth - Margin * 2)
        PageHeader.Height = 66
        '
        '--明細
        Detail.Controls.Clear()
        ' One bound box per column; only the amount gets #,##0, e.g. 1234567 prints as 1,234,567,
        ' while the others print their text as stored.
        For i = 0 To 10
            objText = New ReportTextBox
            objText.DataField = mstrColField(i)
            objText.Left = mintColLeft(i)
            objText.Width = mintColWidth(i)
            objText.Height = C_行高
            objText.Alignment = mintColAlign(i)
            If i = C_列_入金金額 Then objText.OutputFormat = C_金額書式
            Detail.Controls.Add(objText)
        Next
        Detail.Height = C_行高
        '
        '--レポートフッター
        Call sub金種別合計_Set(dtb)
    End Sub

    '-----------------------------------------------------------------------------------
    '機能      :金種（入金区分）別の入金金額合計と総合計をレポートフッターに置く
    '           :金種は入金区分コードの順
    '-----------------------------------------------------------------------------------
    Private Sub sub金種別合計_Set(ByVal dtb As DataTable)
        Dim buf As DataView
        Dim dtb金種 As DataTable
        Dim row As DataRow
        Dim dec合計 As Decimal
        Dim dec総合計 As Decimal = 0
        Dim intTop As Integer
        '
        ReportFooter.Controls.Clear()
        subLine_Add(ReportFooter, 0, 4, PageWidth - Margin * 2)
        fncLabel_Add(ReportFooter, "【金種別合計】", mintColLeft(5), 10, mintColWidth(5), C_行高, StringAlignment.Near)
        ' Starts at 10, the top of the heading label in column 5, so the first type's total shares
        ' that line.
        intTop = 10
        '
        buf = New DataView(dtb)
        buf.Sort = "DKUBN"
        ' Distinct rows in DKUBN order; each code got a single name from the lookup, so this gives
        ' one row per payment type.
        dtb金種 = buf.ToTable(True, "DKUBN", "DKUBN_NM")                  '金種ごとに１行
        For Each row In dtb金種.Rows
            ' Sums DATA1 over rows with this integer DKUBN, e.g. rows (3, 1000), (3, 500), (5,
            ' 200) give 1,500 for 3, 200 for 5 and a total of 1,700.
            dec合計 = CType(dtb.Compute("SUM(DATA1)", "DKUBN = " & row("DKUBN").ToString), Decimal)
            dec総合計 = dec総合計 + dec合計
            fncLabel_Add(ReportFooter, row("DKUBN").ToString, mintColLeft(C_列_入金区分), intTop, mintColWidth(C_列_入金区分),
                         C_行高, StringAlignment.Far)
            fncLabel_Add(ReportFooter, row("DKUBN_NM").ToString, mintColLeft(C_列_入金区分名称), intTop,
                         mintColWidth(C_列_入金区分名称), C_行高, StringAlignment.Near)
            fncLabel_Add(ReportFooter, Format(dec合計, C_金額書式), mintColLeft(C_列_入金金額), intTop,
                         mintColWidth(C_列_入金金額), C_行高, StringAlignment.Far)
            intTop = intTop + C_行高
        Next
        ' The rule under the last type line runs from column 7's left, 680, to column 9's right,
        ' 830 + 100 = 930, so it is 250 wide.
        subLine_Add(ReportFooter, mintColLeft(C_列_入金区分), intTop + 2,
                    mintColLeft(C_列_入金金額) + mintColWidth(C_列_入金金額) - mintColLeft(C_列_入金区分))
        fncLabel_Add(ReportFooter, "【合計】", mintColLeft(5), intTop + 4, mintColWidth(5), C_行高, StringAlignment.Near)
        fncLabel_Add(ReportFooter, Format(dec総合計, C_金額書式), mintColLeft(C_列_入金金額), intTop + 4,
                     mintColWidth(C_列_入金金額), C_行高, StringAlignment.Far)
        ' The height ends at the bottom of the total; with no rows, no type lines are placed and
        ' the total 0 sits at 14, giving 34.
        ReportFooter.Height = intTop + 4 + C_行高
    End Sub

    ''' <summary>
    ''' Returns the label so callers can restyle it, as is done with the title's font.
    ''' </summary>
    Private Function fncLabel_Add(ByVal objSection As ReportSection, ByVal strText As String, ByVal intLeft As Integer,
                                  ByVal intTop As Integer, ByVal intWidth As Integer, ByVal intHeight As Integer,
                                  ByVal intAlign As StringAlignment) As ReportLabel
        Dim objLabel As New ReportLabel
        objLabel.Text = strText
        objLabel.Left = intLeft
        objLabel.Top = intTop
        objLabel.Width = intWidth
        objLabel.Height = intHeight
        objLabel.Alignment = intAlign
        objSection.Controls.Add(objLabel)
        Return objLabel
    End Function

    Private Sub subLine_Add(ByVal objSection As ReportSection, ByVal intLeft As Integer, ByVal intTop As Integer,
                            ByVal intWidth As Integer)
        Dim objLine As New ReportLine
        objLine.Left = intLeft
        objLine.Top = intTop
        objLine.Width = intWidth
        objSection.Controls.Add(objLine)
    End Sub

End Class
