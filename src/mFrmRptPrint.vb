Option Strict Off
Option Explicit On

'-----------------------------------------------------------------------------------
'機能      :帳票出力画面（Ｆ５表示・Ｆ６即印字・Ｆ７ＰＤＦ）
'           :検索で絞り込み・並び替えた入金伝票（gDBTableT）を帳票 rptMT0902 にして出す。
'           :gintPrintType 1 - 表示   … ビューアーに表示し、利用者が閉じる
'           :              2 - 即印字 … プリンター gstrPrinterNm へ印字して閉じる
'           :              3 - ＰＤＦ … gobjCommDB.mstrCSV_Write_File_Name へ書き出して閉じる
'-----------------------------------------------------------------------------------
Public Class mFrmRptPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fills and runs this report once, and the viewer, the printer and the PDF export all use
    ''' those same run pages.
    ''' </summary>
    Public mrptMT0902 As New rptMT0902                  '帳票
    Friend Viewer As ActiveReports.Viewer.Viewer        'ビューアー

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Viewer = New ActiveReports.Viewer.Viewer
        Me.SuspendLayout()
        '
        'Viewer
        '
        Me.Viewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Viewer.Name = "Viewer"
        '
        'mFrmRptPrint
        '
        Me.ClientSize = New System.Drawing.Size(1220, 900)
        Me.Controls.Add(Me.Viewer)
        Me.Name = "mFrmRptPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub

    Private Sub mFrmRptPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        Me.Text = gHeaderTitle & "（" & gstrPGMID & "）"
        '
        mrptMT0902.sub帳票_Set(fnc帳票データ_Get())
        ' Run must follow sub帳票_Set, which binds the data and builds every section, and must come
        ' before the Select, since showing, printing and exporting all use the pages it lays out.
        mrptMT0902.Run()
        '
        Select Case gintPrintType
            ' A gintPrintType other than 1, 2 or 3 still builds and runs the report but neither
            ' shows nor outputs it, and the form stays open with an empty viewer; modes 2 and 3
            ' close the form themselves once output is done.
            Case 1                  '表示
                Viewer.Report = mrptMT0902
            Case 2                  '即印字
                mrptMT0902.Print(gstrPrinterNm)
                Me.Close()
            Case 3                  'ＰＤＦ
                Dim objPdf As New ActiveReports.Export.Pdf.PdfExport
                ' The output path is read from gobjCommDB.mstrCSV_Write_File_Name, so the caller
                ' sets that field before opening this form in mode 3.
                objPdf.Export(mrptMT0902, gobjCommDB.mstrCSV_Write_File_Name)
                Me.Close()
        End Select
    End Sub

    '-----------------------------------------------------------------------------------
    '機能      :gDBTableT から帳票データを作る（名称はＣＳＶ書出しと同じく店舗・顧客・名称
    '           :マスターから取り、無ければメッセージ 87 の文言）
    '
    '戻り値    :帳票データ（TENPO, TENPO_NM, DDATE(yyyy/mm/dd), DENP, KYAKU, KYAKU_NM,
    '           :TANTO, DKUBN, DKUBN_NM, DATA1, MEMO1）
    '-----------------------------------------------------------------------------------
    Private Function fnc帳票データ_Get() As DataTable
        '
        Dim dtb As New DataTable
        Dim row As DataRow
        Dim rowRpt As DataRow
        Dim rowTenpo As DataRow
        Dim rowNyukin As DataRow
        ' ky and ky2 are the primary-key arrays for Rows.Find: one value for gdtbTenpo, two for
        ' gdtbSname; Find throws if the table has no primary key or the count differs.
        Dim ky(0) As Object
        Dim ky2(1) As Object
        ' Stays empty if message 87 cannot be read, so unmatched names then print blank.
        Dim str未登録 As String = ""
        Dim intRead As Integer
        '
        For Each strCol As String In New String() {"TENPO", "TENPO_NM", "DDATE", "DENP", "KYAKU", "KYAKU_NM",
                                                   "TANTO", "DKUBN_NM", "MEMO1"}
            ' Every column is text except DKUBN and DATA1, which get numeric types so the footer
            ' can sort, filter and sum on them.
            dtb.Columns.Add(strCol, GetType(String))
        Next
        dtb.Columns.Add("DKUBN", GetType(Integer))
        dtb.Columns.Add("DATA1", GetType(Decimal))
        '
        With gobjCommDB
            If .FncGET_MSG(87, 87) = True Then
                str未登録 = .mstrMsg_1
            End If
        End With
        '
        gcntFP.mcntFPintPbar(0) = gDBTableT.Rows.Count           ''No1.Maximum
        gcntFP.mcntFPintPbar(1) = 0                              ''No1.Value
        intRead = 0
        '
        For Each row In gDBTableT.Rows
            intRead = intRead + 1
            gcntFP.mcntFPintPbar(1) = intRead
            gcntFP.cntsubFP_Disp(6)
            '
            rowRpt = dtb.NewRow
            rowRpt("TENPO") = row("TENPO").ToString
            ' CType to Integer throws on a null or non-numeric store code, so each source row
            ' needs one.
            ky(0) = CType(row("TENPO"), Integer)
            rowTenpo = gdtbTenpo.Rows.Find(ky)
            If rowTenpo Is Nothing = True Then
                rowRpt("TENPO_NM") = str未登録
            Else
                rowRpt("TENPO_NM") = rowTenpo("NM").ToString
            End If
            '
            rowRpt("DDATE") = Format(CType(row("DDATE"), Integer), "0000/00/00")  '伝票日付
            rowRpt("DENP") = row("DENP").ToString                               '伝票番号
            rowRpt("KYAKU") = row("KYAKU").ToString                             '得意先コード
            '
            ReDim gobjKmf.mudtKMF(0)
            With gobjKmf
                .mudtKMF(0).mintKAISYA = gintIni会社
                .mudtKMF(0).mlngCD = CType(row("KYAKU"), Long)
                If .fnc顧客_get = True Then
                    rowRpt("KYAKU_NM") = .mudtKMF(0).mstrNM                     '得意先名称
                Else
                    rowRpt("KYAKU_NM") = str未登録
                End If
            End With
            '
            rowRpt("TANTO") = row("TANTO").ToString                             '担当者
            rowRpt("DKUBN") = CType(row("DKUBN"), Integer)                      '入金区分
            ' The key is (2, payment type) in that order, matching the two-column key gdtbSname
            ' must have.
            ky2(0) = 2
            ky2(1) = CType(row("DKUBN"), Integer)
            rowNyukin = gdtbSname.Rows.Find(ky2)
            If rowNyukin Is Nothing = True Then
                rowRpt("DKUBN_NM") = str未登録
            Else
                rowRpt("DKUBN_NM") = rowNyukin("NM").ToString
            End If
            rowRpt("DATA1") = row("DATA1")                                      '金額
            rowRpt("MEMO1") = row("MEMO1").ToString                             '備考
            ' Rows are added in gDBTableT's order, and Run prints detail rows in DataSource order,
            ' so the report keeps the search's sorting.
            dtb.Rows.Add(rowRpt)
        Next
        '
        Return dtb
    End Function

End Class
