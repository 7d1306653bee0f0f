Imports System.Data.OracleClient

Namespace Frmモニター明細

    '-----------------------------------------------------------------------------------
    '機能      :モニター明細：呼び出し元の条件（gPara基本）で売上（表 34）の伝票を検索し、
    '           :伝票（gdtbOutTableT）を返す。ShowDialog で検索中の枠を表示して検索を始め、終われば自分で閉じる。
    '           :呼び出し元（MT0902）は表 34・伝票（合計）だけ・枠表示・並べ替えなしで呼ぶので、
    '           :gintTABLE・gblnGeT明細・gblnGet合計・gblnFrmDisp・gblnSort・intOrderBy は受け取るだけで、
    '           :伝票明細（gdtbOutTableM）は空の表・0 件のまま返す。
    '-----------------------------------------------------------------------------------
    Public Class mFrmモニター明細
        Inherits Form

        '検索条件（添字は項目番号 1～30）
        Public Structure 基本項目
            ''' <summary>
            ''' Only items whose number fnc項目列 maps to a column become a WHERE condition. A flag set
            ''' on any other item is ignored.
            ''' </summary>
            Public blnWhereFlag As Boolean      '条件にするか
            ''' <summary>
            ''' This value is bound as :FROMn. BETWEEN includes both ends, so From 5 and To 5
            ''' selects only 5, and a From greater than To selects no rows.
            ''' </summary>
            Public lngFrom As Long              '範囲　自（この値を含む）
            Public lngTo As Long                '範囲　至（この値を含む）
            ''' <summary>
            ''' This class never reads it, and the SELECT built in sub検索 has no ORDER BY.
            ''' </summary>
            Public intOrderBy As Integer        '並び順（1 から。0 は並べない）
        End Structure

        '取得する列（添字 n が DATAn 列）
        Public Structure 取得項目
            ''' <summary>
            ''' In gpara取得T, index n (from 1 to C_売上伝票DATA数) decides whether column DATAn is
            ''' selected. This class never reads gpara取得M.
            ''' </summary>
            Public blnGetFlag As Boolean
        End Structure

        '売上の表：伝票（１行１伝票）
        Private Const C_売上伝票 As String = "URIAGE_T"
        '条件・取得項目にかかわらず読む列
        Private Const C_売上伝票列 As String = "T.TENPO, T.DDATE, T.DENP, T.KYAKU, T.TANTO, T.KUBN, T.DKUBN, T.MEMO1"
        '表にある DATAn 列の数
        Private Const C_売上伝票DATA数 As Integer = 1

        ''' <summary>
        ''' Set this before ShowDialog. A missing or failing connection shows up as counts of -1,
        ''' not as an exception passed to the caller.
        ''' </summary>
        Public gcnnMate As OracleConnection
        ''' <summary>
        ''' Index 0 is never read, because fnc取得 starts at 1.
        ''' </summary>
        Public gPara基本() As 基本項目
        Public gpara取得M() As 取得項目
        Public gpara取得T() As 取得項目
        Public gintBaraType As Integer                  '集計区分（売上伝票には数量が無いので使わない）
        ''' <summary>
        ''' This field and the next four are only received. No code in this class reads them.
        ''' </summary>
        Public gintTABLE As Integer
        Public gblnGeT明細 As Boolean
        Public gblnGet合計 As Boolean
        Public gblnFrmDisp As Boolean                   '検索中の枠を表示するか
        Public gblnSort As Boolean
        Public gdtbOutTableM As New DataTable
        ''' <summary>
        ''' sub検索 replaces this with a new table on each search. A reference taken before ShowDialog
        ''' therefore does not see the result, so read the field after ShowDialog returns.
        ''' </summary>
        Public gdtbOutTableT As New DataTable
        ''' <summary>
        ''' The count is 0 after a successful search and -1 when the search failed. gintRowCoT holds
        ''' the number of rows that Fill added.
        ''' </summary>
        Public gintRowCoM As Integer                    '件数（-1 は検索できなかった）
        Public gintRowCoT As Integer

        Private mlbl検索中 As Label

        ''' <summary>
        ''' Builds the small waiting dialog in code and sets the default parameters. Callers change
        ''' gPara基本 and the flags after New and before ShowDialog.
        ''' </summary>
        Public Sub New()
            mlbl検索中 = New Label
            mlbl検索中.Text = "検索中です。しばらくお待ちください。"
            mlbl検索中.TextAlign = ContentAlignment.MiddleCenter
            mlbl検索中.Dock = DockStyle.Fill
            Controls.Add(mlbl検索中)
            Text = "検索中"
            ClientSize = New Size(300, 60)
            FormBorderStyle = FormBorderStyle.FixedDialog
            ' With no close box the user cannot dismiss the dialog; sub検索実行 closes it when the
            ' search ends.
            ControlBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            subPara_new()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :パラメータの初期化（条件なし、取得項目はすべて取得）
        '----------------------------------------------------------------------------
        Public Sub subPara_new()
            Dim i As Integer
            '
            ReDim gPara基本(30)
            ' Every flag is set True below, so with the defaults each DATAn column is read.
            ReDim gpara取得M(60)
            ReDim gpara取得T(60)
            For i = 0 To 60
                gpara取得M(i).blnGetFlag = True
                gpara取得T(i).blnGetFlag = True
            Next
        End Sub

        '----------------------------------------------------------------------------
        '機能      :表示されたら（ShowDialog のたびに）検索を始める
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            ' Calling the base first lets VisibleChanged handlers run before the search is queued.
            MyBase.OnVisibleChanged(e)
            ' This also fires when Close hides the form. The Visible test stops that from starting
            ' a second search.
            If Visible = True Then
                ' BeginInvoke posts the search to the message loop, so ShowDialog finishes showing
                ' the form before the blocking query runs. Each ShowDialog runs one search.
                BeginInvoke(New MethodInvoker(AddressOf sub検索実行))
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :検索して閉じる
        '----------------------------------------------------------------------------
        Private Sub sub検索実行()
            ' Paints the label now, because the search blocks the UI thread and no paint message
            ' is handled until it ends.
            Refresh()
            Call sub検索()
            ' Ends ShowDialog. The result fields stay readable afterwards.
            Close()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :検索（結果は gdtbOutTableT と gintRowCoT へ。伝票明細は空の表・0 件）
        '           検索できないときは件数 -1
        '----------------------------------------------------------------------------
        Private Sub sub検索()
            ' Each run starts with fresh tables and zero counts, so nothing from an earlier
            ' ShowDialog remains.
            gdtbOutTableT = New DataTable
            gdtbOutTableM = New DataTable
            gintRowCoT = 0
            gintRowCoM = 0
            '
            Try
                ' With the default flags the statement is SELECT T.TENPO, …, T.MEMO1, T.DATA1 FROM
                ' URIAGE_T T, and fnc取得 appends the WHERE part.
                gintRowCoT = fnc取得(gdtbOutTableT, _
                    "SELECT " & C_売上伝票列 & fncDATA列("T", gpara取得T, C_売上伝票DATA数) & _
                    " FROM " & C_売上伝票 & " T")
            Catch ex As Exception
                ' Any failure, including one part-way through Fill, discards rows already read and
                ' reports -1 in both counts.
                gdtbOutTableT = New DataTable
                gdtbOutTableM = New DataTable
                gintRowCoT = -1
                gintRowCoM = -1
            End Try
        End Sub

        '----------------------------------------------------------------------------
        '機能      :条件を付けて読み込む
        '戻り値    :件数
        '----------------------------------------------------------------------------
        Private Function fnc取得(ByVal dtbOut As DataTable, ByVal strSelect As String) As Integer
            ' CommandText is set after the loop, once the WHERE text and its parameters are
            ' complete.
            Dim cmd As New OracleCommand("", gcnnMate)
            Dim strWhere As String = ""
            Dim strCol As String
            Dim i As Integer
            '
            '条件：項目ごとに 自～至（両端を含む）
            For i = 1 To UBound(gPara基本)
                strCol = fnc項目列(i)
                If gPara基本(i).blnWhereFlag = True And strCol <> "" Then
                    ' With items 3 and 25 flagged, this adds " WHERE T.TENPO BETWEEN :FROM3 AND
                    ' :TO3 AND T.DDATE BETWEEN :FROM25 AND :TO25". The item number in each name
                    ' keeps the parameters distinct.
                    strWhere = strWhere & IIf(strWhere = "", " WHERE ", " AND ") & _
                        "T." & strCol & " BETWEEN :FROM" & i & " AND :TO" & i
                    ' The values go in as bound parameters. Only column names from the fixed list
                    ' in fnc項目列 are put into the SQL text.
                    cmd.Parameters.AddWithValue(":FROM" & i, gPara基本(i).lngFrom)
                    cmd.Parameters.AddWithValue(":TO" & i, gPara基本(i).lngTo)
                End If
            Next
            '
            cmd.CommandText = strSelect & strWhere
            ' Fill opens a closed connection for the call and returns the number of rows added,
            ' which becomes the count.
            Return New OracleDataAdapter(cmd).Fill(dtbOut)
        End Function

        '----------------------------------------------------------------------------
        '機能      :取得項目の立っている DATAn 列
        '戻り値    :", T.DATA1, ..." の形
        '----------------------------------------------------------------------------
        Private Function fncDATA列(ByVal strAlias As String, ByVal para取得() As 取得項目, ByVal intDATA数 As Integer) As String
            Dim strCols As String = ""
            Dim i As Integer
            '
            For i = 1 To intDATA数
                If para取得(i).blnGetFlag = True Then
                    ' With intDATA数 = 1 and flag 1 set, the result is ", T.DATA1". With the flag
                    ' cleared nothing is added, and the SELECT ends at T.MEMO1.
                    strCols = strCols & ", " & strAlias & ".DATA" & i
                End If
            Next
            Return strCols
        End Function

        '----------------------------------------------------------------------------
        '機能      :項目番号に当たる売上伝票の列
        '戻り値    :列名（列の無い項目は ""）
        '----------------------------------------------------------------------------
        Private Function fnc項目列(ByVal int項目 As Integer) As String
            ' Item numbers not listed return "", which makes fnc取得 skip the condition even when
            ' the item's flag is set.
            Select Case int項目
                Case 3                          '店舗
                    Return "TENPO"
                Case 11                         '担当
                    Return "TANTO"
                Case 12                         '顧客
                    Return "KYAKU"
                Case 18                         '区分
                    Return "KUBN"
                Case 20                         '伝票番号
                    Return "DENP"
                ' DDATE is compared with lngFrom and lngTo as plain numbers.
                Case 25                         '伝票日付
                    Return "DDATE"
                Case Else
                    Return ""
            End Select
        End Function

    End Class

End Namespace
